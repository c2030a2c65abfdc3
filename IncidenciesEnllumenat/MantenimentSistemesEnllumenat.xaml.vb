' A window for searching lighting systems and adding, modifying or deleting them. The date pickers
' and the two combos are turned into SQL condition text. CarregarGrid passes that text to
' SistemesEnllumenat.ObtenirSistema and binds the returned table to the grid. Selecting a grid row
' stores its code and name, which the modify and delete buttons depend on. Modifying, deleting,
' and adding when the grid already has rows reload the grid with the last search's filters.
Imports System
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Resources
Partial Public Class MantenimentSistemesEnllumenat

    Private ReadOnly _sistema As New SistemesEnllumenat
    ''' <summary>
    ''' Rebuilt from the controls by CarregarFiltre on each search, then reused on every later
    ''' reload until the next search.
    ''' </summary>
    Private _dtSistema As DataTable
    ''' <summary>
    ''' _filtre joins conditions on s columns with " and "; _filtreTipus holds only the t.tipus
    ''' condition and is passed separately.
    ''' </summary>
    Private _filtre, _filtreTipus As String
    ''' <summary>
    ''' Zero means no system is selected; the modify and delete buttons check for it.
    ''' </summary>
    Private _codSistSelect As Int32
    Private _nomSistSelect As String
    ''' <summary>
    ''' _dadesfila is the selected grid row; the delete button reads its column 4.
    ''' </summary>
    Private _dadesfila, _dadescomboSistema, _dadescomboTipus As DataRowView


#Region "Carregar Pantalla"

    Private Sub CarregarPantalla(sender As Object, e As EventArgs) Handles MyBase.Loaded
        ' Users with the Oficinista profile can only search; all three editing buttons are
        ' disabled for them.
        If usuariAct.TePerfil("Oficinista") Then
            btnAfegir.IsEnabled = False
            btnModificar.IsEnabled = False
            btnEsborrar.IsEnabled = False
        End If
        InitializeComponent()

        CarregarComboTipus()
        CarregarComboSistema()

    End Sub

#End Region

#Region "Botons"

    Private Sub btnSortir_Click(sender As Object, e As RoutedEventArgs) Handles btnSortir.Click
        Me.Close()
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As RoutedEventArgs) Handles btnBuscar.Click
        CarregarFiltre()
        CarregarGrid()
        ' Filters are cleared after the grid loads. A second search with nothing reselected lists
        ' every system; reloads after a change keep the searched filter.
        NetejarFiltres()


    End Sub

#End Region

#Region "Carregar Dades"

    Private Sub CarregarGrid()
        ' Before the first search both filters are Nothing; afterwards they hold the text from the
        ' last CarregarFiltre call.
        _dtSistema = _sistema.ObtenirSistema(_filtre, _filtreTipus)
        ' Columns 4 and 5 of the returned table are passed to CanviarDataBaixa before the view is
        ' bound.
        CanviarDataBaixa(_dtSistema, 4, 5)
        grdSistemes.ItemsSource = _dtSistema.DefaultView
    End Sub


    Private Sub NetejarFiltres()
        ' ClearValue drops the selected values, so the next CarregarFiltre call finds nothing
        ' selected and builds empty filters.
        cboTipus.ClearValue(ComboBox.SelectedItemProperty)
        cboSistema.ClearValue(ComboBox.SelectedItemProperty)
        dataAlta.ClearValue(DatePicker.SelectedDateProperty)
        dataBaixa.ClearValue(DatePicker.SelectedDateProperty)
    End Sub

    Private Sub CarregarFiltre()
        ' Reset first so conditions from an earlier search never pile up.
        _filtre = ""
        _filtreTipus = ""

        If Not IsNothing(dataAlta.SelectedDate) Then
            If dataAlta.SelectedDate() <> CDate("00:00:00") Then
                If _filtre = "" Then

                    ' Dates are written as eight yyyyMMdd digits in quotes and compared for
                    ' equality, so only that exact day matches.
                    _filtre = " s.data_alta ='" & Format(dataAlta.SelectedDate, "yyyyMMdd") & "' "
                Else
                    _filtre &= " and s.data_alta = '" & Format(dataAlta.SelectedDate, "yyyyMMdd") & "' "
                End If
            End If
        End If
        If Not IsNothing(dataBaixa.SelectedDate) Then
            If dataBaixa.SelectedDate() <> CDate("00:00:00") Then
                If _filtre = "" Then
                    _filtre = " s.data_baixa = '" & Format(dataBaixa.SelectedDate, "yyyyMMdd") & "' "
                Else
                    _filtre &= " and s.data_baixa = '" & Format(dataBaixa.SelectedDate, "yyyyMMdd") & "' "
                End If

            End If
        End If

        If Not IsNothing(cboTipus.SelectedItem) Then
            _dadescomboTipus = cboTipus.SelectedItem
            ' The combo row's second column (the type name) is compared, not its code; single
            ' quotes are doubled, so a'b becomes 'a''b'.
            _filtreTipus = " t.tipus ='" & Replace(_dadescomboTipus.Item(1).ToString(), "'", "''") & "' "
        End If
        If Not IsNothing(cboSistema.SelectedItem) Then
            _dadescomboSistema = cboSistema.SelectedItem
            If _filtre = "" Then
                ' Like the type filter, this matches the system by its name column rather than
                ' codSistema.
                _filtre = " s.sistema ='" & Replace(_dadescomboSistema.Item(1).ToString(), "'", "''") & "' "
            Else
                _filtre &= " and s.sistema = '" & Replace(_dadescomboSistema.Item(1).ToString(), "'", "''") & "' "
            End If
        End If

    End Sub

    Private Sub CarregarComboTipus()
        Dim oSistema As New SistemesEnllumenat
        cboTipus.ItemsSource = oSistema.ObtenirTipusCbo.DefaultView
        cboTipus.DisplayMemberPath = "tipus"
        cboTipus.SelectedValuePath = "codTipus"
    End Sub

    Private Sub CarregarComboSistema()
        Dim oSistema As New SistemesEnllumenat
        cboSistema.ItemsSource = oSistema.ObtenirSistemaCbo("").DefaultView
        cboSistema.DisplayMemberPath = "sistema"
        cboSistema.SelectedValuePath = "codSistema"
    End Sub

