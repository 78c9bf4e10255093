''' <summary>
''' The MDI main window. It asks for a login first and ends the program when none succeeds.
''' </summary>
Public Class frmMain
    Public blnLoginOk As Boolean = False

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLogin.ShowDialog()
        If Not blnLoginOk Then
            End
        End If
        PrepareBackGround()
    End Sub

    ''' <summary>
    ''' Shows the picture chosen in ucSecenekler (registry value MainBackground) behind the child
    ''' windows.
    ''' </summary>
    Public Sub PrepareBackGround()
        Dim sFile As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Site.Net3", "MainBackground", "")
        If sFile <> "" AndAlso IO.File.Exists(sFile) Then
            Me.BackgroundImage = Image.FromFile(sFile)
        Else
            Me.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub tsmSezonIslemleri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSezonIslemleri.Click
        frmFirmaIslemleri.ShowDialog()
    End Sub

    Private Sub tsmSiteIslemleri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSiteIslemleri.Click
        frmSiteIslemleri.MdiParent = Me
        frmSiteIslemleri.Show()
    End Sub

    Private Sub tsmGeriYukle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmGeriYukle.Click
        Dim ofdYedek As New OpenFileDialog
        ofdYedek.Title = "Yedekten Geri Yükle"
        ofdYedek.Filter = "Yedek Dosyaları (*.bak)|*.bak|Tüm Dosyalar (*.*)|*.*"
        If ofdYedek.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If RestoreDatabase(tssFirma.Text, ofdYedek.FileName) Then
            MsgBox("Sezon yedekten geri yüklendi.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub tsmKullaniciEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmKullaniciEkle.Click
        Dim sUser As String = InputBox("Kullanıcı adı:", "Kullanıcı Ekle")
        If sUser = "" Then Exit Sub
        Dim sPassword As String = InputBox("Parola:", "Kullanıcı Ekle")
        If CreateUser(tssFirma.Text, sUser, sPassword) Then
            MsgBox("Kullanıcı sezona eklendi.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub tsmSifreDegistir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSifreDegistir.Click
        frmChangePassword.ShowDialog()
    End Sub

    ''' <summary>
    ''' frmUpdate enables the timer when its download ends: downloaded updates are installed by the
    ''' updater beside the program, now if the user agrees, otherwise at a later start.
    ''' </summary>
    Private Sub tmrUpdate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        tmrUpdate.Enabled = False
        If Not blnNewUpdates Then Exit Sub
        If MsgBox("Yeni güncellemeler indirildi. Şimdi yüklemek ister misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Güncelleme") = MsgBoxResult.Yes Then
            Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "Update.exe"))
            End
        End If
    End Sub

    Private Sub tsmCikis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCikis.Click
        Me.Close()
    End Sub

End Class
