' Lets a user search incidents by opening date, cancel date, office worker, technician and status,
' list them in a grid, open a record to add or edit one, and cancel a pending one. On load the two
' user combos are filled. Buscar turns the controls into SQL condition fragments held in the
' _filtre fields, passes them to Incidencies.ObtenirIncidencies, binds the returned table and then
' clears the controls. Selecting a row stores its code in _codIncSelect and the row in _dadesfila,
' which Modificar and Cancel·lar read. Those actions, and Afegir, refresh the grid by rebuilding
' the filters from whatever the controls hold at that moment.
Imports System.Windows
Imports System.Windows.Controls

''' <summary>
''' Lògica d'interacció per a GestioIncidencies.xaml
''' </summary>
Partial Public Class GestioIncidencies
    Inherits Window


    ''' <summary>
    ''' Data-access object created once with the window and shared by every search and by the status
    ''' change.
    ''' </summary>
    Private ReadOnly _incidencia As New Incidencies
    Private _dtIncidencia As DataTable
    ''' <summary>
    ''' Condition fragments rebuilt on each search. CarregarComboUsuaris briefly uses the gestor and
    ''' tècnic fields for its user queries, and CarregarFiltre resets them before a search.
    ''' </summary>
    Private _filtre, _filtreGestor, _filtreTecnic, _filtreEstat As String
    ''' <summary>
    ''' Code of the selected incident, taken from column 0 of the row. 0 means no row is selected,
    ''' and it is also the value Afegir passes to open an empty record.
    ''' </summary>
    Private _codIncSelect As Integer

    'Dades fila grid
    Dim _dadesfila, _dadescomboUsuaris As DataRowView


    Private Sub CarregarPantalla(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Loaded
        InitializeComponent()

        CarregarComboUsuaris()

    End Sub

    Private Sub btnSortir_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles btnSortir.Click
        Me.Close()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles btnBuscar.Click
        ' Filters are cleared only after the grid is loaded, because CarregarGrid reads them from
        ' the controls. Later refreshes from the other buttons use whatever the controls hold
        ' then, which is empty unless the user has set them again.
        CarregarGrid()
        NetejarFiltres()
    End Sub

    Private Sub CarregarGrid()
        CarregarFiltre()
        _dtIncidencia = _incidencia.ObtenirIncidencies(_filtre, _filtreGestor, _filtreTecnic)
        grdIncidencies.ItemsSource = _dtIncidencia.DefaultView

    End Sub

    Private Sub NetejarFiltres()
        cboTecnic.ClearValue(ComboBox.SelectedItemProperty)
        cboOficinista.ClearValue(ComboBox.SelectedItemProperty)
        dataCancel.ClearValue(DatePicker.SelectedDateProperty)
        dataObertura.ClearValue(DatePicker.SelectedDateProperty)
        chkCancel.IsChecked = False
        chkPendent.IsChecked = False
        chkTancada.IsChecked = False
    End Sub

    ''' <summary>
    ''' Each date is written inside quotes as eight digits, year then month then day. A selected
    ''' date equal to Date's default value (Nothing) is skipped as if no date were chosen. Gestor
    ''' and tècnic go into separate fragments, each using column 0 of the selected combo row.
    ''' </summary>
    Private Sub CarregarFiltre()

        _filtre = ""
        _filtreGestor = ""
        _filtreTecnic = ""

        If (Not IsNothing(dataObertura.SelectedDate)) Then
            If (Date.Compare(dataObertura.SelectedDate, Nothing) <> 0) Then

                If _filtre = "" Then
                    _filtre = " i.data_obertura ='" & Format(dataObertura.SelectedDate, "yyyyMMdd") & "' "
                Else
                    _filtre = _filtre & " and s.data_obertura = '" & Format(dataObertura.SelectedDate, "yyyyMMdd") & "' "
                End If
            End If
        End If

        If (Not IsNothing(dataCancel.SelectedDate)) Then
            If (Date.Compare(dataCancel.SelectedDate, Nothing) <> 0) Then

                If _filtre = "" Then
                    _filtre = " i.data_cancel = '" & Format(dataCancel.SelectedDate, "yyyyMMdd") & "' "
                Else
                    _filtre = _filtre & " and i.data_cancel = '" & Format(dataCancel.SelectedDate, "yyyyMMdd") & "' "
                End If
            End If

        End If

        If (Not IsNothing(cboOficinista.SelectedItem)) Then
            _dadescomboUsuaris = cboOficinista.SelectedItem
            _filtreGestor = " i.codGestor ='" & _dadescomboUsuaris(0) & "' "

        End If

        If (Not IsNothing(cboTecnic.SelectedItem)) Then
            _dadescomboUsuaris = cboTecnic.SelectedItem
            _filtreTecnic = " i.codTecnic ='" & _dadescomboUsuaris(0) & "' "

        End If

        _filtreEstat = ""

        ' Checked boxes are joined with "or" in the fixed order Pendent, Cancel·lada, Tancada.
        ' With none checked, _filtreEstat stays empty and no status condition is added.
        If chkPendent.IsChecked Then
            AfegirEstatFiltre("PENDENT")
        End If
        If chkCancel.IsChecked Then
            AfegirEstatFiltre("CANCEL·LADA")
        End If
        If chkTancada.IsChecked Then
            AfegirEstatFiltre("TANCADA")
        End If

        ' Status conditions are wrapped in parentheses so the ORs stay apart from the date
        ' conditions. With an opening date, Pendent and Tancada give " i.data_obertura='…' and
        ' (i.estat='PENDENT' or i.estat='TANCADA')". Without a date, they stand alone here, and
        ' ObtenirIncidencies wraps the whole filter in parentheses.
        If _filtre <> "" Then
            If _filtreEstat <> "" Then
                _filtre = _filtre & " and (" & _filtreEstat & ")"
            End If
        Else
            _filtre = _filtreEstat
        End If

    End Sub

    ''' <summary>
    ''' Appends one status comparison to _filtreEstat, joined with "or". Pendent then Tancada gives
    ''' "i.estat='PENDENT' or i.estat='TANCADA'".
    ''' </summary>
    Private Sub AfegirEstatFiltre(ByVal sEstat As String)
        If _filtreEstat = "" Then
            _filtreEstat = "i.estat='" & sEstat & "'"
        Else
            _filtreEstat = _filtreEstat & " or i.estat='" & sEstat & "'"
        End If
    End Sub

    Private Sub CarregarComboUsuaris()
        Dim oUsuari = New Usuaris()

        ' The profile conditions choose which users each combo lists. Each combo shows login and
        ' gives codUsuari as its selected value.
        _filtreGestor = "up.codPerfil=" & ID_OFI & " "
        _filtreTecnic = "up.codPerfil=" & ID_TEC & " "

        cboOficinista.ItemsSource = oUsuari.ObtenirUsuariCbo(_filtreGestor).DefaultView
        cboOficinista.DisplayMemberPath = "login"
        cboOficinista.SelectedValuePath = "codUsuari"

        cboTecnic.ItemsSource = oUsuari.ObtenirUsuariCbo(_filtreTecnic).DefaultView
        cboTecnic.DisplayMemberPath = "login"
        cboTecnic.SelectedValuePath = "codUsuari"
    End Sub


    ''' <summary>
    ''' Only the first selected row counts. An empty selection resets the code to 0.
    ''' </summary>
    Private Sub grdIncidencies_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grdIncidencies.SelectionChanged
        _dadesfila = Nothing
        If grdIncidencies.SelectedItems.Count <> 0 Then
            _dadesfila = grdIncidencies.SelectedItems(0)
        End If
        If Not IsNothing(_dadesfila) Then
            _codIncSelect = CInt(_dadesfila(0))
        Else
            _codIncSelect = 0
        End If

    End Sub

    Private Sub btnAfegir_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles btnAfegir.Click
        Dim ofitxa As New FitxaIncidencia
        _codIncSelect = 0
        ofitxa.Owner = Me
        Call ofitxa.Carregar(_codIncSelect)
        ' The new incident is loaded into the grid only if the grid already shows rows, so before
        ' the first search the grid stays empty.
        If grdIncidencies.Items.Count > 0 Then
            CarregarGrid()
        End If

    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles btnModificar.Click

        If _codIncSelect <> 0 Then

            Dim ofitxa = New FitxaIncidencia

            ofitxa.Owner = Me
            ofitxa.Carregar(_codIncSelect)
            ' Refreshes once the record window's Carregar returns, whether or not anything
            ' changed.
            CarregarGrid()

        Else
            MessageBox.Show("Ha de sel·leccionar una incidència", "Modificar Incidència", MessageBoxButton.OK, MessageBoxImage.Exclamation)

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles btnCancel.Click
        If _codIncSelect <> 0 Then
            ' Only PENDENT incidents can be cancelled. TANCADA gets an error, and any other status
            ' is treated as already cancelled.
            If _dadesfila(6) = "PENDENT" Then
                Dim msg As Integer
                msg = MessageBox.Show("¿Està segur que desitja cancel·lar la incidència ?", "Cancel·lar Incidència", MessageBoxButton.YesNo, MessageBoxImage.Question)
                If msg = MessageBoxResult.Yes Then
                    ' If the status change throws, the error is shown and the grid is still
                    ' reloaded.
                    Try
                        _incidencia.CanviarEstat(_codIncSelect, "CANCEL·LADA")
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error al cancel·lar", MessageBoxButton.OK, MessageBoxImage.Error)
                    End Try

                    CarregarGrid()
                End If
            ElseIf _dadesfila(6) = "TANCADA" Then
                MessageBox.Show("No es pot cancel·lar una incidència resolta", "Error al cancel·lar", MessageBoxButton.OK, MessageBoxImage.Error)
            Else
                MessageBox.Show("La incidència ja està cancel·lada", "Cancel·lar Incidència", MessageBoxButton.OK, MessageBoxImage.Exclamation)
            End If

        Else
            MessageBox.Show("Ha de sel·leccionar alguna incidència", "Cancel·lar Incidència", MessageBoxButton.OK, MessageBoxImage.Exclamation)

        End If
    End Sub
End Class
