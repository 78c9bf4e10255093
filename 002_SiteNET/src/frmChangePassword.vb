''' <summary>
''' Lets the user replace the administrator password. Saving first checks that both new entries
''' match, then reads the stored password from tblSystem over the shared sConBag connection. Only
''' when the old entry equals it does the form write the new one back and copy it into
''' ProgramParametreleri.AdminPassword, the value frmConfirmPassword checks against.
''' </summary>
Public Class frmChangePassword

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.Close()
    End Sub
    Private Sub btnKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKaydet.Click
        If txtYeni1.Text <> txtYeni2.Text Then
            MsgBox("Girdiğiniz 1. şifre ile 2. şifre tutarlı değil lütfen tekrar giriniz.", MsgBoxStyle.Exclamation)
            txtYeni1.Text = ""
            txtYeni2.Text = ""
            txtYeni1.Focus()
            Exit Sub
        End If

        Dim SqlComm As New SqlClient.SqlCommand("Select Sifre from tblSystem", sConBag)
        Dim Result As String = SqlComm.ExecuteScalar.ToString

        If Result = txtEski.Text Then
            ' Reuses the same command and connection; the UPDATE has no WHERE clause, so it sets
            ' Sifre on every row of tblSystem.
            SqlComm.CommandText = "Update tblSystem Set Sifre=@Sifre"
            SqlComm.Parameters.AddWithValue("@Sifre", txtYeni1.Text)
            SqlComm.ExecuteNonQuery()
            ' Keeps the in-memory copy in step so later confirmations accept the new password at
            ' once.
            ProgramParametreleri.AdminPassword = txtYeni1.Text

            MsgBox("Şifreniz başarıyla değiştirildi.", MsgBoxStyle.Information)

            txtEski.Text = ""
            txtYeni1.Text = ""
            txtYeni2.Text = ""
        Else
            MsgBox("Yanlış şifre girdiniz.", MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub frmChangePassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter moves focus to the next control, as Tab would.
                SendKeys.Send("{Tab}")
        End Select
    End Sub
    Public Sub New()
        InitializeComponent()
        BindControlsToAdress(Me.gbPassword)
    End Sub

End Class
