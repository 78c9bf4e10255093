''' <summary>
''' User control of link labels that open member collection, accrual, trial balance and payment
''' forms as MDI children of frmMain, each through its shared default instance. Only the collection
''' link passes state: it sets a flag on frmCariHareket before showing it.
''' </summary>
Public Class ucUyeIslemleri


    Private Sub llUyeTahsilat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llUyeTahsilat.LinkClicked
        frmCariHareket.MdiParent = frmMain
        ' The flag is set before Show so it is already in place when the form loads; nothing here
        ' ever sets it back to False.
        frmCariHareket.blnTahsilat = True
        frmCariHareket.Show()
    End Sub

    Private Sub llTahsilatlarRaporu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llTahsilatlarRaporu.LinkClicked
        frmTahsilatOdeme.MdiParent = frmMain
        frmTahsilatOdeme.Show()
    End Sub

    Private Sub llTahakkukOlustur_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llTahakkukOlustur.LinkClicked
        frmTahakkukOlustur.MdiParent = frmMain
        frmTahakkukOlustur.Show()
    End Sub

    Private Sub llMizan_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llMizan.LinkClicked
        frmMizan.MdiParent = frmMain
        frmMizan.Show()
    End Sub

    Private Sub llUyeBorcOdeme_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llUyeBorcOdeme.LinkClicked
        frmUyeBorcOdeme.MdiParent = frmMain
        frmUyeBorcOdeme.Show()
    End Sub

End Class
