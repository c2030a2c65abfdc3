Imports System.Windows
Imports System.Windows.Controls

''' <summary>
''' Lógica de interacción para FitxaSistema.xaml
''' </summary>
Partial Public Class FitxaSistema

    ' Nom Finestra: FitxaSistema
    ' Data Creació: 12-may-2013
    '
    ' Paràmetres de la finestra:
    '               - si `codSistema` és > 0, se sap que ha de carregar la info d'un sistema usuari existent 
    '                 si és = 0 s'ha de preparar per a inserir un sistema nou

    ' Aquests objectes es referencien en múltiples branques. Per tant, els declarem fora dels condicionals.
    Private ReadOnly _tipus As TipusSistema = New TipusSistema
    Private ReadOnly _sistema As SistemesEnllumenat = New SistemesEnllumenat
    Private _carregant As Boolean
    Private _codSistema As Integer
    Private _era_baixa As Boolean
    Private ReadOnly _usuari As Usuaris = New Usuaris

    Private _dtUsuari As DataTable
    Private _dtTipus As DataTable

    Private _dadesfila As DataRowView
    ''' <summary>
    ''' Carrega el formulari
    ''' </summary>
    ''' <param name="codSistema"></param>
    ''' <remarks></remarks>
    Public Sub Carregar(Optional codSistema As Integer = 0)
        ' Must be set before CarregarFinestra, which picks edit when it is non-zero and insert
        ' when it is 0. ShowDialog blocks until the window closes.
        _codSistema = codSistema

        CarregarFinestra()
        Me.ShowDialog()

    End Sub
    ''' <summary>
    ''' Peparar la finestra de traball per a carrerga de dades segons l'acció a realitzar: nou/modificació
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CarregarFinestra()

        If _codSistema <> 0 Then
            ' Modificació de sistema
            CarregaDades()
        Else
            ' Inserció de sistema
            BuidarDades()
        End If
    End Sub
    ''' <summary>
    ''' Prepara els controls de la finestra per a la introducció de nous sistemes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BuidarDades()
        txtUsuariBaixa.Text = ""

        txtUsuariAlta.Text = ModulGeneral.usuariAct.Login

        cboSistema.IsEditable = True
        ' .Date drops the time part.
        dataAlta.SelectedDate = DateTime.Now.Date

        CarregarComboTipus()
    End Sub
    ''' <summary>
    ''' Carrega els camps per a modificació d'un sistema 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CarregaDades()
        ' _carregant is True only while the controls are being filled.
        _carregant = True

        With _sistema
            ' Carregam les dades del sistema
            ' Sistema (text), Data_Alta (datepicker), Usuari_Baixa (text), Data_Baixa (datepicker), Tipus (dataview)

            .Buscar(_codSistema)

            ' In edit mode the stored name is the only item and is selected. IsEditable is set
            ' only for new records.
            cboSistema.Items.Add(.Sistema)
            cboSistema.SelectedIndex = cboSistema.Items.Count - 1

            CarregarComboTipus()
            ' The item source is filled first so that setting Text can match an entry.
            _dtTipus = _tipus.ObtenirTipus("codTipus=" & .codTipus)
            cboTipus.Text = _dtTipus.Rows(0).Item(1)

            dataAlta.SelectedDate = .Data_Alta

            ' The zero Date value (#12:00:00 AM#) stands for "no retirement date", so the picker
            ' is left empty in that case. Saving writes the same value back when the picker is
            ' empty.
            If .Data_Baixa <> #12:00:00 AM# Then
                dataBaixa.SelectedDate = .Data_Baixa
            End If

            _dtUsuari = _usuari.ObtenirUsuaris("Usuaris.codUsuari=" & .Usuari_Alta)
            txtUsuariAlta.Text = _dtUsuari.Rows(0).Item(5)

            txtUsuariBaixa.Text = .Usuari_Baixa

            ' _era_baixa ends True when the picker has no date or holds the zero Date, and False
            ' when a real retirement date is shown.
            If IsNothing(dataBaixa.SelectedDate) Then
                _era_baixa = True
            Else
                If CDate(dataBaixa.SelectedDate) = #12:00:00 AM# Then
                    _era_baixa = True
                Else
                    _era_baixa = False
                End If
            End If

        End With

        _carregant = False

    End Sub
    ''' <summary>
    ''' Carregar el combo dels sistemes enllumenat amb els diferents tipus (fanoll, columna, etc.)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CarregarComboTipus()
        Dim tip_sis As TipusSistema = New TipusSistema

        ' Only types with no usuari_baixa are offered.
        cboTipus.ItemsSource = tip_sis.ObtenirTipusCbo("usuari_baixa is null or usuari_baixa=''").DefaultView
        cboTipus.DisplayMemberPath = "tipus"
        cboTipus.SelectedValuePath = "codTipus"
    End Sub
    Private Sub btnGuardar_Click(sender As Object, e As RoutedEventArgs) Handles btnGuardar.Click
        If ComprovarDades() Then

            With _sistema
                .codSistema = _codSistema

                .Sistema = cboSistema.Text
                .Data_Alta = dataAlta.SelectedDate
                .Data_Baixa = IIf(IsNothing(dataBaixa.SelectedDate), #12:00:00 AM#, dataBaixa.SelectedDate)
                .Usuari_Baixa = txtUsuariBaixa.Text.Trim

                ' Quotes are doubled so a login containing ' stays inside the SQL literal, e.g.
                ' l'arbre becomes l''arbre.
                _dtUsuari = _usuari.ObtenirUsuaris("Usuaris.login='" & Replace(txtUsuariAlta.Text.Trim, "'", "''") & "' ")
                ' The login shown is turned back into a user id; if no row matches, Rows(0)
                ' throws.
                .Usuari_Alta = _dtUsuari.Rows(0).Item(0)

                ' The type is looked up by its displayed text, not by SelectedValue.
                _dtTipus = _tipus.ObtenirTipus("TipusSistema.tipus='" & Replace(cboTipus.Text, "'", "''") & "' ")
                .codTipus = _dtTipus.Rows(0).Item(0)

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
    ''' Checks run in order: required fields, duplicate name, open incidents. The first failure
    ''' throws, its message is shown and False is returned, so nothing is saved and the window stays
    ''' open.
    ''' </summary>
    Private Function ComprovarDades() As Boolean
        Try

            ComprovarCombo(cboSistema.Text, "el nom del sistema")
            ComprovarCombo(cboTipus.Text, "el tipus de sistema")

            ComprovarSistemaExistent()

            ' Comprovacions realitzades en cas de modificació
            CanviSistemaOK()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sistema", MessageBoxButton.OK, MessageBoxImage.Information)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Comprova que es pugui modificar el sistema
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CanviSistemaOK() As Boolean
        'Variables per a comprovar la possibilitat de modificació del sistema
        Dim incidencia As Incidencies = New Incidencies

        If incidencia.AssociadaIncidencia("codSistema", _codSistema) Then
            ' Throws rather than returning False, so ComprovarDades shows this text as the reason.
            Throw New Exception("No es pot modificar el sistema perquè està associat a alguna incidència oberta.")
        End If

        Return True
    End Function
    Private Sub Comprovar(ByRef oControl As TextBox, sNomDada As String)
        If oControl.Text = "" Then
            oControl.Focus()
            Throw New Exception("Ha d'introduir " & sNomDada & ".")
        End If
    End Sub
    ''' <summary>
    ''' Comprova que un valor d'un combo està informat
    ''' </summary>
    ''' <param name="sValor"></param>
    ''' <param name="sNomDada"></param>
    ''' <remarks></remarks>
    Private Sub ComprovarCombo(ByRef sValor As String, sNomDada As String)
        If (sValor = "") Then
            Throw New Exception("Ha d'introduir " & sNomDada & ".")
        End If
    End Sub
    Private Sub ComprovarSistemaExistent()
        If _sistema.DadaExistent("sistema", "'" & Replace(cboSistema.Text, "'", "''") & "'") Then
            Throw New Exception("Ja existeix un sistema a la base de dades amb aquest nom.")
        End If
    End Sub

    Private Sub btnSortir_Click(sender As Object, e As RoutedEventArgs) Handles btnSortir.Click
        Me.Close()
    End Sub
End Class
