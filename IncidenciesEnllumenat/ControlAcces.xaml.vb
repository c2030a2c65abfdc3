Imports System.Windows
Imports System.Windows.Controls

Public Class ControlAcces

    Private Sub btnSortir_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles btnSortir.Click
        Environment.Exit(0)
    End Sub

    ''' <summary>
    ''' Validates the fields, then loads the matching user into the shared usuariAct. The outcome is
    ''' refusal, a forced password change, or the main screen.
    ''' </summary>
    Private Sub btnAccedir_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles btnAccedir.Click

        ' Both windows are created before validation, but at most one of them is shown, depending
        ' on the branch taken.
        Dim p_Principal As New PantallaPrincipal
        Dim frm_restablir_Password As New RestablirContrasenya

        If DadesCorrectes() Then
            Try

                CarregarUsuariActiu()

                ' Users with a deregistration date or the "Tecnic" profile are refused before any
                ' password check. Or evaluates both sides.
                If usuariAct.Data_Baixa <> Nothing Or usuariAct.TePerfil("Tecnic") Then
                    MessageBox.Show("L'usuari no pot accedir", "Error d'Accés", MessageBoxButton.OK, MessageBoxImage.Error)
                    txtUsuari.Clear()
                    txtPassword.Clear()
                    txtUsuari.Focus()
                ElseIf PasswordCorrecte(usuariAct.Login, usuariAct.Password) And (usuariAct.Login <> "" Or usuariAct.Password <> "") Then
                    MessageBox.Show("Ha de canviar la contrasenya", "Canvi de contrasenya", MessageBoxButton.OK, MessageBoxImage.Information)
                    ' The reset window gets the typed user name, not the login of the loaded
                    ' record.
                    frm_restablir_Password._usuari = txtUsuari.Text
                    txtPassword.Clear()
                    frm_restablir_Password.Show()
                Else
                    ' Only the Oficinista or Administrador profiles open the main window, and the
                    ' login window closes first.
                    If usuariAct.TePerfil("Oficinista") Or usuariAct.TePerfil("Administrador") Then
                        Me.Close()
                        p_Principal.Show()
                    Else
                        MessageBox.Show("Usuari o clau incorrecta.", "Accés Incorrecte", MessageBoxButton.OK, MessageBoxImage.Error)
                    End If
                End If
            Catch ex As Exception
                ' Errors from loading or checking the user are shown here, and the login form
                ' stays open.
                MessageBox.Show(ex.Message, "Accés Incorrecte", MessageBoxButton.OK, MessageBoxImage.Error)
            End Try
        End If
    End Sub

    Private Sub CarregarUsuariActiu()
        ' usuariAct is replaced on every attempt, so it always reflects the latest input.
        usuariAct = New Usuaris
        usuariAct.Buscar(txtUsuari.Text, txtPassword.Password)
    End Sub

    ''' <summary>
    ''' Returns True only when both fields are filled. Otherwise the first empty field, user name
    ''' before password, gets a message and the focus.
    ''' </summary>
    Private Function DadesCorrectes() As Boolean
        Dim blnCorrecte = False

        If String.IsNullOrEmpty(txtUsuari.Text) Then
            MessageBox.Show("Si us plau, introdueixi el nom d'usuari", "Accés Incorrecte", MessageBoxButton.OK, MessageBoxImage.Information)
            txtUsuari.Focus()
        ElseIf String.IsNullOrEmpty(txtPassword.Password) Then
            MessageBox.Show("Si us plau, introdueixi la contrasenya", "Accés Incorrecte", MessageBoxButton.OK, MessageBoxImage.Information)
            txtPassword.Focus()
        Else
            blnCorrecte = True
        End If

        Return blnCorrecte
    End Function

    Private Sub ControlAcces_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        txtUsuari.Focus()
    End Sub
End Class
