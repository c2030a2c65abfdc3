Imports System.Data.SqlClient

Public Class Incidencies

    Private ReadOnly _gestSql As GestorSql
    ''' <summary>
    ''' Holds the result of the latest query from any method; Carregar reads row 0 of it, so it must
    ''' run straight after Buscar has filled it.
    ''' </summary>
    Private _dtInc As DataTable

    Public Sub New()
        _gestSql = New GestorSql
        _dtInc = New DataTable 'inicialitzem dtInc, si no el fem nosaltres i despres fem el casting de la funcio executessql en el datable, dóna error.
    End Sub

    Private _codIncidencia As Long
    Public Property codIncidencia() As Long
        Get
            Return _codIncidencia
        End Get
        Set(ByVal value As Long)
            _codIncidencia = value
        End Set
    End Property

    Private _codGestor As Integer
    Public Property codGestor() As Integer
        Get
            Return _codGestor
        End Get
        Set(ByVal value As Integer)
            _codGestor = value
        End Set
    End Property

    Private _codTecnic As Integer
    Public Property codTecnic() As Integer
        Get
            Return _codTecnic
        End Get
        Set(ByVal value As Integer)
            _codTecnic = value
        End Set
    End Property

    Private _adreça As String
    Public Property Adreça() As String
        Get
            Return _adreça
        End Get
        Set(ByVal value As String)
            _adreça = value
        End Set
    End Property

    Private _cp As String
    Public Property cp() As String
        Get
            Return _cp
        End Get
        Set(ByVal value As String)
            _cp = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as Integer but exposed as String: the getter turns the number into text and the
    ''' setter converts text back, so setting a non-numeric value raises a conversion error.
    ''' </summary>
    Private _codSistema As Integer
    Public Property codSistema() As String
        Get
            Return _codSistema
        End Get
        Set(ByVal value As String)
            _codSistema = value
        End Set
    End Property

    Private _estat As String
    Public Property Estat() As String
        Get
            Return _estat
        End Get
        Set(ByVal value As String)
            _estat = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as data_Alta but read from and written to the data_obertura column.
    ''' </summary>
    Private _data_obertura As Date
    Public Property data_Alta() As Date
        Get
            Return _data_obertura
        End Get
        Set(ByVal value As Date)
            _data_obertura = value
        End Set
    End Property

    ''' <summary>
    ''' Date.MinValue stands for "no date": Carregar maps a database Null to it, and Gravar writes
    ''' it back as Null.
    ''' </summary>
    Private _data_tancament As Date
    Public Property data_Tancament() As Date
        Get
            Return _data_tancament
        End Get
        Set(ByVal value As Date)
            _data_tancament = value
        End Set
    End Property

    Private _data_cancel As Date
    Public Property data_Cancel() As Date
        Get
            Return _data_cancel
        End Get
        Set(ByVal value As Date)
            _data_cancel = value
        End Set
    End Property

    Private _observacions_cancel As String
    Public Property Obs_Cancel() As String
        Get
            Return _observacions_cancel
        End Get
        Set(ByVal value As String)
            _observacions_cancel = value
        End Set
    End Property

    Private _usuari_cancel As String
    Public Property usuari_Cancel() As String
        Get
            Return _usuari_cancel
        End Get
        Set(ByVal value As String)
            _usuari_cancel = value
        End Set
    End Property

    Private _usuari_tancament As String
    Public Property usuari_Tancament() As String
        Get
            Return _usuari_tancament
        End Get
        Set(ByVal value As String)
            _usuari_tancament = value
        End Set
    End Property

    ''' <summary>
    ''' Scratch text shared by the methods below; each method overwrites the ones it uses before
    ''' building its statement, so their values only matter within a single call.
    ''' </summary>
    Private _select As String
    Private _taula As String
    Private _camps As String
    Private _valors As String
    Private _campsValors As String
    Private _filtre As String
    Private _ordre As String

#Region "Funcions Públiques"
    ''' <summary>
    ''' The three optional filters are joined with " and " and appended after the last join's ON
    ''' condition, because the query has no Where; sFiltreInc alone is wrapped in parentheses, so
    ''' its own Or terms stay grouped. For example sFiltreInc "i.estat='PENDENT'" gives "... ON
    ''' i.codSistema = s.codSistema  and (i.estat='PENDENT') ORDER BY ...".
    ''' </summary>
    Public Function ObtenirIncidencies(Optional sFiltreInc As String = "", Optional sFiltreGest As String = "", Optional sFiltreTec As String = "") As DataTable

        _filtre = ""

        If sFiltreInc <> "" Then
            _filtre = " and (" & sFiltreInc & ")"
        End If

        If sFiltreGest <> "" Then
            _filtre &= " and " & sFiltreGest
        End If

        If sFiltreTec <> "" Then
            _filtre &= " and " & sFiltreTec
        End If

        ' Usuaris is joined twice, as u for the manager and as us for the technician, and the
        ' inner joins drop any incident lacking a matching manager, technician or system; newest
        ' openings come first.
        _select = "SELECT i.codIncidencia,  u.login As gestor, us.login as tecnic, s.sistema, i.adreça, i.cp, i.estat, i.data_obertura, i.data_tancament, i.data_cancel FROM Usuaris u INNER JOIN Incidencies i ON u.codUsuari = i.codGestor INNER JOIN Usuaris us ON us.codUsuari = i.codTecnic INNER JOIN SistemesEnllumenat s ON i.codSistema = s.codSistema " & _filtre & " ORDER BY i.data_obertura DESC "
        _dtInc = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtInc
    End Function

    ''' <summary>
    ''' Fills the public properties from the row with this id, or resets them all through
    ''' BuidarDades when no row matches, so after a failed search codIncidencia is 0 and a later
    ''' Gravar would insert.
    ''' </summary>
    Public Sub Buscar(lidInc As Long)
        _taula = "Incidencies"
        _camps = "*"
        _filtre = "codIncidencia=" & lidInc
        _dtInc = _gestSql.ExecutarSql(_taula, _camps, _filtre).Tables(0)
        If _dtInc.Rows.Count > 0 Then
            Carregar()
        Else
            BuidarDades()
        End If
    End Sub

    'Carregar incidencies en un combo
    Public Function ObtenirIncCbo(Optional sFiltre As String = "") As DataTable

        If sFiltre <> "" Then
            sFiltre = "Where " & sFiltre
        End If

        _select = "SELECT codIncidencia, codGestor, codTecnic FROM Incidencies " & sFiltre & " ORDER BY codIncidencia "
        _dtInc = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtInc
    End Function

    ''' <summary>
    ''' Precondition: _dtInc has at least one row with all the Incidencies columns. The code,
    ''' date-opened, address, cp and estat columns are read without a Null check, so a Null in any
    ''' of them fails the conversion.
    ''' </summary>
    Private Sub Carregar()
        With _dtInc.Rows(0)
            _codIncidencia = .Item("codIncidencia")
            _codGestor = .Item("codGestor")
            _codTecnic = .Item("codTecnic")
            _codSistema = .Item("codSistema")
            _adreça = .Item("adreça")
            _cp = .Item("cp")
            _estat = .Item("estat")
            _data_obertura = .Item("data_obertura")
            ' Nullable columns are mapped to Date.MinValue or an empty string so the fields never
            ' hold DBNull.
            _data_tancament = IIf(IsDBNull(.Item("data_tancament")), Date.MinValue, .Item("data_tancament"))
            _data_cancel = IIf(IsDBNull(.Item("data_cancel")), Date.MinValue, .Item("data_cancel"))
            _observacions_cancel = IIf(IsDBNull(.Item("observacions_cancel")), "", .Item("observacions_cancel"))
            _usuari_cancel = IIf(IsDBNull(.Item("usuari_cancel")), "", .Item("usuari_cancel"))
            _usuari_tancament = IIf(IsDBNull(.Item("usuari_tancament")), "", .Item("usuari_tancament"))
        End With
    End Sub

    Private Sub BuidarDades()
        _codIncidencia = 0
        _codGestor = 0
        _codTecnic = 0
        _codSistema = 0
        _adreça = ""
        _cp = ""
        _estat = ""
        ' The text "0:00:00" converts to midnight of the first day of year 1, which equals
        ' Date.MinValue, so Gravar treats these dates as absent.
        _data_obertura = "0:00:00"
        _data_tancament = "0:00:00"
        _data_cancel = "0:00:00"
        _observacions_cancel = ""
        _usuari_cancel = ""
        _usuari_tancament = ""
    End Sub

    ''' <summary>
    ''' Inserts when codIncidencia is 0 and updates the row with that id otherwise. Dates are sent
    ''' as 'yyyyMMdd' text, so 5 March 2024 becomes '20240305' and any time part is dropped; single
    ''' quotes in text fields are doubled so they stay inside their quoted literals.
    ''' </summary>
    Public Sub Gravar()
        _taula = "Incidencies"

        If _codIncidencia = 0 Then
            _camps = "codGestor,codTecnic,codSistema,adreça,cp,estat,data_obertura,data_tancament,data_cancel,observacions_cancel,usuari_cancel,usuari_tancament "
            ' A new incident always starts with the closing and cancellation columns set to Null,
            ' whatever the fields hold.
            _valors = _codGestor & "," & _codTecnic & "," & _codSistema & ",'" & Replace(_adreça, "'", "''") & "','" & Replace(_cp, "'", "''") & "','" & Replace(_estat, "'", "''") & "','" & Format(_data_obertura, "yyyyMMdd") & "',Null,Null,Null,Null,Null"
            ' Keeping the returned identity means a second Gravar on the same object updates this
            ' row rather than inserting another.
            _codIncidencia = _gestSql.AfegirId(_taula, _camps, _valors)
        Else
            _filtre = "codIncidencia=" & _codIncidencia
            ' Only the two dates turn into Null when equal to Date.MinValue; the empty text fields
            ' are written as '' rather than Null.
            _campsValors = "codGestor=" & _codGestor & ", codTecnic=" & _codTecnic & ", " & "codSistema=" & _codSistema & ", adreça='" & Replace(_adreça, "'", "''") & "', " & "cp='" & Replace(_cp, "'", "''") & "', estat='" & Replace(_estat, "'", "''") & "', data_obertura='" & Format(_data_obertura, "yyyyMMdd") & "', data_tancament=" & IIf(_data_tancament = Date.MinValue, "Null", "'" & Format(_data_tancament, "yyyyMMdd") & "'") & ", data_cancel=" & IIf(_data_cancel = Date.MinValue, "Null", "'" & Format(_data_cancel, "yyyyMMdd") & "'") & ", observacions_cancel='" & Replace(_observacions_cancel, "'", "''") & "', usuari_cancel='" & Replace(_usuari_cancel, "'", "''") & "', usuari_tancament='" & Replace(_usuari_tancament, "'", "''") & "' "
            _gestSql.Modificar(_taula, _campsValors, _filtre)
        End If
    End Sub

    ''' <summary>
    ''' True when at least one PENDENT incident has sNomIdCamp equal to idValorCamp; the same name
    ''' is used as both the selected column and the filter column, for example "codTecnic" with 7.
    ''' </summary>
    Public Function AssociadaIncidencia(sNomIdCamp As String, idValorCamp As Integer) As Boolean

        Dim dtIncidenciaAssociada As New DataTable
        _taula = "Incidencies"
        _camps = sNomIdCamp
        _filtre = sNomIdCamp & "=" & idValorCamp & "and estat='PENDENT' "
        dtIncidenciaAssociada = _gestSql.ExecutarSql(_taula, _camps, _filtre).Tables(0)

        If dtIncidenciaAssociada.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes straight to the row with lIdInc and does not touch this object's fields, so they stay
    ''' as they were until the next Buscar. Only "CANCEL·LADA" and "PENDENT" set _camps here.
    ''' </summary>
    Public Sub CanviarEstat(lIdInc As Long, sNouEstat As String)

        _taula = "Incidencies"
        _filtre = "codIncidencia=" & lIdInc

        Select Case sNouEstat
            Case "CANCEL·LADA"
                ' Cancelling stamps today's date, the Login of usuariAct and a fixed note into the
                ' cancellation columns.
                _camps = "estat='CANCEL·LADA',data_cancel='" & Format(Date.Today, "yyyyMMdd") & "', usuari_cancel='" & Replace(usuariAct.Login, "'", "''") & "', " & "observacions_cancel='Incidència cancel·lada per un gestor/administrador' "
            Case "PENDENT"
                ' Returning to PENDENT clears the three cancellation columns but leaves
                ' data_tancament and usuari_tancament untouched.
                _camps = "estat='PENDENT',data_cancel=NULL, usuari_cancel=NULL, observacions_cancel=NULL "
        End Select

        _gestSql.Modificar(_taula, _camps, _filtre)

    End Sub

    ''' <summary>
    ''' Reads data_cancel for the current codIncidencia from the database, not from the loaded
    ''' field, so it reflects changes made by CanviarEstat. Precondition: a row with that id exists,
    ''' since Rows(0) is read unchecked.
    ''' </summary>
    Public Function EsBaixa() As Boolean

        Dim dtIncidenciaAssociada As DataTable
        _taula = "Incidencies"
        _camps = "data_cancel"
        _filtre = "codIncidencia=" & _codIncidencia
        dtIncidenciaAssociada = _gestSql.ExecutarSql(_taula, _camps, _filtre).Tables(0)

        ' A Null column's ToString gives "", so only a stored cancellation date returns True.
        If dtIncidenciaAssociada.Rows(0).Item(0).ToString <> "" Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region

End Class
