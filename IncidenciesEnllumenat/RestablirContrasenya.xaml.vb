Imports System.Windows

Public Class RestablirContrasenya
    ''' <summary>
    ''' Login of the user whose password is changed. It must be set before the buttons are used,
    ''' because the stored-password lookup and the update filter both read it.
    ''' </summary>
    Public _usuari As String
    Private _gestSql As New GestorSql
    Private _taula, _camps, _filtre As String

    Private Sub btnSortir_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles BtnSortir.Click
        Me.Close()
    End Sub

    Private Sub btnAccedir_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles btnAccedir.Click
        If DadesCorrectes() Then
            Try
                CanviarContrasenya()
                MessageBox.Show("S'ha canviat la contrasenya", "Canvi de contrasenya", MessageBoxButton.OK, MessageBoxImage.Information)
                ' The window closes only after the update succeeds. If CanviarContrasenya throws,
                ' the error is shown and the window stays open with its entries.
                Me.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error de canvi de contrasenya", MessageBoxButton.OK, MessageBoxImage.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs three checks in order and stops at the first failure: the current password must match
    ''' the stored one for _usuari, the two new entries must be equal, and the new password must
    ''' differ from the current one. Each failure clears only the boxes concerned and puts focus
    ''' back on the first of them.
    ''' </summary>
    Private Function DadesCorrectes() As Boolean
        DadesCorrectes = False
        If Not PasswordCorrecte(txtPasswordAct.Password, usuariAct.Buscar_Password(_usuari)) Then
            MessageBox.Show("La contrasenya antiga és incorrecte", "Error de contrasenya", MessageBoxButton.OK, MessageBoxImage.Error)
            txtPasswordAct.Clear()
            txtPasswordAct.Focus()
            Exit Function
        End If
        If txtPasswordNew1.Password <> txtPasswordNew2.Password Then
            MessageBox.Show("Les noves contrasenyes introduïdes han de ser iguals", "Error de contrasenya", MessageBoxButton.OK, MessageBoxImage.Error)
            txtPasswordNew1.Clear()
            txtPasswordNew2.Clear()
            txtPasswordNew1.Focus()
            Exit Function
        End If
        If txtPasswordNew1.Password = txtPasswordAct.Password Or txtPasswordNew2.Password = txtPasswordAct.Password Then
            MessageBox.Show("La nova contrasenya no pot ser igual a l'anterior", "Error de contrasenya", MessageBoxButton.OK, MessageBoxImage.Error)
            txtPasswordNew1.Clear()
            txtPasswordNew2.Clear()
            txtPasswordNew1.Focus()
            Exit Function
        End If
        DadesCorrectes = True
    End Function

    Private Sub CanviarContrasenya()
        _taula = "Usuaris"
        ' Stores the value that XifrarPassword returns for the first new entry, which
        ' DadesCorrectes has already matched against the second.
        _camps = "password='" & XifrarPassword(txtPasswordNew1.Password) & "' "
        ' Apostrophes are doubled so the login stays inside its SQL string literal, e.g. d'Or
        ' becomes 'd''Or'.
        _filtre = "login='" & Replace(_usuari, "'", "''") & "' "
        _gestSql.Modificar(_taula, _camps, _filtre)
    End Sub

End Class
