Imports Microsoft.Reporting.WinForms

''' <summary>
''' Shows the .rdlc report named by NomInforme, filled with every incident.
''' </summary>
Public Class PantallaInformes

    ''' <summary>
    ''' Must be set before the window loads, since only the Loaded handler reads it and resolves it
    ''' against the program's base directory.
    ''' </summary>
    Public Property NomInforme As String

    Private Sub PantallaInformes_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Dim informe As New Informes
        Try
            rptVisor.LocalReport.ReportPath = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, NomInforme)
            rptVisor.LocalReport.DataSources.Clear()
            ' The data source name has to match the dataset name inside the report definition, or
            ' the report gets no data.
            rptVisor.LocalReport.DataSources.Add(New ReportDataSource("Incidencies", informe.ObtenirInfIncidencies()))
            rptVisor.RefreshReport()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Informes", MessageBoxButton.OK, MessageBoxImage.Error)
        End Try
    End Sub

End Class
