''' <summary>
''' The startup wizard on a fresh season, run in this process on its own UI thread and stepped
''' through with its own buttons. Mono's grid does not take typed rows, so the grids' rows go
''' into the tables they are bound to, as the grid would put them.
''' </summary>
Public Class WizardTests

    Private _ui As UiForm
    Private _wizard As Global.Site.NET.frmStartupWizard

    Private Sub OnUi(ByVal work As Action)
        _ui.Run(work)
    End Sub

    ''' <summary>Clicks İleri, which shows the code's message when the step is not filled in.</summary>
    Private Sub NextRefused(ByVal title As String)
        Assert.True(Click("İleri >"))
        Assert.NotEqual("", WaitForWindow(title, 20))
        Assert.True(Click("OK"))
    End Sub

    <Fact>
    Public Sub SetsUpANewSeason()
        NewSeason("3202", False)
        Execute("cSite33202", "EXEC spInsertSystemItems")
        UseSeason("3202")
        _ui = New UiForm(Function() New Global.Site.NET.frmStartupWizard)
        _wizard = CType(_ui.Form, Global.Site.NET.frmStartupWizard)
        Try
            Assert.True(Click("İleri >"))
            NextRefused("Site Genel Bilgileri.")
            OnUi(Sub()
                     With _wizard.UcSiteBilgileri
                         .txtSiteAdi.Text = "Gül Sitesi"
                         .txtTelefon.Text = "2125550000"
                         .txtAdres.Text = "Cami Sok. 5"
                         ' Leaving a box writes it to the row; these were typed without leaving.
                         .txtSiteAdi.DataBindings(0).WriteValue()
                         .txtTelefon.DataBindings(0).WriteValue()
                         .txtAdres.DataBindings(0).WriteValue()
                     End With
                 End Sub)
            Assert.True(Click("İleri >"))
            NextRefused("Site Blok Tanımlama.")
            OnUi(Sub()
                     _wizard.UcBlok.tblBlok.Rows.Add(Nothing, "A Blok", 3, 1, 2, 1, False, False)
                     _wizard.UcBlok.tblBlok.Rows.Add(Nothing, "B Blok", 1, 1, 2, 1, True, True)
                 End Sub)
            Assert.True(Click("İleri >"))
            NextRefused("Aidat Tanımlama.")
            OnUi(Sub()
                     For month As Integer = 1 To 3
                         Dim dr As DataRow = _wizard.UcAidat.tblUyeBorc.NewRow
                         dr("Tarih") = New Date(2026, month, 1)
                         dr("BorcTipi") = MonthName(month) & " Aidatı"
                         dr("Aciklama") = "Aidat"
                         dr("Miktar") = 100
                         dr("Faiz") = 0
                         dr("Vade") = New Date(2026, month, 28)
                         dr("GelirID") = 1
                         _wizard.UcAidat.tblUyeBorc.Rows.Add(dr)
                     Next
                 End Sub)
            Assert.True(Click("İleri >"))
            NextRefused("Elektrik Tahakkuk Tanımlama.")
            OnUi(Sub()
                     ' Two types: Mono's grid counts a single added row as its empty new row.
                     For Each name As String In {"ELEKTRİK", "SU"}
                         Dim dr As DataRow = _wizard.UcElektrik.tblTahakkuk.NewRow
                         dr("Tahakkuk") = name
                         dr("BirimFiyat") = 0.25D
                         dr("Gun") = 10
                         dr("Faiz") = 0
                         _wizard.UcElektrik.tblTahakkuk.Rows.Add(dr)
                     Next
                     _wizard.UcElektrik.chkYuvarla.Checked = True
                     _wizard.UcElektrik.chkYuvarla.DataBindings(0).WriteValue()
                 End Sub)
            Assert.True(Click("İleri >"))
            NextRefused("Sihirbaz onay.")
            OnUi(Sub()
                     _wizard.UcSecenekler.chkFaiz.Checked = True
                     _wizard.UcSecenekler.chkFaiz.DataBindings(0).WriteValue()
                     _wizard.UcSecenekler.chkOnay.Checked = True
                 End Sub)
            Assert.True(Click("İleri >"))
            Dim summary As String = ""
            OnUi(Sub() summary = _wizard.UcOzet.txtOzet.Text)
            Assert.Contains("Gül Sitesi", summary)
            Assert.Contains("A Blok 3 katlı.", summary)
            Assert.True(Click("Bitir"))
            Assert.NotEqual("", WaitForWindow("Kayıtlar başarıyla uygulandı!", 60))
            ' The main window's tree (a default instance of this UI thread): blocks with flats.
            Dim flats As String = ""
            OnUi(Sub()
                     For Each nBlok As TreeNode In Global.Site.NET.My.MyProject.Forms.frmMain.tvSite.Nodes
                         flats &= nBlok.Text & ":" & nBlok.Nodes.Count & " "
                     Next
                     Global.Site.NET.My.MyProject.Forms.frmMain.Dispose()
                 End Sub)
            Assert.Equal("A Blok:6 B Blok:2 ", flats)
            Assert.True(Click("Kapat"))
            Assert.True(_ui.Ended(30))
        Finally
            _ui.Close(Sub() Global.Site.NET.My.MyProject.Forms.frmMain.Dispose())
        End Try

        Assert.Equal("Gül Sitesi", Scalar("cSite33202", "SELECT SiteAdi FROM tblSite"))
        Assert.Equal(2, Scalar("cSite33202", "SELECT COUNT(*) FROM tblBlok"))
        ' Door numbers run on across a block's floors: A has 3 floors of 2, B one floor of shops.
        Assert.Equal(6, Scalar("cSite33202", "SELECT COUNT(*) FROM tblDaire d JOIN tblBlok b ON d.BlokID = b.BlokID WHERE BlokAdi = 'A Blok'"))
        Assert.Equal("6", Scalar("cSite33202", "SELECT MAX(KapiNo) FROM tblDaire d JOIN tblBlok b ON d.BlokID = b.BlokID WHERE BlokAdi = 'A Blok' AND Kat = 3"))
        Assert.Equal(2, Scalar("cSite33202", "SELECT COUNT(*) FROM tblDaire d JOIN tblBlok b ON d.BlokID = b.BlokID WHERE BlokAdi = 'B Blok' AND d.Dukkan = 1"))
        ' Every flat owes every due.
        Assert.Equal(3, Scalar("cSite33202", "SELECT COUNT(*) FROM tblUyeBorc"))
        Assert.Equal(24, Scalar("cSite33202", "SELECT COUNT(*) FROM tblUyeDefteri WHERE Kalan = 100"))
        Assert.Equal("ELEKTRİK", Scalar("cSite33202", "SELECT Tahakkuk FROM tblTahakkuk WHERE Tahakkuk <> 'SU'"))
        Assert.Equal(True, Scalar("cSite33202", "SELECT TahakkukYuvarla FROM tblSystem"))
        Assert.Equal(True, Scalar("cSite33202", "SELECT BilesikFaiz FROM tblSystem"))
        Assert.True(Global.Site.NET.ProgramParametreleri.TahakkukYuvarla)
        DropSeason("3202")
    End Sub

End Class
