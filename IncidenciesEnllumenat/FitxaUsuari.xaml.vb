' Modal WPF window for creating or editing one user record. Carregar takes a user code, fills the
' form through Usuaris.Buscar or clears it when the code is 0, and then shows the window as a
' dialog. On save, ComprovarDades runs its checks in order and stops at the first failure. The
' form values are then copied back into the same Usuaris object, and Gravar stores them. That
' object is shared state: it keeps the loaded values as the baseline for the duplicate and profile
' checks, and the radio handlers add profiles to it as they are checked.
Imports System.Windows
Imports System.Windows.Controls

Public Class FitxaUsuari

    ''' <summary>
    ''' Holds the loaded user and is reused for the save, so its Dni, Login and profiles keep their
    ''' loaded values until btnGuardar_Click copies the form over them.
    ''' </summary>
    Private ReadOnly _usuari As New Usuaris
    ''' <summary>
    ''' True while CarregaDades sets the radios, so their Checked handlers neither add profiles nor
    ''' run CanviPerfilOK during loading.
    ''' </summary>
    Private _carregant As Boolean
    ''' <summary>
    ''' 0 means a new user; Carregar's default of Nothing becomes 0 for an Integer.
    ''' </summary>
    Private _codUsuari As Integer
    ''' <summary>
    ''' Leave status as loaded, which ComprovarBaixa compares with the checkbox to tell a new leave
    ''' from an undone one.
    ''' </summary>
    Private _era_baixa As Boolean

    Public Sub Carregar(Optional codUsuari As Integer = Nothing)
        _codUsuari = codUsuari
        CarregarFinestra()
        ShowDialog()
    End Sub

    Private Sub CarregarFinestra()
        ' An Integer compared with Nothing is compared with 0, so any nonzero code loads an
        ' existing user.
        If _codUsuari <> Nothing Then
            CarregaDades()
        Else
            BuidarDades()
        End If
    End Sub

    Private Sub BuidarDades()
        txtNom.Text = ""
        txtCognoms.Text = ""
        txtDNI.Text = ""
        dataAlta.SelectedDate = Date.Now.Date
        txtAdreça.Text = ""
        txtCP.Text = ""
        txtmobil.Text = ""
        txtTlf.Text = ""
        txtmail.Text = ""
        txtUsuari.Text = ""
        dataBaixa.DisplayDate = "0:00:00"
        ' A new user cannot be marked as left, so the leave controls stay disabled.
        dataBaixa.IsEnabled = False
        txtUsuariBaixa.IsEnabled = False
        chkBaixa.IsEnabled = False
    End Sub

    Private Sub CarregaDades()
        _carregant = True
        With _usuari
            .Buscar(_codUsuari)
            txtNom.Text = .Nom
            txtCognoms.Text = .Cognoms
            txtDNI.Text = .Dni
            dataAlta.SelectedDate = .Data_Alta
            txtAdreça.Text = .Adreça
            txtCP.Text = .Cp
            txtmobil.Text = .Mobil
            txtTlf.Text = .Telf
            txtmail.Text = .Email
            txtUsuari.Text = .Login
            txtUsuariBaixa.Text = .Usuari_Baixa
            dataBaixa.SelectedDate = .Data_Baixa
            chkBaixa.IsChecked = .EsBaixa
            rdAdministrador.IsChecked = .TePerfil("Administrador")
            rdOficinista.IsChecked = .TePerfil("Oficinista")
            rdTecnic.IsChecked = .TePerfil("Tecnic")
        End With

        If chkBaixa.IsChecked = True Then
            _era_baixa = True
        Else
            _era_baixa = False
        End If
        _carregant = False
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As RoutedEventArgs) Handles btnGuardar.Click
        If ComprovarDades() Then
            With _usuari
                .codUsuari = _codUsuari
                .Nom = txtNom.Text.Trim
                .Cognoms = txtCognoms.Text.Trim
                .Dni = txtDNI.Text.Trim
                .Data_Alta = dataAlta.SelectedDate
                .Adreça = txtAdreça.Text.Trim
                .Cp = txtCP.Text.Trim
                .Mobil = txtmobil.Text.Trim
                .Telf = txtTlf.Text.Trim
                .Email = txtmail.Text.Trim
                .Login = txtUsuari.Text.Trim
                ' An unselected DatePicker gives Nothing, whose ToString is empty, so a missing
                ' leave date is saved as Date.MinValue.
                .Data_Baixa = IIf(dataBaixa.SelectedDate.ToString = "", Date.MinValue, dataBaixa.SelectedDate)
                .Usuari_Baixa = txtUsuariBaixa.Text.Trim
                ' _usuari keeps its loaded profile until the checks have passed; the profiles left
                ' unchecked are removed only now, so a changed profile does not keep both.
                If rdAdministrador.IsChecked = False Then .EliminarPerfil("Administrador")
                If rdOficinista.IsChecked = False Then .EliminarPerfil("Oficinista")
                If rdTecnic.IsChecked = False Then .EliminarPerfil("Tecnic")
                Try
                    .Gravar()
                    ' The window stays open when Gravar throws, so the input is kept.
                    Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error al guardar", MessageBoxButton.OK, MessageBoxImage.Error)
                End Try
            End With
        End If
    End Sub

    Private Function ComprovarDades() As Boolean
        ' Each check throws with a message for the user and may first focus the offending box. The
        ' first failure is shown and stops the rest, so the order decides which message appears.
        Try
            Comprovar(txtNom, "el nom")
            Comprovar(txtCognoms, "els cognoms")
            Comprovar(txtDNI, "el DNI")
            Comprovar(txtTlf, "el telèfon")
            Comprovar(txtUsuari, "l'usuari")
            ComprovarPerfils()
            With _usuari
                ' The duplicate checks run when the value differs from the one loaded into
                ' _usuari, which for a new user is none.
                If .Dni <> txtDNI.Text.Trim Then
                    ComprovarDNIExistent()
                End If
                If .Login <> txtUsuari.Text.Trim Then
                    ComprovarUsuariExistent()
                End If
            End With
            ' Runs last because it writes into dataBaixa and txtUsuariBaixa, which
            ' btnGuardar_Click reads afterwards; it stamps them only once every other check has
            ' passed.
            ComprovarBaixa()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Usuari", MessageBoxButton.OK, MessageBoxImage.Information)
            Return False
        End Try
        Return True
    End Function

    Private Sub ComprovarPerfils()
        If rdAdministrador.IsChecked = False And rdOficinista.IsChecked = False And rdTecnic.IsChecked = False Then
            Throw New Exception("S'ha de sel·leccionar un perfil")
        End If
        If IsNothing(_codUsuari) = False Then
            Dim incidencia As New Incidencies
            ' Blocks saving with Tecnic unchecked when the user held Tecnic and has incidences
            ' linked as codTecnic; keeping Tecnic checked passes.
            If incidencia.AssociadaIncidencia("codTecnic", _codUsuari) And _usuari.TePerfil("Tecnic") And rdTecnic.IsChecked = False Then
                Throw New Exception("No es pot modificar el perfil de l'usuari perquè té associada alguna incidència oberta.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows why and returns False when the profile can't change; it runs inside the radios'
    ''' Checked handlers, where nothing would catch an exception.
    ''' </summary>
    Private Function CanviPerfilOK() As Boolean
        Dim incidencia As New Incidencies
        If _usuari.TePerfil("Tecnic") And incidencia.AssociadaIncidencia("codTecnic", _codUsuari) Then
            MessageBox.Show("No es pot modificar el perfil de l'usuari perquè té associada alguna incidència", "Usuari", MessageBoxButton.OK, MessageBoxImage.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub Comprovar(ByRef oControl As TextBox, ByVal sNomDada As String)
        ' Focuses the empty box so the cursor is there once ComprovarDades has shown the message.
        If oControl.Text = "" Then
            oControl.Focus()
            Throw New Exception("Ha d'introduir " & sNomDada & ".")
        End If
    End Sub

    Private Sub ComprovarDNIExistent()
        ' The value is passed as a quoted literal with embedded apostrophes doubled, so a DNI such
        ' as O'1 is sent as 'O''1'.
        If _usuari.DadaExistent("dni", "'" & txtDNI.Text.Trim.Replace("'", "''") & "'") Then
            txtDNI.Focus()
            Throw New Exception("Ja existeix un usuari amb aquest DNI a la base de dades.")
        End If
    End Sub

    Private Sub ComprovarUsuariExistent()
        If _usuari.DadaExistent("login", "'" & txtUsuari.Text.Trim.Replace("'", "''") & "'") Then
            txtUsuari.Focus()
            Throw New Exception("Ja existeix un usuari amb aquest login a la base de dades.")
        End If
    End Sub

    Private Sub ComprovarBaixa()
        If chkBaixa.IsChecked = True Then
            ' Newly marked as left: stamps today's date and the login of usuariAct.
            If _era_baixa = False Then
                dataBaixa.SelectedDate = DateTime.Now.Date
                txtUsuariBaixa.Text = usuariAct.Login
            End If
        Else
            ' Leave undone: clears the date and the user. An unchanged status keeps the loaded
            ' values.
            If _era_baixa = True Then
                dataBaixa.SelectedDate = "0:00:00"
                txtUsuariBaixa.Text = ""
            End If
        End If
    End Sub

    Private Sub rdAdministrador_Checked(sender As Object, e As RoutedEventArgs) Handles rdAdministrador.Checked
        ' AndAlso skips CanviPerfilOK while loading, so no message appears then. Removing the
        ' other profiles waits until the save.
        If _carregant = False AndAlso CanviPerfilOK() Then
            _usuari.AfegirPerfil("Administrador")
        End If
    End Sub

    Private Sub rdOficinista_Checked(sender As Object, e As RoutedEventArgs) Handles rdOficinista.Checked
        If _carregant = False AndAlso CanviPerfilOK() Then
            _usuari.AfegirPerfil("Oficinista")
        End If
    End Sub

    Private Sub rdTecnic_Checked(sender As Object, e As RoutedEventArgs) Handles rdTecnic.Checked
        ' Unlike the other two profiles, this handler runs no CanviPerfilOK check. That check
        ' refuses whenever the user holds Tecnic with linked incidences, which would also block
        ' reselecting Tecnic.
        If _carregant = False Then
            _usuari.AfegirPerfil("Tecnic")
        End If
    End Sub

    Private Sub txtCP_KeyDown(sender As Object, e As Input.KeyEventArgs) Handles txtCP.KeyDown
        ' txtCP, txtmobil and txtTlf all pass their key presses to NomesNumeros.
        NomesNumeros(sender, e)
    End Sub

    Private Sub btnSortir_Click(sender As Object, e As RoutedEventArgs) Handles btnSortir.Click
        Close()
    End Sub

    Private Sub txtmobil_KeyDown(sender As Object, e As Input.KeyEventArgs) Handles txtmobil.KeyDown
        NomesNumeros(sender, e)
    End Sub

    Private Sub txtTlf_KeyDown(sender As Object, e As Input.KeyEventArgs) Handles txtTlf.KeyDown
        NomesNumeros(sender, e)
    End Sub

    Private Sub btnRestablirContrasenya_Click(sender As Object, e As RoutedEventArgs) Handles btnRestablirContrasenya.Click
        ' Uses the login as typed in the box, which may differ from the saved one. Nothing happens
        ' when the box is empty or the user answers No.
        If txtUsuari.Text <> "" Then
            Dim resultat = MessageBox.Show("¿Està segur que desitja resetejar la contrasenya de l'usuari " & txtUsuari.Text & "?", "Canvi Contrasenya", MessageBoxButton.YesNo, MessageBoxImage.Question)
            If resultat = MessageBoxResult.Yes Then
                ' Failures are shown in a message and the window stays open.
                Try
                    _usuari.CanviarContrasenya(txtUsuari.Text.Trim)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error al resetejar la contrasenya", MessageBoxButton.OK, MessageBoxImage.Error)
                End Try
            End If
        End If
    End Sub

End Class
