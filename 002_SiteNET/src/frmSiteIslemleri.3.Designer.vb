Partial Class frmSiteIslemleri
    Inherits System.Windows.Forms.Form

    Private WithEvents dsSite As System.Data.DataSet
End Class
