' Main window that serves as the hub from which every other screen of the application is opened.
' Once loaded, it shows the login of usuariAct and, for the Oficinista profile, renames or hides
' menu entries. Each menu item and its matching toolbar button share one handler. Each handler
' keeps a single window per field: it reuses that window while it is open and builds a new one
' once it has been closed. The three report fields share the class PantallaInformes and differ
' only in the report file name given before showing.
Imports System.Windows
Imports System.Windows.Controls

Public Class PantallaPrincipal

    ''' <summary>
    ''' The instances created here have not been shown, so IsLoaded is False and the first click on
    ''' each option replaces them with a fresh window.
    ''' </summary>
    Private mantUsuaris As New MantenimentUsuaris
    Private mantTipus As New MantenimentTipus
    Private mantSistemes As New MantenimentSistemesEnllumenat
    Private gestioIncidencies As New GestioIncidencies
    Private informesEstat As New PantallaInformes
    ''' <summary>
    ''' Separate fields let the three reports be open at the same time, each in its own
    ''' PantallaInformes window.
    ''' </summary>
    Private informesSistema As New PantallaInformes
    Private informesTecnic As New PantallaInformes
    Private aproposit As New APropositDe

    Private Sub PantallaPrincipal_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        LblLogin.Content = "Usuari Actiu: " & usuariAct.Login
        CarregaMenus()
    End Sub

    Private Sub CarregaMenus()
        ' Only the Oficinista profile changes anything; other profiles keep the layout defined in
        ' XAML. Collapsed hides user maintenance and reports without reserving layout space.
        If usuariAct.TePerfil("Oficinista") Then
            mnuManteniment.Header = "_Llistats"
            mnuManteniment.InputGestureText = "Alt+L"

            btnSistemes.ToolTip = "Llistat de Sistemes d'Enllumenat"
            btnTipus.ToolTip = "Llistat de Tipus de Sistemes d'Enllumenat"

            mnuMantUsuaris.Visibility = Visibility.Collapsed
            btnUsuaris.Visibility = Visibility.Collapsed

            mnuInformes.Visibility = Visibility.Collapsed
        End If

    End Sub

    Private Sub btnSortir_Click(sender As Object, e As RoutedEventArgs) Handles btnSortir.Click
        ' Environment.Exit ends the process at once, closing any open child windows with it.
        Environment.Exit(0)
    End Sub

    Private Sub mnuMantSortir_Click(sender As Object, e As RoutedEventArgs) Handles mnuMantSortir.Click
        Environment.Exit(0)
    End Sub

    Private Sub PantallaPrincipal_SizeChanged(sender As Object, e As SizeChangedEventArgs) Handles Me.SizeChanged
        ' Runs on every resize so the menu and toolbar always span the grid's current width.
        Me.Menu1.Width = Me.Grid1.ActualWidth
        Me.ToolBar1.Width = Me.Grid1.ActualWidth
    End Sub

    Private Sub PantallaUsuaris(sender As Object, e As System.EventArgs) Handles mnuMantUsuaris.Click, btnUsuaris.Click
        ' WPF cannot show a window again after it has been closed, so a closed window, which
        ' reports IsLoaded as False, is replaced by a new instance.
        If mantUsuaris.IsLoaded = False Then
            mantUsuaris = New MantenimentUsuaris
        End If
        ' An owned window stays in front of this one and is minimized and closed along with it.
        mantUsuaris.Owner = Me
        mantUsuaris.Show()
        mantUsuaris.Focus()
        ' If the window was already open but minimized, Show does not restore it, so this brings
        ' it back to normal size.
        mantUsuaris.WindowState = Windows.WindowState.Normal
    End Sub

    Private Sub PantallaTipus(sender As Object, e As System.EventArgs) Handles mnuMantTipus.Click, btnTipus.Click
        If mantTipus.IsLoaded = False Then
            mantTipus = New MantenimentTipus
        End If
        mantTipus.Owner = Me
        mantTipus.Show()
        mantTipus.Focus()
        mantTipus.WindowState = Windows.WindowState.Normal
    End Sub

    Private Sub PantallaSistemes(sender As Object, e As System.EventArgs) Handles mnuMantSistemes.Click, btnSistemes.Click
        If mantSistemes.IsLoaded = False Then
            mantSistemes = New MantenimentSistemesEnllumenat
        End If
        mantSistemes.Owner = Me
        mantSistemes.Show()
        mantSistemes.Focus()
        mantSistemes.WindowState = Windows.WindowState.Normal
    End Sub

    Private Sub PantallaIncidencies(sender As Object, e As System.EventArgs) Handles mnuIncidencies.Click, btnIncidencies.Click
        If gestioIncidencies.IsLoaded = False Then
            gestioIncidencies = New GestioIncidencies
        End If
        gestioIncidencies.Owner = Me
        gestioIncidencies.Show()
        gestioIncidencies.Focus()
        gestioIncidencies.WindowState = Windows.WindowState.Normal
    End Sub

    Private Sub PantallaInformesEstat(sender As Object, e As System.EventArgs) Handles mnuInfEstat.Click
        If informesEstat.IsLoaded = False Then
            informesEstat = New PantallaInformes
        End If
        ' The report name is assigned on every click, before Show, so a newly created window
        ' already has it when it loads.
        informesEstat.NomInforme = "IncidenciesPerEstat.rdlc"
        informesEstat.Owner = Me
        informesEstat.Show()
        informesEstat.Focus()
        informesEstat.WindowState = Windows.WindowState.Normal
    End Sub

    Private Sub PantallaInformesSistema(sender As Object, e As System.EventArgs) Handles mnuInfSistema.Click
        If informesSistema.IsLoaded = False Then
            informesSistema = New PantallaInformes
        End If
        informesSistema.NomInforme = "IncidenciesPerSistema.rdlc"
        informesSistema.Owner = Me
        informesSistema.Show()
        informesSistema.Focus()
        informesSistema.WindowState = Windows.WindowState.Normal
    End Sub


    Private Sub PantallaInformesTecnic(sender As Object, e As System.EventArgs) Handles mnuInfTecnic.Click
        If informesTecnic.IsLoaded = False Then
            informesTecnic = New PantallaInformes
        End If
        informesTecnic.NomInforme = "IncidenciesPerTecnic.rdlc"
        informesTecnic.Owner = Me
        informesTecnic.Show()
        informesTecnic.Focus()
        informesTecnic.WindowState = Windows.WindowState.Normal
    End Sub


    Private Sub PantallaAProposit(sender As Object, e As System.EventArgs) Handles mnuAprop.Click
        If aproposit.IsLoaded = False Then
            aproposit = New APropositDe
        End If
        aproposit.Owner = Me
        aproposit.Show()
        aproposit.Focus()
        aproposit.WindowState = Windows.WindowState.Normal
    End Sub

End Class
