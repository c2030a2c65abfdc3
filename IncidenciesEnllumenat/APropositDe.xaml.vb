''' <summary>
''' The about box: what Application.Info reads from the program's assembly.
''' </summary>
Public Class APropositDe

    Private Sub APropositDe_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        With DirectCast(Application.Current, Application).Info
            lblProducte.Content = .ProductName
            lblVersio.Content = "Versió " & .Version.ToString
            txtDescripcio.Text = .Description
            lblCopyright.Content = .Copyright
        End With
    End Sub

    Private Sub btnAcceptar_Click(sender As Object, e As RoutedEventArgs) Handles btnAcceptar.Click
        Close()
    End Sub

End Class
