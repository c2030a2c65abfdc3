''' <summary>
''' Reads, lists and saves rows of the SistemesEnllumenat table through GestorSql, keeping one
''' system's columns in private fields exposed as properties. Buscar fills those fields from the
''' database, or resets them when no row matches. Gravar then inserts when codSistema is 0 and
''' updates that row otherwise, so a record is edited by calling Buscar, setting properties, then
''' Gravar. Esborrar only stamps data_baixa and usuari_baixa, which EsBaixa later reads. The query
''' methods return DataTables for grids and combo boxes, and every method builds its SQL in the
''' shared string fields, overwriting whatever the previous call left there.
''' </summary>
Public Class SistemesEnllumenat
    Private ReadOnly _gestSql As New GestorSql
    ''' <summary>
    ''' Holds the last table read by ObtenirSistema, ObtenirSistemaCbo or Buscar. Carregar reads its
    ''' first row, so it relies on being called right after Buscar's query.
    ''' </summary>
    Private _dtSistema As New DataTable
    Private _dtTipus As New DataTable
    Private _codSistema, _codTipus As Integer
    Private _sistema As String
    Private _data_alta, _data_baixa As Date
    Private _usuari_baixa, _usuari_alta As String
    Private _taula, _camps, _valors, _campsValors, _filtre, _ordre, _select As String

    Public Property codSistema() As Integer
        Get
            Return _codSistema
        End Get
        Set(ByVal value As Integer)
            _codSistema = value
        End Set
    End Property

    Public Property codTipus() As Integer
        Get
            Return _codTipus
        End Get
        Set(ByVal value As Integer)
            _codTipus = value
        End Set
    End Property

    Public Property Sistema() As String
        Get
            Return _sistema
        End Get
        Set(ByVal value As String)
            _sistema = value
        End Set
    End Property

    Public Property Data_Alta() As Date
        Get
            Return _data_alta
        End Get
        Set(ByVal value As Date)
            _data_alta = value
        End Set
    End Property

    Public Property Data_Baixa() As Date
        Get
            Return _data_baixa
        End Get
        Set(ByVal value As Date)
            _data_baixa = value
        End Set
    End Property

    Public Property Usuari_Baixa() As String
        Get
            Return _usuari_baixa
        End Get
        Set(ByVal value As String)
            _usuari_baixa = value
        End Set
    End Property

    Public Property Usuari_Alta() As String
        Get
            Return _usuari_alta
        End Get
        Set(ByVal value As String)
            _usuari_alta = value
        End Set
    End Property


    ''' <summary>
    ''' Both arguments are raw SQL conditions, joined with "and" when both are given. Because the
    ''' query joins two tables, columns should carry the s or t alias. For example, "s.codTipus=2"
    ''' and "t.tipus like 'A%'" give " Where s.codTipus=2 and t.tipus like 'A%'".
    ''' </summary>
    Public Function ObtenirSistema(Optional ByVal sFiltreSist As String = "", Optional ByVal sFiltreTipus As String = "") As DataTable
        _filtre = ""
        If sFiltreSist <> "" Then
            _filtre = " Where " & sFiltreSist
        End If
        If sFiltreTipus <> "" Then
            If _filtre = "" Then
                _filtre = " Where " & sFiltreTipus
            Else
                _filtre = _filtre & " and " & sFiltreTipus
            End If
        End If

        _select = "SELECT distinct s.codSistema,s.sistema,t.tipus,s.data_alta,s.data_baixa,s.usuari_baixa FROM SistemesEnllumenat s INNER JOIN TipusSistema t ON s.codTipus = t.codTipus" _
                    & _filtre & " ORDER BY s.codSistema,s.sistema "
        _dtSistema = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtSistema
    End Function

    Public Function ObtenirTipusCbo() As DataTable
        ' The inner join means only types used by at least one system appear in the list.
        _select = "SELECT distinct s.codTipus, t.tipus FROM SistemesEnllumenat s INNER JOIN TipusSistema t ON s.codTipus = t.codTipus ORDER BY codTipus, tipus "
        _dtTipus = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtTipus
    End Function

    Public Function ObtenirSistemaCbo(Optional ByVal sFiltre As String = "") As DataTable
        _filtre = ""
        If sFiltre <> "" Then
            _filtre = "Where " & sFiltre
        End If
        _select = "SELECT distinct codSistema, sistema FROM SistemesEnllumenat " & _filtre & " ORDER BY codSistema, sistema "
        _dtSistema = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtSistema
    End Function

    Public Sub Buscar(ByVal idSistema As Integer)
        _taula = "SistemesEnllumenat"
        _camps = "*"
        _filtre = "codSistema=" & idSistema
        _dtSistema = _gestSql.ExecutarSql(_taula, _camps, _filtre, "").Tables(0)
        If _dtSistema.Rows.Count > 0 Then
            Carregar()
        Else
            Buidar()
        End If
    End Sub

    Private Sub Carregar()
        With _dtSistema.Rows(0)
            _codSistema = .Item("codSistema")
            _codTipus = .Item("codTipus")
            _sistema = .Item("sistema")
            _data_alta = .Item("data_alta")
            ' A Null date becomes #12:00:00 AM#, the Date default, which marks "no baixa". Gravar
            ' turns that value back into Null.
            _data_baixa = IIf(IsDBNull(.Item("data_baixa")), #12:00:00 AM#, .Item("data_baixa"))
            _usuari_baixa = IIf(IsDBNull(.Item("usuari_baixa")), "", .Item("usuari_baixa"))
            _usuari_alta = IIf(IsDBNull(.Item("usuari_alta")), "", .Item("usuari_alta"))
        End With
    End Sub

    Private Sub Buidar()
        _codSistema = 0
        _codTipus = 0
        _sistema = ""
        _data_alta = #12:00:00 AM#
        _usuari_baixa = ""
        _data_baixa = #12:00:00 AM#
    End Sub

    Public Sub Gravar()
        _taula = "SistemesEnllumenat"
        If _codSistema = 0 Then
            _camps = "sistema,codTipus,data_alta,data_baixa,usuari_baixa,usuari_alta "
            ' New rows start with data_baixa and usuari_baixa as Null, and data_alta is written as
            ' eight-digit yyyyMMdd text.
            _valors = "'" & Replace(_sistema, "'", "''") & "','" & _codTipus & "','" & Format(_data_alta, "yyyyMMdd") & "',Null,Null," & _usuari_alta
            ' The value returned by AfegirId becomes _codSistema, so a second Gravar on this
            ' object updates the row instead of inserting again.
            _codSistema = _gestSql.AfegirId(_taula, _camps, _valors)
        Else
            _filtre = "codSistema=" & _codSistema
            ' The update leaves data_alta and usuari_alta untouched. usuari_baixa is always
            ' written, as '' when it is empty.
            _campsValors = "sistema='" & Replace(_sistema, "'", "''") & "', codTipus='" & _codTipus & "', " _
                           & "data_baixa=" & IIf(_data_baixa = #12:00:00 AM#, "Null", "'" & Format(_data_baixa, "yyyyMMdd") & "'") & " ,usuari_baixa='" & Replace(_usuari_baixa, "'", "''") & "' "
            _gestSql.Modificar(_taula, _campsValors, _filtre)
        End If
    End Sub

    Public Sub Esborrar(ByVal idSistema As Integer)
        _taula = "SistemesEnllumenat"
        ' Stamps today's date and the current login on the row given by idSistema. The in-memory
        ' fields of this object keep their values.
        _camps = "data_baixa='" & Format(Date.Now.Date, "yyyyMMdd") & "', usuari_baixa='" & Replace(usuariAct.Login, "'", "''") & "' "
        _filtre = "codSistema=" & idSistema
        _gestSql.Modificar(_taula, _camps, _filtre)
    End Sub

    Public Function DadaExistent(ByVal sCamp As String, ByVal sValor As String) As Boolean
        _taula = "SistemesEnllumenat"
        _camps = sCamp
        ' sValor goes into the condition verbatim, so text values must arrive already quoted.
        ' Excluding the current codSistema lets an edited record keep its own value, and when
        ' codSistema is 0 every row is compared.
        _filtre = sCamp & "=" & sValor & " and codSistema<>" & _codSistema
        Dim _dtdada As DataTable = _gestSql.ExecutarSql(_taula, _camps, _filtre, "").Tables(0)
        If _dtdada.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function EsBaixa() As Boolean
        _taula = "SistemesEnllumenat"
        _camps = "data_baixa"
        _filtre = "codSistema=" & _codSistema
        Dim _DtData As DataTable = _gestSql.ExecutarSql(_taula, _camps, _filtre, "").Tables(0)
        ' A Null data_baixa reads as "" through ToString, so only a dated row counts as baixa. A
        ' row for codSistema must exist, because Rows(0) is read directly.
        If _DtData.Rows(0).Item(0).ToString <> "" Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
