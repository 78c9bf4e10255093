''' <summary>
''' OK compares the typed text with ProgramParametreleri.AdminPassword. A match sets
''' PasswordConfirmed to True and closes; a mismatch clears the box and keeps the form open. Cancel
''' sets the flag to False and closes, so the outcome is left in that shared flag.
''' </summary>
Public Class frmConfirmPassword
    'Silme işlemlerini koruyacak bir yapı

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        If txtPassword.Text = ProgramParametreleri.AdminPassword Then
            ProgramParametreleri.PasswordConfirmed = True
            txtPassword.Text = ""
            Me.Close()
        Else
            MsgBox("Hatalı yönetici şifresi girdiniz. Lütfen tekrar deneyiniz.", MsgBoxStyle.Exclamation)
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub
    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        ProgramParametreleri.PasswordConfirmed = False
        Me.Close()
    End Sub
End Class
