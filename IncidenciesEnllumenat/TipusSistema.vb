''' <summary>
''' Keeps one row of the TipusSistema table in private fields behind properties and moves it to and
''' from the database through GestorSql. Buscar loads a row by codTipus or blanks the fields when
''' none matches. Gravar inserts when codTipus is 0, keeping the new key, and otherwise updates that
''' row. Esborrar stamps data_baixa and usuari_baixa instead of removing the row, and EsBaixa
''' reports that stamp. ObtenirTipus and ObtenirTipusCbo return lists for display, and every method
''' builds its SQL in the same shared string fields.
''' </summary>
Public Class TipusSistema
    Private ReadOnly _gestSql As New GestorSql
    Private _dtTipus As New DataTable
    Private _codTipus As Integer
    Private _tipus, _detall As String
    Private _data_alta, _data_baixa As Date
    Private _usuari_baixa, _usuari_alta As String
    Private _taula, _camps, _valors, _campsValors, _filtre, _ordre, _select As String

    Public Property codTipus() As Integer
        Get
            Return _codTipus
        End Get
        Set(ByVal value As Integer)
            _codTipus = value
        End Set
    End Property

    Public Property Tipus() As String
        Get
            Return _tipus
        End Get
        Set(ByVal value As String)
            _tipus = value
        End Set
    End Property

    Public Property Detall() As String
        Get
            Return _detall
        End Get
        Set(ByVal value As String)
            _detall = value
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
    ''' sFiltre is a raw SQL condition placed after Where. For example, "data_baixa is null" gives
    ''' "... FROM TipusSistema Where data_baixa is null ORDER BY codTipus,tipus".
    ''' </summary>
    Public Function ObtenirTipus(Optional ByVal sFiltre As String = "") As DataTable
        _taula = "TipusSistema"
        _filtre = ""
        If sFiltre <> "" Then
            _filtre = "Where " & sFiltre
        End If

        _select = "SELECT distinct codTipus,tipus,detall,data_alta,data_baixa,usuari_baixa FROM " & _taula & " " _
                    & _filtre & " ORDER BY codTipus,tipus "
        _dtTipus = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtTipus
    End Function

    Public Function ObtenirTipusCbo(Optional ByVal sFiltre As String = "") As DataTable
        If sFiltre <> "" Then
            ' Prefixing the ByVal argument changes only the local copy. An empty filter leaves the
            ' query with no Where clause.
            sFiltre = "Where " & sFiltre
        End If
        _select = "SELECT distinct codTipus, tipus FROM TipusSistema " & sFiltre & " ORDER BY codTipus, tipus "
        _dtTipus = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtTipus
    End Function

    Public Sub Buscar(ByVal idTipus As Integer)
        _taula = "TipusSistema"
        _camps = "*"
        _filtre = "codTipus=" & idTipus
        _dtTipus = _gestSql.ExecutarSql(_taula, _camps, _filtre, "").Tables(0)
        If _dtTipus.Rows.Count > 0 Then
            Carregar()
        Else
            Buidar()
        End If
    End Sub

    Private Sub Carregar()
        With _dtTipus.Rows(0)
            _codTipus = .Item("codTipus")
            _tipus = .Item("tipus")
            ' codTipus, tipus, detall and data_alta are taken as non-null here, unlike the three
            ' columns below, which are checked for DBNull.
            _detall = .Item("detall")
            _data_alta = .Item("data_alta")
            ' A Null date becomes the Date default #12:00:00 AM#, and Gravar writes that value
            ' back as Null.
            _data_baixa = IIf(IsDBNull(.Item("data_baixa")), #12:00:00 AM#, .Item("data_baixa"))
            _usuari_baixa = IIf(IsDBNull(.Item("usuari_baixa")), "", .Item("usuari_baixa"))
            _usuari_alta = IIf(IsDBNull(.Item("usuari_alta")), "", .Item("usuari_alta"))
        End With
    End Sub

    Private Sub Buidar()
        ' Setting codTipus to 0 makes the next Gravar insert a new type rather than update one.
        _codTipus = 0
        _tipus = ""
        _detall = ""
        _data_alta = #12:00:00 AM#
        _usuari_baixa = ""
        _data_baixa = #12:00:00 AM#
    End Sub

    Public Sub Gravar()
        _taula = "TipusSistema"
        If _codTipus = 0 Then
            _camps = "tipus,detall,data_alta,data_baixa,usuari_baixa,usuari_alta "
            _valors = "'" & Replace(_tipus, "'", "''") & "','" & Replace(_detall, "'", "''") & "','" & Format(_data_alta, "yyyyMMdd") & "',Null,Null," & _usuari_alta
            ' The value returned by AfegirId becomes codTipus, so a later Gravar on this object
            ' updates the new row.
            _codTipus = _gestSql.AfegirId(_taula, _camps, _valors)
        Else
            _filtre = "codTipus=" & _codTipus
            ' data_baixa at the Date default is written as Null and any other value as 'yyyyMMdd'.
            ' An update never changes data_alta or usuari_alta.
            _campsValors = "tipus='" & Replace(_tipus, "'", "''") & "', detall='" & Replace(_detall, "'", "''") & "', " _
                           & "data_baixa=" & IIf(_data_baixa = #12:00:00 AM#, "Null", "'" & Format(_data_baixa, "yyyyMMdd") & "'") & " ,usuari_baixa='" & Replace(_usuari_baixa, "'", "''") & "' "
            _gestSql.Modificar(_taula, _campsValors, _filtre)
        End If
    End Sub

    Public Sub Esborrar(ByVal idTipus As Integer)
        _taula = "TipusSistema"
        _camps = "data_baixa='" & Format(Date.Now.Date, "yyyyMMdd") & "', usuari_baixa='" & Replace(usuariAct.Login, "'", "''") & "' "
        _filtre = "codTipus=" & idTipus
        _gestSql.Modificar(_taula, _camps, _filtre)
    End Sub

    Public Function DadaExistent(ByVal sCamp As String, ByVal sValor As String) As Boolean
        _taula = "TipusSistema"
        _camps = sCamp
        ' sValor is inserted verbatim, so text must arrive already quoted. The current codTipus is
        ' excluded so an edited type does not match itself.
        _filtre = sCamp & "=" & sValor & " and codTipus<>" & _codTipus
        Dim _dtdada As DataTable = _gestSql.ExecutarSql(_taula, _camps, _filtre, "").Tables(0)
        If _dtdada.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function EsBaixa() As Boolean
        _taula = "TipusSistema"
        ' This check reads usuari_baixa, which Esborrar fills with the current login. Null or an
        ' empty string give False, and the row for codTipus must exist, because Rows(0) is read
        ' directly.
        _camps = "usuari_baixa"
        _filtre = "codTipus=" & _codTipus
        Dim _DtData As DataTable = _gestSql.ExecutarSql(_taula, _camps, _filtre, "").Tables(0)
        If _DtData.Rows(0).Item(0).ToString <> "" Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
