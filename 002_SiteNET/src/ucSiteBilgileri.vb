''' <summary>
''' The wizard's site information step: the season's one tblSite row, bound through bsSite.
''' </summary>
Public Class ucSiteBilgileri
    Friend taSite As New dsSiteTableAdapters.tblSiteTableAdapter
    Friend tblSite As New dsSite.tblSiteDataTable

    Public Sub New()
        InitializeComponent()
        taSite.Connection = sConBag
        taSite.Fill(tblSite)
        ' A new season has no site row yet; one is started so that taSite.Update inserts it.
        If tblSite.Rows.Count = 0 Then
            Dim drSite As DataRow = tblSite.NewRow
            drSite.Item("SiteID") = 1
            tblSite.Rows.Add(drSite)
        End If
        bsSite.DataSource = tblSite
        txtSiteAdi.DataBindings.Add("Text", bsSite, "SiteAdi")
        txtAdres.DataBindings.Add("Text", bsSite, "Adres")
        txtIlIlce.DataBindings.Add("Text", bsSite, "IlILce")
        txtMahalleKoy.DataBindings.Add("Text", bsSite, "MahalleKoy")
        txtCaddeSokak.DataBindings.Add("Text", bsSite, "CaddeSokak")
        txtTelefon.DataBindings.Add("Text", bsSite, "Telefon")
        txtFax.DataBindings.Add("Text", bsSite, "Fax")
        txtYonetici.DataBindings.Add("Text", bsSite, "Yonetici")
    End Sub

End Class
