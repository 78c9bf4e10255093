Partial Class frmSiteIslemleri
    Inherits System.Windows.Forms.Form

End Class
