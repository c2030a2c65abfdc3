Imports System.Data.OleDb

Module ModulGeneral
    Public usuariAct As Usuaris
    ''' <summary>
    ''' The text constants go verbatim into the profile filter, so they must match the stored
    ''' Perfils.perfil values.
    ''' </summary>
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
    Public Sub NomesNumeros(ByRef sender As System.Object, ByRef e As System.Windows.Input.KeyEventArgs)

        'numeros de 0 a 9 del teclat
        If (e.Key >= 34 And e.Key <= 43) Or (e.Key >= 74 And e.Key <= 83) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Changes the table in place. A null user leaves the date alone; only an empty-string user
    ''' clears it.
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
