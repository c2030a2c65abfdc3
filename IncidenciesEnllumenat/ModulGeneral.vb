' Shared state and helpers: the logged-in user, profile names and ids, incident state texts, a
' digit-only key filter, PBKDF2 password hashing and checking, and clearing of removal dates.
Imports System.Data.OleDb

Module ModulGeneral
    Public usuariAct As Usuaris
    Public Const ID_ADM As Integer = 1
    Public Const ADM As String = "Administrador"
    Public Const ID_OFI As Integer = 2
    Public Const OFI As String = "Oficinista"
    Public Const ID_TEC As Integer = 3
    Public Const TEC As String = "Tecnic"
    Public Const INC_ESTAT_PEND As String = "PENDENT"
    Public Const INC_ESTAT_TANC As String = "TANCADA"
    Public Const INC_ESTAT_CANC As String = "CANCEL·LADA"
    Public Const DATA_NULL As String = "0:00:00"
    ''' <summary>
    ''' Digits from the main row and the numeric keypad pass through; every other key is marked
    ''' handled, so the control never receives it.
    ''' </summary>
    Public Sub NomesNumeros(ByRef sender As System.Object, ByRef e As System.Windows.Input.KeyEventArgs)

        'numeros de 0 a 9 del teclat
        If (e.Key >= Input.Key.D0 And e.Key <= Input.Key.D9) Or (e.Key >= Input.Key.NumPad0 And e.Key <= Input.Key.NumPad9) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Passwords are stored as "salt:hash" in Base64: PBKDF2-SHA256 over a random salt. The web
    ''' service checks them the same way.
    ''' </summary>
    Public Function XifrarPassword(ByVal sPassword As String) As String
        ' The 16-byte salt, 100000 iterations and 32-byte output must match the values
        ' PasswordCorrecte uses.
        Dim salt As Byte() = RandomNumberGenerator.GetBytes(16)
        Return Convert.ToBase64String(salt) & ":" & Convert.ToBase64String(Rfc2898DeriveBytes.Pbkdf2(sPassword, salt, 100000, HashAlgorithmName.SHA256, 32))
    End Function

    ''' <summary>
    ''' Rederives the hash from the stored salt with the same parameters and compares it in fixed
    ''' time. Stored text without exactly one colon returns False.
    ''' </summary>
    Public Function PasswordCorrecte(ByVal sPassword As String, ByVal sDesat As String) As Boolean
        Dim parts As String() = sDesat.Split(":"c)
        If parts.Length <> 2 Then Return False
        Dim hash As Byte() = Rfc2898DeriveBytes.Pbkdf2(sPassword, Convert.FromBase64String(parts(0)), 100000, HashAlgorithmName.SHA256, 32)
        Return CryptographicOperations.FixedTimeEquals(hash, Convert.FromBase64String(parts(1)))
    End Function

    ''' <summary>
    ''' Rows whose removal-user column is an empty string get the removal date set to DBNull; DBNull
    ''' or non-empty values are left unchanged.
    ''' </summary>
    Public Sub CanviarDataBaixa(ByRef _taula As DataTable, ByRef _iColumnaDataBaixa As Integer, ByRef _iColumnaUsuariBaixa As Integer)
        Dim rowx As DataRow = Nothing
        For Each rowx In _taula.Rows

            If Not IsDBNull(rowx(_iColumnaUsuariBaixa)) Then
                If rowx(_iColumnaUsuariBaixa).ToString = "" Then
                    rowx(_iColumnaDataBaixa) = DBNull.Value
                End If
            End If
        Next

    End Sub


End Module
