''' <summary>
''' A screen's report shown in the report viewer (the report engine's plain stand-in).
''' </summary>
Public Class ReportTests

    ''' <summary>The text of a status label of a screen's status strip.</summary>
    Private Function Status(ByVal ui As UiForm, ByVal label As String) As String
        Dim text As String = ""
        ui.Run(Sub() text = CType(ui.Form.Controls.Find("ssStript", True)(0), StatusStrip).Items(label).Text)
        Return text
    End Function

    Private Function GridRows(ByVal ui As UiForm, ByVal grid As String) As Integer
        Dim count As Integer
        ui.Run(Sub() count = CType(ui.Form.Controls.Find(grid, True)(0), DataGridView).Rows.Count)
        Return count
    End Function

    <Fact>
    Public Sub TheTrialBalanceFiltersByBlockIncomeAndDebtWithOverdueInterest()
        NewSeason("3301")
        Dim db As String = "cSite33301"
        Execute(db, "EXEC spInsertSystemItems")
        Execute(db, "UPDATE tblSystem SET AylikFaiz = 3")
        ' More income types than the form's eight boxes.
        For i As Integer = 5 To 9
            Execute(db, "INSERT INTO tblGelir (GelirID, Gelir, Silindi) VALUES (" & i & ", 'Gelir " & i & "', 0)")
        Next
        Execute(db, "INSERT INTO tblBlok (BlokAdi, KatSayisi, IlkKat, KatBasiDaire, BaslangicKapiNo) VALUES ('A Blok', 1, 1, 2, 1)")
        Execute(db, "INSERT INTO tblBlok (BlokAdi, KatSayisi, IlkKat, KatBasiDaire, BaslangicKapiNo) VALUES ('B Blok', 1, 1, 1, 1)")
        Execute(db, "INSERT INTO tblDaire (BlokID, Kat, KapiNo, DaireSahibi) VALUES (1, 1, '1', 'Ali Veli')")
        Execute(db, "INSERT INTO tblDaire (BlokID, Kat, KapiNo, DaireSahibi) VALUES (1, 1, '2', 'Ayşe Kara')")
        Execute(db, "INSERT INTO tblDaire (BlokID, Kat, KapiNo, DaireSahibi) VALUES (2, 1, '1', 'Can Ak')")
        ' A due of 100 two months overdue, with no rate of its own: 3% a month of the season.
        Execute(db, "INSERT INTO tblUyeBorc (Tarih, BorcTipi, Miktar, Faiz, Vade, GelirID) VALUES ('2026-01-01 00:00:00.000', 'Aidat', 100, 0, '" & Today.AddDays(-60).ToString("yyyy-MM-dd") & " 00:00:00.000', 1)")
        ' Ali Veli has paid it; Ayşe Kara also owes an accrual of 50 that is not due yet.
        Execute(db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, TahsilatTarihi, Miktar, Iskonto, OdemeTipi, Cikis) VALUES (1, 1000011, 0, '2026-02-01 00:00:00.000', '2026-02-01 00:00:00.000', 100, 0, 1, 0)")
        Execute(db, "INSERT INTO tblTahakkuk (Tahakkuk, BirimFiyat, Gun, Faiz) VALUES ('Elektrik', 2.5, 10, 0)")
        Execute(db, "INSERT INTO tblDaireTahakkuk (DaireID, TahakkukID, Tarih, IlkEndex, SonEndex, BirimFiyat, OdemeTarihi, FaizOrani, Yazdir) VALUES (2, 1, '2026-12-01 00:00:00.000', 0, 20, 2.5, '2099-01-01 00:00:00.000', 0, 0)")
        UseSeason("3301")
        Dim ui As New UiForm(Function() New Global.Site.NET.frmMizan)
        Try
            ' Every flat and income type: interest only on what is overdue and unpaid.
            Assert.Equal(3, GridRows(ui, "dgMizan"))
            Assert.Equal(Format(350, "N2"), Status(ui, "tssBorc"))
            Assert.Equal(Format(12, "N2"), Status(ui, "tssFaiz"))
            Assert.Equal(Format(362, "N2"), Status(ui, "tssToplam"))
            Assert.Equal(Format(100, "N2"), Status(ui, "tssOdenen"))
            Assert.Equal(Format(262, "N2"), Status(ui, "tssKalan"))

            ' Debtors only, then one block.
            Assert.True(Click("Borcu olmayanlar listelenmesin"))
            Assert.Equal(2, GridRows(ui, "dgMizan"))
            Assert.Equal(Format(250, "N2"), Status(ui, "tssBorc"))
            ui.Run(Sub() CType(ui.Form, Global.Site.NET.frmMizan).cbBlok.SelectedIndex = 1)
            Assert.Equal(1, GridRows(ui, "dgMizan"))
            Assert.Equal(Format(6, "N2"), Status(ui, "tssFaiz"))
            Assert.Equal(Format(106, "N2"), Status(ui, "tssKalan"))

            ' All blocks again, without the dues: only the accrual is left.
            Assert.True(Click("Temizle"))
            Assert.Equal(2, GridRows(ui, "dgMizan"))
            Assert.True(Click("Aidat"))
            Assert.Equal(1, GridRows(ui, "dgMizan"))
            Assert.Equal(Format(50, "N2"), Status(ui, "tssKalan"))
            Assert.Equal(Format(0, "N2"), Status(ui, "tssFaiz"))

            ' The report shows the flats listed, with the block chosen as its criteria.
            Assert.True(Focus("Üye Mizanı"))
            Keys("F9")
            Dim report As String = ViewerText(ui)
            Assert.Contains("rptMizan", report)
            Assert.Contains("Criteria: """"", report)
            Assert.Contains("[spMizan]", report)
            Assert.Contains("A Blok | 1 | 2 | Ayşe Kara", report)
            Assert.DoesNotContain("Can Ak", report)
            Assert.Contains("[tblSite]", report)
            Assert.Contains("Deneme Sitesi", report)

            ' The ledger's interest rule: compounded monthly when the season says so, and a due's
            ' own rate before the season's.
            Execute(db, "UPDATE tblSystem SET BilesikFaiz = 1")
            Assert.Equal(6.09D, CDec(Scalar(db, "SELECT Faiz FROM tblUyeDefteri WHERE DaireID = 3")))
            Execute(db, "UPDATE tblSystem SET BilesikFaiz = 0")
            Execute(db, "UPDATE tblUyeBorc SET Faiz = 5")
            Assert.Equal(10D, CDec(Scalar(db, "SELECT Faiz FROM tblUyeDefteri WHERE DaireID = 3")))
        Finally
            ui.Close(Sub()
                         Global.Site.NET.My.MyProject.Forms.frmReportViewer.Dispose()
                         Global.Site.NET.My.MyProject.Forms.frmMain.Dispose()
                     End Sub)
            DropSeason("3301")
        End Try
    End Sub

End Class