#End Region

#Region "Grid"

    Private Sub grdSistemes_SelectionChanged(sender As Object, e As EventArgs) Handles grdSistemes.SelectionChanged
        ' Cleared first so that an empty selection leaves code 0 and an empty name.
        _dadesfila = Nothing
        If Not grdSistemes.SelectedItems.Count = 0 Then
            _dadesfila = CType(grdSistemes.SelectedItems(0), DataRowView)
        End If
        If Not IsNothing(_dadesfila) Then
            ' Grid column 0 is taken as the system code and column 1 as its name.
            _codSistSelect = CInt(_dadesfila.Item(0))
            _nomSistSelect = _dadesfila.Item(1)
        Else
            _codSistSelect = 0
            _nomSistSelect = ""
        End If
    End Sub
#End Region

#Region "Botons de modificar dades"

    Private Sub btnAfegir_Click(sender As Object, e As RoutedEventArgs) Handles btnAfegir.Click
        Dim fitxa As New FitxaSistema
        ' Zero, the same value that elsewhere means "nothing selected", is passed as the code.
        _codSistSelect = 0
        fitxa.Owner = Me
        fitxa.Carregar(_codSistSelect)
        ' The grid is reloaded only if it already shows rows, so it stays empty if no search has
        ' been run.
        If grdSistemes.Items.Count > 0 Then
            CarregarGrid()
        End If
    End Sub

    Private Sub btnModificar_Click(sender As Object, e As RoutedEventArgs) Handles btnModificar.Click
        If _codSistSelect <> 0 Then
            Dim fitxa As New FitxaSistema
            fitxa.Owner = Me
            fitxa.Carregar(_codSistSelect)
            CarregarGrid()
        Else
            MessageBox.Show("Ha de sel·leccionar un sistema", "Modificar Sistema", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        End If
    End Sub

    Private Sub btnEsborrar_Click(sender As Object, e As RoutedEventArgs) Handles btnEsborrar.Click
        Dim inci As New Incidencies
        If _codSistSelect <> 0 Then
            ' A row is deletable only while its column 4 is empty; otherwise the system is
            ' reported as already retired.
            If _dadesfila(4).ToString = "" Then
                ' The system must also have no incidents linked through codSistema before the
                ' confirmation is shown.
                If inci.AssociadaIncidencia("codSistema", _codSistSelect) = False Then
                    Dim resultat As Integer = MessageBox.Show("¿Està segur que desitja eliminar el Sistema " & _nomSistSelect & "?", "Baixa Sistema", MessageBoxButton.YesNo, MessageBoxImage.Question)
                    If resultat = MessageBoxResult.Yes Then
                        Try
                            _sistema.Esborrar(_codSistSelect)
                            ' If Esborrar throws, the reload is skipped and the grid keeps the old
                            ' rows while the error text is shown.
                            CarregarGrid()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Error a l'esborrar", MessageBoxButton.OK, MessageBoxImage.Error)
                        End Try
                    End If
                Else
                    MessageBox.Show("No es pot esborrar el sistema perquè està associat a alguna incidència oberta.", "Baixa Sistema", MessageBoxButton.OK, MessageBoxImage.Exclamation)
                End If
            Else
                MessageBox.Show("El sistema ja està donat de baixa", "Baixa Sistema", MessageBoxButton.OK, MessageBoxImage.Exclamation)
            End If
        Else
            MessageBox.Show("Ha de sel·leccionar algun sistema", "Baixa Sistema", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        End If
    End Sub

#End Region

End Class
