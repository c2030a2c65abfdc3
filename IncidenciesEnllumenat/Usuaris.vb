''' <summary>
''' Maps a row of the Usuaris table onto properties, with the user's profiles held in a UsuariPerfil
''' collection, and builds the SQL strings that GestorSql runs to list, find, save and deregister
''' users. Each lookup stores its result in _dtUsuari, and the private Carregar reads the first row
''' of that table, so it only works straight after a query that found a row. Carregar then runs
''' CarregarPerfils, which rebuilds the profile collection. Gravar inserts when codUsuari is 0 and
''' updates otherwise. It then rewrites the profile links, so callers edit profiles in memory first
''' with AfegirPerfil and EliminarPerfil and save them in one step.
''' </summary>
Public Class Usuaris
    Private ReadOnly _gestSql As GestorSql
    ''' <summary>
    ''' Every query overwrites this table, and the returned DataTable is this same object, so a
    ''' later call on the instance replaces what the caller holds here.
    ''' </summary>
    Private _dtUsuari As DataTable
    Private _perfils As UsuariPerfil
    Private _codUsuari As Integer
    Private _nom, _cognoms, _dni As String
    Private _data_alta As Date
    Private _data_baixa As Date
    Private _adreça, _cp, _mobil, _telf, _email As String
    Private _login, _password, _usuari_baixa As String
    ''' <summary>
    ''' Scratch strings that each method rebuilds before calling GestorSql, so their values carry no
    ''' meaning between calls.
    ''' </summary>
    Private _taula, _camps, _valors, _campsValors, _filtre, _ordre, _select As String

    Public Sub New()
        _gestSql = New GestorSql()
        _dtUsuari = New DataTable
        _perfils = New UsuariPerfil
    End Sub

    Public Property codUsuari() As Integer
        Get
            Return _codUsuari
        End Get
        Set(ByVal value As Integer)
            _codUsuari = value
        End Set
    End Property
    Public Property Nom() As String
        Get
            Return _nom
        End Get
        Set(ByVal value As String)
            _nom = value
        End Set
    End Property
    Public Property Cognoms() As String
        Get
            Return _cognoms
        End Get
        Set(ByVal value As String)
            _cognoms = value
        End Set
    End Property
    Public Property Dni() As String
        Get
            Return _dni
        End Get
        Set(ByVal value As String)
            _dni = value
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
    Public Property Adreça() As String
        Get
            Return _adreça
        End Get
        Set(ByVal value As String)
            _adreça = value
        End Set
    End Property
    Public Property Cp() As String
        Get
            Return _cp
        End Get
        Set(ByVal value As String)
            _cp = value
        End Set
    End Property
    Public Property Mobil() As String
        Get
            Return _mobil
        End Get
        Set(ByVal value As String)
            _mobil = value
        End Set
    End Property
    Public Property Telf() As String
        Get
            Return _telf
        End Get
        Set(ByVal value As String)
            _telf = value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            _email = value
        End Set
    End Property
    Public Property Login() As String
        Get
            Return _login
        End Get
        Set(ByVal value As String)
            _login = value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return _password
        End Get
        Set(ByVal value As String)
            _password = value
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
    Public Property Perfils() As UsuariPerfil
        Get
            Return _perfils
        End Get
        Set(ByVal value As UsuariPerfil)
            _perfils = value
        End Set
    End Property

    Public Function ObtenirUsuaris(Optional ByVal sFiltre As String = "") As DataTable
        'Obtenim dataTable usuaris per a carregar-ho al datagrid
        _taula = "Usuaris"
        _filtre = ""

        ' sFiltre is placed after the joins, so it may test Perfils or UsuariPerfil columns.
        ' DISTINCT folds the one row per profile back to one row per user, and users with no
        ' profile link never appear because the joins are inner.
        If sFiltre <> "" Then _filtre = "Where " & sFiltre
        'agafem el nom de cada usuari
        _select = "SELECT distinct Usuaris.codUsuari,Usuaris.nom,Usuaris.cognoms,Usuaris.dni,Usuaris.tlf,Usuaris.login,Usuaris.data_baixa,Usuaris.usuari_baixa FROM Usuaris INNER JOIN UsuariPerfil ON Usuaris.codUsuari = UsuariPerfil.codUsuari INNER JOIN Perfils ON Perfils.codPerfil = UsuariPerfil.codPerfil " & _filtre & " ORDER BY Usuaris.nom, Usuaris.cognoms "
        _dtUsuari = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtUsuari
    End Function
    Public Function ObtenirUsuarisPerfil(ByVal idPerfil As Integer) As DataTable
        'Obtenim dataTable usuaris per a carregar-ho al combo
        _taula = "Usuaris"
        _filtre = ""
        _filtre = _filtre + " up.codPerfil=" & idPerfil

        ' The UNION adds a row with empty code and name as the blank choice of the combo. The
        ' empty string sorts before any non-empty name, so it comes first.
        _select = "Select '' as codUsuari, '' as Empleat UNION SELECT u.codUsuari, u.nom +' '+ u.cognoms as Empleat FROM Usuaris u INNER JOIN UsuariPerfil up ON u.codUsuari = up.codUsuari Where " & _filtre & " ORDER BY  Empleat "
        _dtUsuari = _gestSql.ExecutarSql(_select).Tables(0)

        Return _dtUsuari
    End Function
    Public Function ObtenirUsuariCbo(Optional ByVal sFiltre As String = "") As DataTable
        'Obtenim dataTable usuaris per a carregar-ho al combo
        _filtre = ""
        ' The caller's condition is joined with "and" to the clause that keeps only users whose
        ' usuari_baixa is null or empty, that is, users not deregistered.
        If sFiltre <> "" Then _filtre = "and " & sFiltre & " "
        _select = "SELECT distinct u.codUsuari, u.login FROM Usuaris u INNER JOIN UsuariPerfil up ON u.codUsuari = up.codUsuari Where (u.usuari_baixa is null OR u.usuari_baixa='') " & _filtre & " ORDER BY u.codUsuari, u.login "
        _dtUsuari = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtUsuari
    End Function

    Public Sub Buscar(ByVal sLogin As String, ByVal sPassword As String)
        'Obtenim l'objecte usuari
        _taula = "Usuaris "
        _camps = "*"
        ' Single quotes in the login are doubled, so O'Neil becomes O''Neil and stays inside the
        ' SQL string literal.
        _filtre = "login='" & Replace(sLogin, "'", "''") & "'"
        _ordre = "nom"
        _dtUsuari = _gestSql.ExecutarSql(_taula, _camps, _filtre, _ordre).Tables(0)

        ' The object is loaded only when the login exists and PasswordCorrecte accepts the stored
        ' password. Otherwise every field is reset, so codUsuari = 0 shows that the login failed.
        If _dtUsuari.Rows.Count > 0 AndAlso PasswordCorrecte(sPassword, _dtUsuari.Rows(0)("password")) Then
            Carregar()
        Else
            Buidar()
        End If
    End Sub

    Public Function Buscar_Password(ByVal sLogin As String) As String
        'Obtenim l'objecte usuari
        _taula = "Usuaris "
        _camps = "password"
        _filtre = "login='" & Replace(sLogin, "'", "''") & "' "
        _ordre = "nom"
        _dtUsuari = _gestSql.ExecutarSql(_taula, _camps, _filtre, _ordre).Tables(0)

        If _dtUsuari.Rows.Count > 0 Then
            ' Returns the stored password column as it is. An unknown login gives an empty string.
            Return _dtUsuari.Rows(0)(0).ToString
        Else
            Return ""
        End If
    End Function

    Public Sub Buscar(ByVal idUsuari As Integer)
        'Obtenim l'objecte usuari
        _taula = "Usuaris"
        _camps = "*"
        _filtre = "codUsuari=" & idUsuari
        _dtUsuari = _gestSql.ExecutarSql(_taula, _camps, _filtre, "").Tables(0)
        If _dtUsuari.Rows.Count > 0 Then
            Carregar()
        Else
            Buidar()
        End If
    End Sub
    Private Sub Carregar()
        'Carreguem l'objecte usuari
        Dim dr As DataRow = _dtUsuari.Rows(0)
        _codUsuari = dr("codUsuari")
        _nom = dr("nom")
        _cognoms = dr("cognoms")
        _dni = dr("dni")
        _data_alta = dr("data_alta")
        ' Nullable columns become empty strings. The other columns are cast directly and must hold
        ' values.
        _adreça = IIf(IsDBNull(dr("adreça")), "", dr("adreça"))
        _cp = IIf(IsDBNull(dr("cp")), "", dr("cp"))
        _mobil = IIf(IsDBNull(dr("mobil")), "", dr("mobil"))
        _telf = dr("tlf")
        _email = IIf(IsDBNull(dr("email")), "", dr("email"))
        _login = dr("login")
        _password = dr("password")
        ' A null date becomes the Date of "0:00:00", the zero Date. Gravar compares with #0:00:00#
        ' to write Null back.
        _data_baixa = IIf(IsDBNull(dr("data_baixa")), "0:00:00", dr("data_baixa"))
        _usuari_baixa = IIf(IsDBNull(dr("usuari_baixa")), "", dr("usuari_baixa"))
        dr = Nothing
        'Carreguem els perfils
        CarregarPerfils()
    End Sub
    ''' <summary>
    ''' Only scalar fields are reset, and the profile collection keeps its contents.
    ''' </summary>
    Private Sub Buidar()
        'Buidem l'objecte usuari
        _codUsuari = 0
        _nom = ""
        _cognoms = ""
        _dni = ""
        _data_alta = "0:00:00"
        _adreça = ""
        _cp = ""
        _mobil = ""
        _telf = ""
        _email = ""
        _login = ""
        _password = ""
        _usuari_baixa = ""
        _data_baixa = "0:00:00"
    End Sub

    Public Sub Gravar()
        'guardem l'objecte usuari
        _taula = "Usuaris"
        If _codUsuari = 0 Then
            ' A new user gets as password the result of XifrarPassword on the login.
            ' CanviarContrasenya applies the same rule.
            _password = XifrarPassword(_login)
            _camps = "nom,cognoms,dni,data_alta,adreça,cp,mobil,tlf,email,login,password,data_baixa,usuari_baixa "
            ' Optional fields that are empty become SQL Null instead of ''. data_baixa and
            ' usuari_baixa are always Null, so a new user starts active. Dates are written as
            ' yyyyMMdd, for example 20240315.
            _valors = "'" & Replace(_nom, "'", "''") & "','" & Replace(_cognoms, "'", "''") & "','" & Replace(_dni, "'", "''") & "', " & "'" & Format(_data_alta, "yyyyMMdd") & "'," & IIf(_adreça <> "", "'" & Replace(_adreça, "'", "''") & "'", "Null") & ", " & IIf(_cp <> "", "'" & Replace(_cp, "'", "''") & "'", "Null") & ", " & IIf(_mobil <> "", "'" & Replace(_mobil, "'", "''") & "'", "Null") & ", " & "'" & Replace(_telf, "'", "''") & "', " & IIf(_email <> "", "'" & Replace(_email, "'", "''") & "'", "Null") & ", " & "'" & Replace(_login, "'", "''") & "','" & Replace(_password, "'", "''") & "',Null,Null "
            ' AfegirId returns the new key. GravarPerfils needs it, so the key must be set before
            ' profiles are written.
            _codUsuari = _gestSql.AfegirId(_taula, _camps, _valors)
        Else
            _filtre = "codUsuari=" & _codUsuari
            ' The update writes empty optional fields as '' rather than Null, and it never touches
            ' the password. data_baixa is Null only while it equals the zero Date.
            _campsValors = "nom='" & Replace(_nom, "'", "''") & "', cognoms='" & Replace(_cognoms, "'", "''") & "', " & "dni='" & Replace(_dni, "'", "''") & "',data_alta='" & Format(_data_alta, "yyyyMMdd") & "', adreça='" & Replace(_adreça, "'", "''") & "', " & "cp='" & Replace(_cp, "'", "''") & "', mobil='" & Replace(_mobil, "'", "''") & "', " & "tlf='" & Replace(_telf, "'", "''") & "', email='" & Replace(_email, "'", "''") & "', " & "login='" & Replace(_login, "'", "''") & "', data_baixa=" & IIf(_data_baixa = #0:00:00#, "Null", "'" & Format(_data_baixa, "yyyyMMdd") & "'") & " ,usuari_baixa='" & Replace(_usuari_baixa, "'", "''") & "' "
            ' The update keeps the password column unchanged, since the password field is not in
            ' the SET list.
            _gestSql.Modificar(_taula, _campsValors, _filtre)
        End If

        'Gravem els perfils
        GravarPerfils()
    End Sub
    Public Sub Esborrar(ByVal idUsuari As Integer)
        _taula = "Usuaris"
        'eliminem logic de l'usuari de la BD
        _camps = "data_baixa='" & Format(DateTime.Now.Date, "yyyyMMdd") & "', usuari_baixa='" & Replace(usuariAct.Login, "'", "''") & "' "
        _filtre = "codUsuari=" & idUsuari
        _gestSql.Modificar(_taula, _camps, _filtre)
    End Sub

    Public Function DadaExistent(ByVal sCamp As String, ByVal sValor As String) As Boolean
        'Comprovem que la dada noe s'ha utilitzat per una axid usuari
        _taula = "Usuaris"
        _camps = sCamp
        ' sValor is inserted as given, so text values must arrive already quoted, such as
        ' 'jsmith'. The current user's own row is excluded, and with codUsuari 0 every row is
        ' checked.
        _filtre = sCamp & "=" & sValor & " and codUsuari<>" & _codUsuari
        Dim dt As DataTable = _gestSql.ExecutarSql(_taula, _camps, _filtre, "").Tables(0)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub GravarPerfils()
        'Esborrem els perfils
        _perfils.EsborrarPerfil(_codUsuari)

        'Gravem els perfils
        GravarPerfilsTaula()
    End Sub
    Private Sub GravarPerfilsTaula()
        'Gravem els perfils
        For i = 0 To _perfils.Count - 1
            ' Each profile in memory becomes one UsuariPerfil row for the current codUsuari.
            _perfils.GuardarPerfil(_codUsuari, _perfils(i).codPerfil)
        Next
    End Sub
    Private Sub CarregarPerfils()

        'Obtenim els perfils de l'usuari
        _select = "SELECT  p.codPerfil, p.perfil FROM    UsuariPerfil up INNER JOIN Perfils p ON up.codPerfil = p.codPerfil where up.codUsuari=" & _codUsuari
        Dim dt As DataTable = _gestSql.ExecutarSql(_select).Tables(0)
        ' The collection is emptied before refilling, so repeated loads never add the same profile
        ' twice.
        _perfils.Clear()

        'recorren els perfils del usuari
        For fila = 0 To dt.Rows.Count - 1
            Dim dr As DataRow = dt.Rows(fila)

            'Omplin l'objecte perfil
            Dim perfil As New Perfils(dr("codPerfil"), dr("perfil"))
            _perfils.Afegir_a_Col(perfil)

            dr = Nothing
        Next
    End Sub

    Public Function TePerfil(ByVal sPerfil As String) As Boolean
        Dim trobat As Boolean = False
        For i = 0 To _perfils.Count - 1
            ' The loop does not stop at a match, and the answer is true if any profile name equals
            ' sPerfil.
            If _perfils(i).Perfil = sPerfil Then trobat = True
        Next
        Return trobat
    End Function
    Public Sub AfegirPerfil(ByVal sPerfil As String)
        Dim perfil As New Perfils

        ' A name already present is ignored. Otherwise the code comes from ObtenirCodPerfil, and
        ' the change reaches the database only on Gravar.
        If Not TePerfil(sPerfil) Then
            perfil = New Perfils(perfil.ObtenirCodPerfil(sPerfil), sPerfil)
            _perfils.Afegir_a_Col(perfil)
        End If
    End Sub
    Public Sub EliminarPerfil(ByVal sPerfil As String)
        Dim i As Integer = 0
        Dim esborrat As Boolean = False
        ' The esborrat flag stops the loop after the first match, so only one entry with that name
        ' is removed.
        Do While i < _perfils.Count And Not esborrat
            If _perfils(i).Perfil = sPerfil Then
                _perfils.Esborrar_de_Col(i)
                esborrat = True
            End If
            i = i + 1
        Loop
    End Sub

    Public Function EsBaixa() As Boolean
        EsBaixa = False
        _taula = "Usuaris"
        _camps = "usuari_baixa"
        _filtre = "codUsuari=" & _codUsuari
        ' It reads usuari_baixa from the database rather than the loaded field, so a
        ' deregistration by another call is seen.
        Dim dt As DataTable = _gestSql.ExecutarSql(_taula, _camps, _filtre, "").Tables(0)
        ' DBNull.ToString gives an empty string, so a null column counts as active, just like ''.
        If dt.Rows(0)(0).ToString <> "" Then
            EsBaixa = True
        End If
    End Function

    Public Sub CanviarContrasenya(ByVal sLogin As String)
        _taula = "Usuaris"
        _filtre = "login='" & Replace(sLogin, "'", "''") & "' "
        ' The password is reset to the value derived from the login, and every row with that login
        ' is changed.
        _campsValors = "password='" & XifrarPassword(sLogin) & "' "
        _gestSql.Modificar(_taula, _campsValors, _filtre)
    End Sub
End Class
