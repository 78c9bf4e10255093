''' <summary>
''' A screen's report shown in the report viewer (the report engine's plain stand-in).
''' </summary>
Public Class ReportTests

    <Fact>
    Public Sub TheTrialBalanceShowsItsReportInTheViewer()
        NewSeason("3301")
        Execute("cSite33301", "EXEC spInsertSystemItems")
        Execute("cSite33301", "INSERT INTO tblBlok (BlokAdi, KatSayisi, IlkKat, KatBasiDaire, BaslangicKapiNo) VALUES ('A Blok', 1, 1, 2, 1)")
        Execute("cSite33301", "INSERT INTO tblDaire (BlokID, Kat, KapiNo, DaireSahibi) VALUES (1, 1, '1', 'Ali Veli')")
        Execute("cSite33301", "INSERT INTO tblDaire (BlokID, Kat, KapiNo, DaireSahibi) VALUES (1, 1, '2', 'Ayşe Kara')")
        Execute("cSite33301", "INSERT INTO tblUyeBorc (Tarih, BorcTipi, Miktar, Faiz, Vade, GelirID) VALUES ('2026-12-01 00:00:00.000', 'Aralık Aidatı', 150, 0, '2099-12-31 00:00:00.000', 1)")
        UseSeason("3301")
        Dim ui As New UiForm(Function() New Global.Site.NET.frmMizan)
        Try
            Assert.True(Focus("Üye Mizanı"))
            Keys("F9")
            Dim report As String = ViewerText(ui)
            Assert.Contains("rptMizan", report)
            Assert.Contains("Criteria: """"", report)
            Assert.Contains("[spMizan]", report)
            Assert.Contains("A Blok | 1 | 1 | Ali Veli", report)
            Assert.Contains("Ayşe Kara", report)
            Assert.Contains("[tblSite]", report)
            Assert.Contains("Deneme Sitesi", report)
        Finally
            ui.Close(Sub()
                         Global.Site.NET.My.MyProject.Forms.frmReportViewer.Dispose()
                         Global.Site.NET.My.MyProject.Forms.frmMain.Dispose()
                     End Sub)
            DropSeason("3301")
        End Try
    End Sub

End Class
