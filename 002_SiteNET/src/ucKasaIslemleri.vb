''' <summary>
''' User control whose link labels each open one cash or bank form inside the main window. Every
''' handler does the same two steps on the form's Visual Basic default instance: make frmMain its
''' MDI parent, then show it without blocking. The default instance is reused, so clicking a link
''' again returns the same open form rather than a new copy, and a new one is built only after the
''' previous form has been closed.
''' </summary>
Public Class ucKasaIslemleri

    Private Sub llKasaGelirGider_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llKasaGelirGider.LinkClicked
        ' MdiParent is set before Show so the form opens inside frmMain from the start; frmMain
        ' must be an MDI container, or this assignment throws.
        frmKasaGelirGider.MdiParent = frmMain
        frmKasaGelirGider.Show()
    End Sub

    Private Sub llGunSonu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llGunSonu.LinkClicked
        frmGunSonu.MdiParent = frmMain
        frmGunSonu.Show()
    End Sub

    Private Sub llBankaHesabi_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llBankaHesabi.LinkClicked
        frmBankaTanitimi.MdiParent = frmMain
        frmBankaTanitimi.Show()
    End Sub

    Private Sub llBankalar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llBankalar.LinkClicked
        frmBankalar.MdiParent = frmMain
        frmBankalar.Show()
    End Sub

    Private Sub llBankaDefteri_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llBankaDefteri.LinkClicked
        frmBankaHesapDefteri.MdiParent = frmMain
        frmBankaHesapDefteri.Show()
    End Sub

    Private Sub lblBankaHareketi_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBankaHareketi.LinkClicked
        frmBankaHareket.MdiParent = frmMain
        frmBankaHareket.Show()
    End Sub

    Private Sub lblVadedekiler_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVadedekiler.LinkClicked
        frmVadedekiler.MdiParent = frmMain
        frmVadedekiler.Show()
    End Sub

End Class
