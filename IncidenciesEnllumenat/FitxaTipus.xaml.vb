' Modal form for creating or editing a system-type record. Carregar stores the record code, either
' fills the controls from the shared _tipus object or clears them for a new entry, and then opens
' the window as a dialog. On save, the input is validated, copied back into _tipus, and persisted
' by Gravar. Users are resolved through Usuaris in both directions: by code or login to get the
' display value, and by login to get the code.
Imports System.Data
Imports System.Windows
Imports System.Windows.Controls
Imports Microsoft.Win32

''' <summary>
''' Lògica d'interacció per a FitxaTipus.xaml
''' </summary>
Partial Public Class FitxaTipus
    Private ReadOnly _tipus As New TipusSistema
    ''' <summary>
    ''' Set to True only while CarregaDades is filling the controls.
    ''' </summary>
    Private _carregant As Boolean
    Private _codTipus As Integer
    Private _era_baixa As Boolean
    Dim _dadescombo As DataRowView
    Private ReadOnly _usuari As New Usuaris
    Private _dtUsuari As DataTable
    Private _dadesfila As DataRowView

    ''' <summary>
    ''' A code of 0, the default, means a new record.
    ''' </summary>
    Public Sub Carregar(Optional codTipus As Integer = 0)
        _codTipus = codTipus
        CarregarFinestra()
        ShowDialog()
    End Sub

    Private Sub CarregarFinestra()
        If _codTipus <> 0 Then
            CarregaDades()
        Else
            BuidarDades()
        End If
    End Sub

    Private Sub BuidarDades()
        txtDetall.Text = ""
        txtUsuariBaixa.Text = ""
        txtUsuariAlta.Text = usuariAct.Login
        ' For a new record the combo has no list, and it is made editable so the user can type a
        ' new type name.
        cboTipus.ItemsSource = ""
        cboTipus.IsEditable = True
    End Sub

    Private Sub CarregaDades()
        _carregant = True

        With _tipus
            .Buscar(_codTipus)
            txtDetall.Text = .Detall
            dataAlta.SelectedDate = .Data_Alta
            If .Data_Baixa <> Nothing Then dataBaixa.SelectedDate = .Data_Baixa
            ' Only the stored type is added, so it becomes the sole and selected item.
            cboTipus.Items.Add(.Tipus)
            cboTipus.SelectedIndex = cboTipus.Items.Count - 1

            ' The creation user is stored as a code, and column 5 of the matching row is
            ' displayed.
            _dtUsuari = _usuari.ObtenirUsuaris("Usuaris.codUsuari=" & .Usuari_Alta)
            txtUsuariAlta.Text = _dtUsuari.Rows(0).Item(5)

            If .Usuari_Baixa <> "" Then
                ' The deactivation user is stored as a login, with apostrophes doubled for the SQL
                ' filter.
                _dtUsuari = _usuari.ObtenirUsuaris("Usuaris.login='" & .Usuari_Baixa.Replace("'", "''") & "'")
                txtUsuariBaixa.Text = _dtUsuari.Rows(0).Item(5)
            Else
                txtUsuariBaixa.Text = ""
            End If
        End With

        ' _era_baixa is True when the date picker holds no deactivation date.
        If IsNothing(dataBaixa.SelectedDate) Then
            _era_baixa = True
        ElseIf CDate(dataBaixa.SelectedDate) = Nothing Then
            _era_baixa = True
        Else
            _era_baixa = False
        End If

        _carregant = False
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As RoutedEventArgs) Handles btnGuardar.Click
        If ComprovarDades() Then
            With _tipus
                .codTipus = _codTipus
                .Detall = txtDetall.Text.Trim
                .Data_Alta = Me.dataAlta.SelectedDate
                ' An empty date picker is saved as the default Date value rather than as Nothing.
                .Data_Baixa = IIf(IsNothing(Me.dataBaixa.SelectedDate), CDate(Nothing), Me.dataBaixa.SelectedDate)
                .Usuari_Baixa = Me.txtUsuariBaixa.Text.Trim

                .Tipus = Me.cboTipus.Text

                ' The creation login shown in the form is resolved back to a user code, which is
                ' column 0 of the first matching row.
                _dtUsuari = _usuari.ObtenirUsuaris("Usuaris.login='" & txtUsuariAlta.Text.Trim.Replace("'", "''") & "' ")
                .Usuari_Alta = _dtUsuari.Rows(0).Item(0)
                Try
                    .Gravar()
                    ' The window stays open when Gravar throws, so the input is kept.
                    Me.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error al guardar", MessageBoxButton.OK, MessageBoxImage.Error)
                End Try
            End With
        End If
    End Sub

    ''' <summary>
    ''' Each check throws on failure, so only the first problem is reported, and the function
    ''' returns False.
    ''' </summary>
    Private Function ComprovarDades() As Boolean
        Try
            ComprovarCombo(Me.cboTipus.Text, "el tipus de sistema")
            Comprovar(Me.txtDetall, "el detall")
            ComprovarTipusExistent()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Tipus", MessageBoxButton.OK, MessageBoxImage.Information)
            Return False
        End Try
        Return True
    End Function

    Private Sub Comprovar(ByRef oControl As TextBox, sNomDada As String)
        If oControl.Text = "" Then
            oControl.Focus()
            Throw New Exception("Ha d'introduir " & sNomDada & ".")
        End If
    End Sub

    Private Sub ComprovarCombo(ByRef sValor As String, sNomDada As String)
        If sValor = ("") Then
            Throw New Exception("Ha d'introduir " & sNomDada & ".")
        End If
    End Sub

    Private Sub ComprovarTipusExistent()
        ' The name is wrapped in quotes with apostrophes doubled before the duplicate check.
        If _tipus.DadaExistent("tipus", "'" & Me.cboTipus.Text.Replace("'", "''") & "'") Then
            cboTipus.Focus()
            Throw New Exception("Ja existeix un tipus de sistema a la base de dades amb aquest nom.")
        End If
    End Sub

    Private Sub btnSortir_Click(sender As Object, e As RoutedEventArgs) Handles btnSortir.Click
        Me.Close()
    End Sub
End Class
