' Search and maintenance window for users. The search button builds a SQL filter from the name,
' surname and DNI boxes and the profile checkboxes, asks Usuaris for the matching table and binds
' it to the grid. Selecting a row stores its code and full name in fields that the modify and
' delete buttons read; code 0 means nothing is selected. Add and modify open a FitxaUsuari owned
' by this window and then reload the grid. Delete first checks the selected row and the incidents
' tied to that user.
Imports System.Windows

''' <summary>
''' Lógica de interacción para MantenimentUsuaris.xaml
''' </summary>
Partial Public Class MantenimentUsuaris

    Private ReadOnly _usuaris As Usuaris
    Private _fitxaUsuari As FitxaUsuari
    Private _dtUsuari As DataTable
    Private _filtre As String
    Private _filtrePerfils As String

    'propietats 
    Private _codUsuSelect As Integer 'El codUsu de l'usuari sel.lecionat del grid
    Private _nomcognomsUsuSelect As String 'nom i cognoms de l'usuari seleccionat del grid

    ''' <summary>
    ''' Set by the grid's selection handler; delete reads column 6 from it, so it must refer to the
    ''' same row as _codUsuSelect.
    ''' </summary>
    Private _dadesfila As DataRowView 'Fila seleccionada del grid

    ' Constructor
    Public Sub New()
        MyBase.New()

        _usuaris = New Usuaris
        _fitxaUsuari = New FitxaUsuari

        ' This call is required by the designer.
        Me.InitializeComponent()

    End Sub

    Private Sub MantenimentUsuaris_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded

        'PERMISOS ---------------------------------------------------------
        If usuariAct.TePerfil(OFI) Then
            btnAfegir.IsEnabled = False
            btnModificar.IsEnabled = False
            btnBaixa.IsEnabled = False
        End If
        'FI PERMISOS ---------------------------------------------------------

        Me.InitializeComponent()

    End Sub


    Private Sub btnSortir_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnSortir.Click
        Me.Close()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnBuscar.Click
        CarregarGrid()
    End Sub

    Private Sub CarregarGrid()
        CarregarFiltre()
        _dtUsuari = _usuaris.ObtenirUsuaris(_filtre)

        ' Rows whose column 7 holds an empty string get column 6 cleared to DBNull, so the delete
        ' check treats those users as not yet removed.
        CanviarDataBaixa(_dtUsuari, 6, 7)

        grdUsuaris.ItemsSource = _dtUsuari.DefaultView
    End Sub

    ''' <summary>
    ''' Builds the WHERE fragment in _filtre. Each non-empty box adds a LIKE condition joined by
    ''' and, with single quotes doubled. Checked profiles are joined by or and, if other conditions
    ''' exist, are bracketed after and. For example, nom Pere with Oficinista and Tecnic checked
    ''' gives Usuaris.nom like '%Pere%' and (Perfils.perfil='Oficinista' or
    ''' Perfils.perfil='Tecnic'). With nothing filled in or checked, _filtre stays empty.
    ''' </summary>
    Private Sub CarregarFiltre()
        _filtre = ""

        ' The emptiness check uses the untrimmed text, so a box holding only spaces still adds
        ' like '%%', which matches any non-null value.
        If Not txtNom.Text = "" Then
            _filtre = " Usuaris.nom like '%" & txtNom.Text.Trim.Replace("'", "''") & "%'"
        End If
        If Not txtCognoms.Text = "" Then
            If _filtre = "" Then
                _filtre = " Usuaris.cognoms like '%" & txtCognoms.Text.Trim.Replace("'", "''") & "%'"
            Else
                _filtre = _filtre & " and Usuaris.cognoms like '%" & txtCognoms.Text.Trim.Replace("'", "''") & "%'"
            End If
        End If
        If Not txtDNI.Text = "" Then
            If _filtre = "" Then
                _filtre = " Usuaris.dni like '%" & txtDNI.Text.Trim.Replace("'", "''") & "%'"
            Else
                _filtre = _filtre & " and Usuaris.dni like'%" & txtDNI.Text.Trim.Replace("'", "''") & "%'"
            End If
        End If
        '---------------------------------
        _filtrePerfils = ""
        If chkAdministrador.IsChecked Then
            AfegirPerfilFiltre(ADM)
        End If
        If chkOficinista.IsChecked Then
            AfegirPerfilFiltre(OFI)
        End If
        If chkTecnic.IsChecked Then
            AfegirPerfilFiltre(TEC)
        End If

        If Not _filtre = "" Then
            If Not _filtrePerfils = "" Then _filtre = _filtre & " and (" & _filtrePerfils & ")"
        Else
            _filtre = _filtrePerfils
        End If
    End Sub

    Private Sub AfegirPerfilFiltre(ByVal sPerfil As String)
        If _filtrePerfils = "" Then
            _filtrePerfils = "Perfils.perfil='" & sPerfil & "'"
        Else
            _filtrePerfils = _filtrePerfils & " or Perfils.perfil='" & sPerfil & "'"
        End If
    End Sub

    ''' <summary>
    ''' Only the first selected item is used: column 0 is the user code, and columns 1 and 2 form
    ''' the displayed name. With no selection both fields reset, and code 0 makes modify and delete
    ''' refuse to act.
    ''' </summary>
    Private Sub grdUsuaris_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdUsuaris.SelectionChanged
        _dadesfila = Nothing
        If Not grdUsuaris.SelectedItems.Count = 0 Then
            _dadesfila = CType(grdUsuaris.SelectedItems.Item(0), DataRowView)
        End If

        If Not IsNothing(_dadesfila) Then
            _codUsuSelect = _dadesfila(0)
            _nomcognomsUsuSelect = _dadesfila(1) & " " & _dadesfila(2)
        Else
            _codUsuSelect = 0
            _nomcognomsUsuSelect = ""
        End If
    End Sub

    Private Sub btnAfegir_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnAfegir.Click
        Dim oFitxaUsuari = New FitxaUsuari
        ' Passes code 0 to the card and also drops the selection that modify and delete rely on.
        _codUsuSelect = 0
        oFitxaUsuari.Owner = Me
        oFitxaUsuari.Carregar(_codUsuSelect)
        ' The grid is refreshed only if it already shows rows, so a grid that was never searched
        ' stays empty.
        If grdUsuaris.Items.Count > 0 Then CarregarGrid()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnModificar.Click

        If Not _codUsuSelect = 0 Then
            Dim oFitxaUsuari = New FitxaUsuari
            oFitxaUsuari.Owner = Me
            oFitxaUsuari.Carregar(_codUsuSelect)
            CarregarGrid()
        Else
            MessageBox.Show("Ha de sel·leccionar un usuari", "Modificar Usuari", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        End If
    End Sub

    Private Sub btnBaixa_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnBaixa.Click
        Dim resposta As Integer
        Dim oIncidencies As Incidencies


        oIncidencies = New Incidencies

        If Not _codUsuSelect = 0 Then

            ' An empty column 6 (DBNull, or cleared by CanviarDataBaixa) means the user has not
            ' been removed yet.
            If _dadesfila(6).ToString = "" Then

                ' VB's And does not short-circuit, so both lookups run. Deletion is allowed only
                ' if the user appears neither as gestor nor as technician.
                If (Not oIncidencies.AssociadaIncidencia("codGestor", _codUsuSelect)) And (Not oIncidencies.AssociadaIncidencia("codTecnic", _codUsuSelect)) Then

                    resposta = MessageBox.Show("Està segur que desitja eliminar l'usuari " & _nomcognomsUsuSelect & "?", "Baixa Usuari", MessageBoxButton.YesNo, MessageBoxImage.Question)
                    If resposta = Windows.MessageBoxResult.Yes Then
                        ' If Esborrar fails, the grid reload is skipped and the exception message
                        ' is shown.
                        Try
                            'alerta
                            _usuaris.Esborrar(_codUsuSelect)
                            CarregarGrid()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Error a l'esborrar", MessageBoxButton.OK, MessageBoxImage.Error)
                        End Try
                    End If
                Else
                    MessageBox.Show("No es pot esborrar l'usuari perquè té associada alguna incidència", "Baixa Usuari", MessageBoxButton.OK, MessageBoxImage.Exclamation)
                End If

            Else
                MessageBox.Show("L'usuari ja està donat de baixa", "Baixa Usuari", MessageBoxButton.OK, MessageBoxImage.Exclamation)
            End If
        Else
            MessageBox.Show("Ha de sel·leccionar un usuari", "Baixa Usuari", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        End If

    End Sub
End Class
