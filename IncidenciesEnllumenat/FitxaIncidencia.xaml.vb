' Shows one lighting incident in a modal WPF window, either to create a new one or to edit a
' stored one. Carregar stores the incident code, fills the form from the stored record or with
' blank defaults, and then blocks on ShowDialog. On save, the form is validated, the system and
' user texts are turned back into codes through lookups, and the values are copied into the shared
' _incidencia object before Gravar is called. Both the reopen button and the step after a save can
' set a cancelled incident back to PENDENT.
Imports System.Windows
Imports System.Windows.Controls
Imports IncidenciesEnllumenat.ModulGeneral

Public Class FitxaIncidencia

    'Instanciem l'objecte connexió
    Private ReadOnly _sistema As New SistemesEnllumenat
    ''' <summary>
    ''' Filled by Buscar in CarregaDades and written by Gravar in btnGuardar_Click, so an edit saves
    ''' onto the same object that was loaded.
    ''' </summary>
    Private ReadOnly _incidencia As New Incidencies
    Private ReadOnly _usuari As New Usuaris

    'Declarem variables
    Private _carregant As Boolean                       'Indica si estem carregant la fitxa
    Private _codIncidencia As Integer                   'Identificador de la incidència
    Private _era_baixa As Boolean                       'Indica si es troba en estat de baixa
    Private _dadescomboUsuaris As DataRowView

    Private _dtUsuari As DataTable                      'Taula de les dades de l'usuari
    Private _dtSistema As DataTable                     'Taula de les dades del sistema

    Private _dadesfila As DataRowView                   'Dades de la fila seleccionada
    ''' <summary>
    ''' Set by CarregarComboTecnic to the profile condition for the technician list.
    ''' </summary>
    Private _filtreTecnic As String                     'Filtre per a la ConsultaSELECT dels tècnics

    '--------------------------------------------------------------------------------
    '   CÀRREGA DE LA FITXA
    '--------------------------------------------------------------------------------
    Public Sub Carregar(Optional codIncidencia As Integer = 0)
        ' Zero means a new incident; any other value is the code of a stored incident to load.
        _codIncidencia = codIncidencia              'Assignem el paràmetre a _codIncidencia
        CarregarFinestra()
        ' ShowDialog blocks, so Carregar returns only after the window is closed by saving,
        ' reopening or leaving.
        ShowDialog()
    End Sub

    '--------------------------------------------------------------------------------
    '   MARGE DE LA CLASSE
    '--------------------------------------------------------------------------------
    Private Sub CarregarFinestra()
        If _codIncidencia <> 0 Then
            CarregaDades()                          'Carreguem dades de la incidència
        Else
            BuidarDades()                           'Buidem el formulari
        End If
    End Sub


    '--------------------------------------------------------------------------------
    '   Buidar, Carregar i Guardar dades
    '--------------------------------------------------------------------------------
    Private Sub BuidarDades()

        txtCodi.Text = ""
        txtCp.Text = ""
        txtAdreça.Text = ""
        ' A new incident opens today (date only), is created by the current user's login, and
        ' starts as PENDENT.
        dataObertura.SelectedDate = Date.Now.Date
        txtUsuariAlta.Text = usuariAct.Login
        dataTancament.SelectedDate = Nothing
        txtUsuariTanc.Text = ""
        dataCancel.SelectedDate = Nothing
        txtUsuariCancel.Text = ""
        txtObsCancel.Text = ""
        txtEstat.Text = "PENDENT"

        ' Both combos must be filled in this path and in CarregaDades, so that the save lookups
        ' find matching text.
        CarregarComboSistema()
        CarregarComboTecnic()

    End Sub

    Private Sub CarregaDades()
        _carregant = True                             'Indiquem que estem carregant la fitxa
        _filtreTecnic = ""
        With _incidencia
            ' Buscar fills the properties of _incidencia that the following lines read.
            .Buscar(_codIncidencia)

            txtCodi.Text = .codIncidencia

            CarregarComboSistema()
            _dtSistema = _sistema.ObtenirSistema("s.codSistema=" & .codSistema, "")
            ' The lookup must return at least one row, because the first row is read directly; its
            ' column 1 becomes the combo text.
            cboSistema.Text = _dtSistema.Rows(0).Item(1)
            txtCp.Text = .cp
            txtAdreça.Text = .Adreça
            dataObertura.SelectedDate = .data_Alta

            _dtUsuari = _usuari.ObtenirUsuaris("Usuaris.codUsuari=" & .codGestor)
            txtUsuariAlta.Text = _dtUsuari.Rows(0).Item(5)

            ' #1/1/0001# is the default DateTime value and marks a missing date, so the picker
            ' stays empty. The save writes New DateTime() for an empty picker, which round-trips
            ' to this same value.
            If .data_Tancament <> #1/1/0001# Then
                dataTancament.SelectedDate = .data_Tancament
            End If
            txtUsuariTanc.Text = .usuari_Tancament

            If .data_Cancel <> #1/1/0001# Then
                dataCancel.SelectedDate = .data_Cancel
            End If
            txtUsuariCancel.Text = .usuari_Cancel
            txtObsCancel.Text = .Obs_Cancel
            txtEstat.Text = .Estat

            CarregarComboTecnic()
            _dtUsuari = _usuari.ObtenirUsuaris("Usuaris.codUsuari=" & .codTecnic)
            ' This is set after CarregarComboTecnic so the text matches an item in the freshly
            ' filled list.
            cboTecnic.Text = _dtUsuari.Rows(0).Item(5)

            ' A TANCADA incident locks all editing and both action buttons and turns green. A
            ' PENDENT one only disables reopening. A CANCEL·LADA one turns red and keeps reopening
            ' enabled.
            If .Estat = "TANCADA" Then
                btnGuardar.IsEnabled = False
                cboSistema.IsEnabled = False
                txtAdreça.IsEnabled = False
                txtCp.IsEnabled = False
                txtObsCancel.IsEnabled = False
                cboTecnic.IsEnabled = False
                txtEstat.Background = Media.Brushes.LimeGreen
                btnReobrir.IsEnabled = False
            End If
            
            If .Estat = "PENDENT" Then
                btnReobrir.IsEnabled = False
            End If
            
            If .Estat = "CANCEL·LADA" Then
                txtEstat.Background = Media.Brushes.Red
            End If
        End With

        _carregant = False

    End Sub

    Private Sub CarregarComboSistema()
        Dim sistema As New SistemesEnllumenat
        ' Only systems whose data_baixa is null are offered.
        cboSistema.ItemsSource = sistema.ObtenirSistemaCbo("data_baixa is null").DefaultView
        cboSistema.DisplayMemberPath = "sistema"
        cboSistema.SelectedValuePath = "codSistema"
    End Sub

    Private Sub CarregarComboTecnic()
        Dim usuari As New Usuaris
        ' Limits the list to users whose profile matches ID_TEC.
        _filtreTecnic = "up.codPerfil=" & ID_TEC
        cboTecnic.ItemsSource = usuari.ObtenirUsuariCbo(_filtreTecnic).DefaultView
        cboTecnic.DisplayMemberPath = "login"
        cboTecnic.SelectedValuePath = "codUsuari"
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As RoutedEventArgs) Handles btnGuardar.Click
        If ComprovarDades() Then
            With _incidencia
                ' The system code is found by matching the displayed name. Single quotes are
                ' doubled for the SQL literal, so O'Brien becomes O''Brien.
                _dtSistema = _sistema.ObtenirSistema("s.sistema='" & cboSistema.Text.Replace("'", "''") & "' ", "")
                .codSistema = _dtSistema.Rows(0).Item(0)
                .cp = txtCp.Text.Trim
                .Adreça = txtAdreça.Text.Trim
                .data_Alta = dataObertura.SelectedDate
                .Estat = txtEstat.Text.Trim

                _dtUsuari = _usuari.ObtenirUsuaris("Usuaris.login='" & txtUsuariAlta.Text.Trim.Replace("'", "''") & "' ")
                .codGestor = _dtUsuari.Rows(0).Item(0)
                ' An empty picker stores New DateTime(), which is 1/1/0001, the value CarregaDades
                ' reads back as no date.
                .data_Tancament = iif(IsNothing(dataTancament.SelectedDate), New DateTime(), dataTancament.SelectedDate)      'Insertem un Null si el camp està buit
                .usuari_Tancament = txtUsuariTanc.Text.Trim
                .data_Cancel = IIf(IsNothing(dataCancel.SelectedDate), New DateTime(), dataCancel.SelectedDate)
                .usuari_Cancel = txtUsuariCancel.Text.Trim

                ' The technician code is resolved from the combo's login text, in the same way as
                ' the creator above.
                _dtUsuari = _usuari.ObtenirUsuaris("Usuaris.login='" & cboTecnic.Text.Replace("'", "''") & "' ")
                .codTecnic = _dtUsuari.Rows(0).Item(0)

                Try
                    ' Gravar runs first. Only if it succeeds does the reopen check run and the
                    ' window close.
                    .Gravar()
                    CanviarEstat()
                    ' The window stays open when the save throws, so the input is kept.
                    Me.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error al guardar", MessageBoxButton.OK, MessageBoxImage.Error)
                End Try

            End With
        End If
    End Sub

    Private Function ComprovarDades() As Boolean
        Try
            ' The checks run in form order. The first empty field throws, so only its message is
            ' shown, and the remaining checks are skipped.
            ComprovarCombo(cboSistema.Text, "el nom del sistema")
            Comprovar(txtCp, "el CP")
            Comprovar(txtAdreça, "l'adreça")
            ComprovarCombo(cboTecnic.Text, "el tècnic assignat")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Incidència", MessageBoxButton.OK, MessageBoxImage.Information)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Also focuses the empty box, so the user lands on it after dismissing the message.
    ''' </summary>
    Private Sub Comprovar(ByRef oControl As TextBox, sNomDada As String)
        If oControl.Text = "" Then
            oControl.Focus()
            Throw New Exception("Ha d'introduir " & sNomDada & ".")
        End If
    End Sub


    Private Sub ComprovarCombo(ByRef sValor As String, sNomDada As String)
        ' Combos are checked by their text, so a typed name that matches no item passes this
        ' check.
        If sValor = "" Then
            Throw New Exception("Ha d'introduir " & sNomDada & ".")
        End If
    End Sub

    Private Sub CanviarEstat()
        Dim nResposta As Integer

        ' Only a stored incident whose state box reads CANCEL·LADA is offered reopening; other
        ' cases return without asking.
        If (_codIncidencia <> 0) And (txtEstat.Text = "CANCEL·LADA") Then
            nResposta = MessageBox.Show("Si reobre la incidència actual passarà a tenir-ne estat ""PENDENT"". " & vbNewLine & "Està segur que desitja reobrir-la? ",
                                   "Reobrir Incidència", MessageBoxButton.YesNo, MessageBoxImage.Question)
            If nResposta = MessageBoxResult.Yes Then
                ' Updates only the state through CanviarEstat and closes. Answering No leaves the
                ' window open.
                _incidencia.CanviarEstat(_codIncidencia, "PENDENT")
                Me.Close()
            End If
        End If
    End Sub

    Private Sub txtCP_KeyDown(sender As Object, e As Input.KeyEventArgs) Handles txtCp.KeyDown
        ' Key presses in the postal code box are passed with their event args to NomesNumeros.
        NomesNumeros(sender, e)
    End Sub

    Private Sub btnSortir_Click(sender As Object, e As RoutedEventArgs) Handles btnSortir.Click
        Me.Close()
    End Sub

    Private Sub btnReobrir_Click(sender As Object, e As RoutedEventArgs) Handles btnReobrir.Click
        ' Uses the same confirmation as after a save. The button is disabled on load for TANCADA
        ' and PENDENT incidents.
        CanviarEstat()
    End Sub
End Class
