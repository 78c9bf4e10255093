Partial Class frmSiteIslemleri
    Inherits System.Windows.Forms.Form

    Private WithEvents bsDaireTahakkuk As System.Windows.Forms.BindingSource
    Private WithEvents bsSite As System.Windows.Forms.BindingSource
    Private WithEvents bsSystem As System.Windows.Forms.BindingSource
    Private WithEvents bsUyeBorc As System.Windows.Forms.BindingSource
    Private WithEvents bsUyeDefteri As System.Windows.Forms.BindingSource
    Private WithEvents bsKisi As System.Windows.Forms.BindingSource
    Private WithEvents bsPara As System.Windows.Forms.BindingSource
End Class
