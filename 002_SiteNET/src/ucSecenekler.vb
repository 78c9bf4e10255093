Public Class ucSecenekler

    Private Sub llZemin_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llZemin.LinkClicked
        ofdDosya.InitialDirectory = My.Application.Info.DirectoryPath & "\Graphics"
        ofdDosya.ShowDialog(Me)
        ' An empty name ends here, leaving the registry and label unchanged.
        If ofdDosya.FileName = "" Then Exit Sub
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Site.Net3", "MainBackground", ofdDosya.FileName)

        llZemin.Text = ofdDosya.FileName
        frmMain.PrepareBackGround()
    End Sub

    Private Sub llPassword_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llPassword.LinkClicked
        frmChangePassword.Show()
    End Sub

    ''' <summary>
    ''' Only SystemID and BilesikFaiz are read, so the other tblSystem columns stay empty.
    ''' </summary>
    Friend taSystem As New SqlClient.SqlDataAdapter("Select SystemID,BilesikFaiz from tblSystem", sConBag)
    Private cbSystem As New SqlClient.SqlCommandBuilder(taSystem)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Mono looks the DataMember up before the designer's table has its name, so it is set again.
        bsSystem.DataMember = ""
        bsSystem.DataMember = "tblSystem"

        ' Add any initialization after the InitializeComponent() call.
        taSystem.Fill(tblSystem)
        ' The update is built from the select text, so it writes back only these columns.
        taSystem.UpdateCommand = cbSystem.GetUpdateCommand
        llZemin.Text = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Site.Net3", "MainBackground", Nothing), llZemin.Text)
    End Sub

End Class
