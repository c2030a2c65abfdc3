' A WPF window for maintaining system types. On load it fills the type combo box and, for users
' with the "Oficinista" profile, disables the add, modify and delete buttons. A search builds a
' SQL condition fragment from the two date pickers and the combo selection, loads the grid through
' TipusSistema, then clears the inputs. Selecting a grid row stores its code and name, which
' modify and delete depend on. After an edit or deletion the grid is reloaded with the last stored
' filter.
Imports System.Windows
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Data.SqlClient

Public Class MantenimentTipus
    ''' <summary>
    ''' Shared data-access object used for grid loads and deletions; the combo box loads through its
    ''' own separate instance.
    ''' </summary>
    Private ReadOnly _tipus As TipusSistema
    Private _dtTipus As DataTable
    ''' <summary>
    ''' Kept between calls so later reloads reuse the last search; it is empty when no filter input
    ''' was set.
    ''' </summary>
    Private _filtre As String
    ''' <summary>
    ''' Zero means no row is selected, and the modify and delete handlers test for exactly that
    ''' value.
    ''' </summary>
    Private _codTipusSelect As Integer
    Private _tipusdesistema As String
    Private _dadesfila As DataRowView
    Private _dadescombo As DataRowView

    Public Sub New()
        _tipus = New TipusSistema()
        InitializeComponent()
    End Sub

    Private Sub CarregarPantalla(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Loaded

        ' Users with this profile can still search and close the window.
        If usuariAct.TePerfil("Oficinista") = True Then
            btnAfegir.IsEnabled = False
            btnModificar.IsEnabled = False
            btnEsborrar.IsEnabled = False
        End If

        InitializeComponent()

        CarregarComboTipus()

    End Sub

    Private Sub btnSortir_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnSortir.Click
        Close()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnBuscar.Click
        CarregarFiltre()
        CarregarGrid()

        ' Filters are cleared after the search; later reloads from Modificar, Afegir or Esborrar
        ' keep the searched filter.
        NetejarFiltres()
    End Sub

    Private Sub CarregarGrid()
        _dtTipus = _tipus.ObtenirTipus(_filtre)
        ' Runs on the table before it is bound, so the grid shows the adjusted rows.
        ModulGeneral.CanviarDataBaixa(_dtTipus, 4,5)

        grdTipus.ItemsSource = _dtTipus.DefaultView


    End Sub

    Private Sub NetejarFiltres()
        cboTipus.ClearValue(System.Windows.Controls.Primitives.Selector.SelectedItemProperty)
        dataAlta.ClearValue(System.Windows.Controls.DatePicker.SelectedDateProperty)
        dataBaixa.ClearValue(System.Windows.Controls.DatePicker.SelectedDateProperty)
    End Sub

    Private Sub CarregarFiltre()

        ' Each condition is prefixed with " and " only when the fragment already has text. For
        ' example, a baixa date plus a type gives "TipusSistema.data_baixa = '<yyyyMMdd>' and
        ' tipus = '<name>'".
        _filtre = ""

        If Not IsNothing(dataAlta.SelectedDate) Then
            ' A date equal to DateTime.MinValue is skipped as if no date had been picked.
            If CDate(dataAlta.SelectedDate) <> DateTime.MinValue Then
                If (_filtre = "") Then
                    _filtre = " TipusSistema.data_alta ='" & Format(dataAlta.SelectedDate, "yyyyMMdd") & "' "
                Else
                    _filtre = _filtre & " and TipusSistema.data_alta = '" & Format(dataAlta.SelectedDate, "yyyyMMdd") & "' "
                End If
            End If
        End If

        If Not IsNothing(dataBaixa.SelectedDate) Then
            If CDate(dataBaixa.SelectedDate) <> DateTime.MinValue Then
                If (_filtre = "") Then
                    _filtre = " TipusSistema.data_baixa = '" & Format(dataBaixa.SelectedDate, "yyyyMMdd") & "' "
                Else
                    _filtre = _filtre & " and TipusSistema.data_baixa = '" & Format(dataBaixa.SelectedDate, "yyyyMMdd") & "' "
                End If
            End If
        End If


        ' The selected item is a row of the combo's table, and column 1 holds the type name.
        ' Single quotes are doubled so that names containing apostrophes stay inside the SQL
        ' string literal.
        If Not IsNothing(cboTipus.SelectedItem) Then
            _dadescombo = cboTipus.SelectedItem
            If (_filtre = "") Then
                _filtre = " tipus ='" & Replace(_dadescombo(1).ToString(), "'", "''") & "' "
            Else
                _filtre = _filtre & " and tipus = '" & Replace(_dadescombo(1).ToString(), "'", "''") & "' "
            End If
        End If

    End Sub

    Private Sub CarregarComboTipus()
        Dim tipus = New TipusSistema
        cboTipus.ItemsSource = tipus.ObtenirTipusCbo("").DefaultView
        ' Both paths must match column names in the table returned by ObtenirTipusCbo.
        cboTipus.DisplayMemberPath = "tipus"
        cboTipus.SelectedValuePath = "codTipus"
    End Sub

    Private Sub grdTipus_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTipus.SelectionChanged
        _dadesfila = Nothing
        If (grdTipus.SelectedItems.Count <> 0) Then
            ' Only the first selected row is used, even when several rows are selected.
            _dadesfila = DirectCast(grdTipus.SelectedItems(0), DataRowView)
        End If
        If (Not IsNothing(_dadesfila)) Then
            ' Column 0 holds the code and column 1 the name; both are implicitly converted to the
            ' field types.
            _codTipusSelect = _dadesfila(0)
            _tipusdesistema = _dadesfila(1)
        Else
            _codTipusSelect = 0
            _tipusdesistema = ""

        End If
    End Sub

    Private Sub btnAfegir_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnAfegir.Click
        Dim fitxaafegirtipus = New FitxaTipus
        ' Carregar receives 0, the same value the rest of the window uses to mean no selection.
        _codTipusSelect = 0
        fitxaafegirtipus.Owner = Me
        fitxaafegirtipus.Carregar(_codTipusSelect)

        ' The grid is reloaded only when it already shows rows, so an unsearched, empty grid stays
        ' empty.
        If grdTipus.Items.Count > 0 Then
            CarregarGrid()
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnModificar.Click
        If (_codTipusSelect <> 0) Then
            Dim fitxaModificar = New FitxaTipus
            fitxaModificar.Owner = Me
            fitxaModificar.Carregar(_codTipusSelect)

            ' The reload reuses the stored _filtre, so the grid keeps the rows of the last search.
            CarregarGrid()
        Else
            MessageBox.Show("Ha de sel·leccionar un Tipus de sistema", "Modificar Tipus Sistema", MessageBoxButton.OK, MessageBoxImage.Warning)
        End If
    End Sub

    Private Sub btnEsborrar_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles btnEsborrar.Click
        Dim result As Integer
        If (_codTipusSelect <> 0) Then
            ' A non-empty column 4 means the type already has a deregistration date, so it is only
            ' deregistered when that cell is empty. _dadesfila is always set whenever
            ' _codTipusSelect is non-zero.
            If (_dadesfila.Item(4).ToString() = "") Then
                result = MessageBox.Show("¿Està segur que desitja eliminar el Tipus de sistema " & _tipusdesistema & "?", "Baixa Tipus Sistema", MessageBoxButton.YesNo, MessageBoxImage.Question)
                If result = MessageBoxResult.Yes Then
                    Try
                        ' If this throws, the error is shown and the grid is not reloaded.
                        _tipus.Esborrar(_codTipusSelect)
                        CarregarGrid()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error a l'esborrar", MessageBoxButton.OK, MessageBoxImage.Error)
                    End Try
                End If
            Else
                MessageBox.Show("El tipus de sistema ja està donat de baixa", "Baixa Tipus Sistema", MessageBoxButton.OK, MessageBoxImage.Warning)
            End If
        Else
            MessageBox.Show("Ha de sel·leccionar algun tipus de sistema", "Baixa Tipus Sistema", MessageBoxButton.OK, MessageBoxImage.Warning)
        End If


    End Sub
End Class
