''' <summary>
''' Site İşlemleri on a season with a site, a block, a flat and a due, run in this process as the
''' main program's default instance, so that its dialogs add their rows to it.
''' </summary>
Public Class SiteTests

    Private _ui As UiForm

    Private Function Site() As Global.Site.NET.frmSiteIslemleri
        Return CType(_ui.Form, Global.Site.NET.frmSiteIslemleri)
    End Function

    ''' <summary>Gives the named grid the focus and sends the keys to the window.</summary>
    Private Sub KeysIn(ByVal grid As Func(Of DataGridView), ByVal names As String)
        _ui.Run(Sub() grid().Focus())
        Assert.True(Focus("Site İşlemleri"))
        Keys(names)
    End Sub

    ''' <summary>The names in the residents grid, its new row left out.</summary>
    Private Function Residents() As IEnumerable(Of String)
        Return Site.dgKisi.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("AdiDataGridViewTextBoxColumn").Value.ToString())
    End Function

    ''' <summary>F5, and the OK of the message that says saved (or why not).</summary>
    Private Sub Saved()
        KeysIn(Function() Site.dgDaire, "F5")
        Assert.True(Click("OK"))
    End Sub

    <Fact>
    Public Sub KeepsBlocksFlatsDuesAndResidentsAndTakesACollection()
        NewSeason("3401")
        Execute("cSite33401", "EXEC spInsertSystemItems")
        Execute("cSite33401", "INSERT INTO tblBlok (BlokAdi, KatSayisi, IlkKat, KatBasiDaire, BaslangicKapiNo) VALUES ('A Blok', 1, 1, 2, 1)")
        Execute("cSite33401", "INSERT INTO tblDaire (BlokID, Kat, KapiNo, IlkBakiye, DaireSahibi) VALUES (1, 1, '1', 0, 'Ali Veli')")
        Execute("cSite33401", "INSERT INTO tblUyeBorc (Tarih, BorcTipi, Miktar, Faiz, Vade, GelirID) VALUES ('2026-01-01 00:00:00.000', 'Ocak Aidatı', 100, 0, '2026-01-28 00:00:00.000', 1)")
        Execute("cSite33401", "INSERT INTO tblTahakkuk (Tahakkuk, BirimFiyat, Gun, Faiz) VALUES ('SU', 0.25, 10, 0)")
        UseSeason("3401")
        _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmSiteIslemleri)
        Try
            ' The chosen flat: its owner, address, ledger and totals.
            _ui.Run(Sub()
                        Assert.Equal("Ali Veli", Site.lblAdiSoyadi.Text)
                        Assert.Equal("A Blok Kat: 1 No: 1", Site.lblAdres.Text)
                        Assert.Equal(1, Site.tblUyeDefteri.Rows.Count)
                        Assert.Equal(Format(100, "N2"), Site.lblBorcToplami.Text)
                        Assert.Equal(Format(100, "N2"), Site.lblGecikenBorc.Text)
                    End Sub)

            ' The site's boxes show its row; one typed into, the toolbar's Kaydet-F5 saves it.
            _ui.Run(Sub() Site.tcSite.SelectedTab = Site.tpSite)
            Assert.True(Click("Deneme Sitesi"))
            Keys("ctrl+a")
            TypeText("Gul Sitesi")
            ClickTool(_ui, Function() Site.tsBar, "{F5}")
            Assert.True(Click("OK"))
            Assert.Equal("Gul Sitesi", Scalar("cSite33401", "SELECT SiteAdi FROM tblSite"))
            ' The parameters tab opens with its charge types; the compound interest box and two
            ' charge types typed below them (each ended with Return) are saved, and no blank one.
            _ui.Run(Sub() Site.tcSite.SelectedTab = Site.tpParametreler)
            Assert.True(Click("Faiz Hesaplarken Bileşik Faiz Kullan"))
            ClickCell(_ui, Function() Site.dgTahakkuk, "BirimFiyatDataGridViewTextBoxColumn", 0)
            Keys("Down Left")
            TypeText("DOGALGAZ")
            Keys("Tab")
            TypeText("2.5")
            Keys("Return")
            Threading.Thread.Sleep(1000)
            Keys("Left")
            TypeText("ISINMA")
            Keys("Tab")
            TypeText("3.75")
            Keys("Return")
            Saved()
            Assert.Equal(True, Scalar("cSite33401", "SELECT BilesikFaiz FROM tblSystem"))
            Assert.Equal(3, Scalar("cSite33401", "SELECT COUNT(*) FROM tblTahakkuk"))
            Assert.Equal(3.75D, CDec(Scalar("cSite33401", "SELECT BirimFiyat FROM tblTahakkuk WHERE Tahakkuk = 'ISINMA'")))
            ' The first two charge types are deleted in the same window as the save, each chosen by
            ' its row header (the second when the grid has no current cell) and F4.
            For i As Integer = 1 To 2
                ClickCell(_ui, Function() Site.dgTahakkuk, "", 0)
                Keys("F4")
                Assert.True(Click("Yes"))
            Next
            Saved()
            Assert.Equal("ISINMA", Scalar("cSite33401", "SELECT Tahakkuk FROM tblTahakkuk"))
            _ui.Run(Sub() Site.tcSite.SelectedTab = Site.tpBlok)

            ' F3 on the blocks adds a block through its dialog, F3 on the flats a flat of the
            ' chosen block; F5 saves both.
            KeysIn(Function() Site.dgBlok, "F3")
            Assert.NotEqual("", WaitForWindow("Yeni Blok Bilgileri", 20))
            _ui.Run(Sub() Global.Site.NET.My.MyProject.Forms.frmBlokTanitimi.txtBlokAdi.Text = "B Blok")
            Assert.True(Click("&Kaydet"))
            KeysIn(Function() Site.dgDaire, "F3")
            Assert.NotEqual("", WaitForWindow("Yeni Daire Tanıtımı", 20))
            _ui.Run(Sub() Global.Site.NET.My.MyProject.Forms.frmDaireTanitimi.txtKapiNo.Text = "2")
            ' The floor typed, not spun (Tab from the door number).
            Answer("Yeni Daire Tanıtımı", "Tab")
            TypeText("3")
            Assert.True(Click("&Kaydet"))
            Saved()
            Assert.Equal("B Blok", Scalar("cSite33401", "SELECT BlokAdi FROM tblBlok WHERE BlokID = 2"))
            Assert.Equal(1, Scalar("cSite33401", "SELECT BlokID FROM tblDaire WHERE KapiNo = '2'"))
            Assert.Equal(3, Scalar("cSite33401", "SELECT Kat FROM tblDaire WHERE KapiNo = '2'"))
            ' The new flat owes the due too.
            Assert.Equal(2, Scalar("cSite33401", "SELECT COUNT(*) FROM tblUyeDefteri"))

            ' A changed due reaches every flat's ledger.
            _ui.Run(Sub() Site.tblUyeBorc.Rows(0).Item("Miktar") = 120)
            Saved()
            Assert.Equal(240, CInt(Scalar("cSite33401", "SELECT SUM(Miktar) FROM tblUyeDefteri")))
            ' A due's type chosen from its list (Devir, two below Aidat), and the F5 key saves it.
            _ui.Run(Sub() Site.tcSite.SelectedTab = Site.tpGelirler)
            ClickCell(_ui, Function() Site.dgUyeBorc, "cAGelirID", 0)
            ClickCell(_ui, Function() Site.dgUyeBorc, "cAGelirID", 0)
            Keys("Down Down Return F5")
            Assert.True(Click("OK"))
            Assert.Equal(3, Scalar("cSite33401", "SELECT GelirID FROM tblUyeBorc"))
            _ui.Run(Sub() Site.tcSite.SelectedTab = Site.tpBlok)

            ' Residents of the chosen flat, typed into its grid (the new row left after them is no resident).
            _ui.Run(Sub()
                        Site.dgDaire.CurrentCell = Site.dgDaire.Rows(0).Cells(1)
                        Site.tcUyeDefteri.SelectedTab = Site.tpDairedekiler
                    End Sub)
            ClickCell(_ui, Function() Site.dgKisi, "AdiDataGridViewTextBoxColumn")
            TypeText("Zeynep")
            Keys("Return")
            TypeText("Can")
            Keys("Return")
            TypeText("Ece")
            Keys("Return")
            Saved()
            Assert.Equal(3, Scalar("cSite33401", "SELECT COUNT(*) FROM tblKisi WHERE DaireID = 1"))
            ' Another flat chosen and this one again: it lists exactly its residents, and F5 adds none.
            ClickCell(_ui, Function() Site.dgDaire, "KapiNoDataGridViewTextBoxColumn", 1)
            ClickCell(_ui, Function() Site.dgDaire, "KapiNoDataGridViewTextBoxColumn", 0)
            Saved()
            Assert.Equal(3, Scalar("cSite33401", "SELECT COUNT(*) FROM tblKisi"))
            _ui.Run(Sub() Assert.Equal({"Zeynep", "Can", "Ece"}, Residents()))
            ' On Can, the first resident's row header clicked: F4 deletes the row chosen.
            ClickCell(_ui, Function() Site.dgKisi, "AdiDataGridViewTextBoxColumn", 1)
            ClickCell(_ui, Function() Site.dgKisi, "", 0)
            Keys("F4")
            Assert.True(Click("Yes"))
            Saved()
            Assert.Equal(0, Scalar("cSite33401", "SELECT COUNT(*) FROM tblKisi WHERE Adi = 'Zeynep'"))
            ' F4 on the last resident and F5: another flat and back go on and list the one left.
            ClickCell(_ui, Function() Site.dgKisi, "AdiDataGridViewTextBoxColumn", 1)
            Keys("F4")
            Assert.True(Click("Yes"))
            Saved()
            ClickCell(_ui, Function() Site.dgDaire, "KapiNoDataGridViewTextBoxColumn", 1)
            ClickCell(_ui, Function() Site.dgDaire, "KapiNoDataGridViewTextBoxColumn", 0)
            Assert.Equal(1, Scalar("cSite33401", "SELECT COUNT(*) FROM tblKisi"))
            _ui.Run(Sub() Assert.Equal({"Can"}, Residents()))
            ' On the residents of the other flat (none), chosen before the tab, this flat chosen lists
            ' its resident, the new row below; F5 then saves no resident and changes none.
            Execute("cSite33401", "UPDATE tblKisi SET AileReisi = 1, DaireSahibi = 1")
            _ui.Run(Sub()
                        Site.tcUyeDefteri.SelectedTab = Site.tpTahakkuklar
                        Site.dgDaire.CurrentCell = Site.dgDaire.Rows(1).Cells(1)
                        Site.tcUyeDefteri.SelectedTab = Site.tpDairedekiler
                    End Sub)
            ClickCell(_ui, Function() Site.dgDaire, "KapiNoDataGridViewTextBoxColumn", 0)
            _ui.Run(Sub()
                        Assert.Equal({"Can"}, Residents())
                        Assert.True(Site.dgKisi.Rows(1).IsNewRow)
                    End Sub)
            Saved()
            Assert.Equal(1, Scalar("cSite33401", "SELECT COUNT(*) FROM tblKisi WHERE AileReisi = 1 AND DaireSahibi = 1 AND DaireID = 1"))
            Assert.Equal(1, Scalar("cSite33401", "SELECT COUNT(*) FROM tblKisi"))

            ' F4 deletes the current row of the focused grid: a flat with no admin password, a
            ' block with one only after the right password.
            _ui.Run(Sub() Site.dgDaire.CurrentCell = Site.dgDaire.Rows(1).Cells(1))
            KeysIn(Function() Site.dgDaire, "F4")
            Assert.True(Click("Yes"))
            Saved()
            Assert.Equal(0, Scalar("cSite33401", "SELECT COUNT(*) FROM tblDaire WHERE KapiNo = '2'"))
            ' An admin password set in its dialog (the parameters' link and the Sezon menu open it)
            ' is asked at the next deletion.
            _ui.Run(Sub() Global.Site.NET.My.MyProject.Forms.frmChangePassword.Show())
            Assert.NotEqual("", WaitForWindow("Yönetici Şifresi", 20))
            Assert.True(ClickBeside("Yeni Şifre:", 140))
            TypeText("1234")
            Assert.True(ClickBeside("Yeni Şifre Tekrar:", 140))
            TypeText("1234")
            Assert.True(Click("&Kaydet"))
            Assert.True(Click("OK"))
            Assert.True(Click("&Kapat"))
            _ui.Run(Sub() Site.dgBlok.CurrentCell = Site.dgBlok.Rows(1).Cells(0))
            KeysIn(Function() Site.dgBlok, "F4")
            Assert.True(Click("Yes"))
            Assert.NotEqual("", WaitForWindow("Yönetici Onayı", 20))
            Assert.True(Click("İ&ptal"))
            _ui.Run(Sub() Assert.Equal(2, Site.tblBlok.Rows.Count))
            KeysIn(Function() Site.dgBlok, "F4")
            Assert.True(Click("Yes"))
            Assert.NotEqual("", WaitForWindow("Yönetici Onayı", 20))
            _ui.Run(Sub() Global.Site.NET.My.MyProject.Forms.frmConfirmPassword.txtPassword.Text = "1234")
            Assert.True(Click("&Tamam"))
            Saved()
            Global.Site.NET.ProgramParametreleri.AdminPassword = ""
            Assert.Equal(0, Scalar("cSite33401", "SELECT COUNT(*) FROM tblBlok WHERE BlokAdi = 'B Blok'"))

            ' F8 takes a collection for the chosen flat; closing that form reloads the ledger here.
            KeysIn(Function() Site.dgDaire, "F8")
            Assert.NotEqual("", WaitForWindow("Ödeme / Tahsilat Kaydet", 20))
            _ui.Run(Sub()
                        With Global.Site.NET.My.MyProject.Forms.frmCariHareket
                            Assert.Equal("Ali Veli", .lblDaireSahibi.Text)
                            Assert.Equal(Format(120, "N2"), .txtIslemMiktari.Text)
                        End With
                    End Sub)
            Assert.True(Focus("Ödeme / Tahsilat Kaydet"))
            Keys("F5")
            Assert.Equal(1, WaitForCount("cSite33401", "SELECT COUNT(*) FROM tblPara WHERE CariID = 1", 1))
            Assert.Equal(120, CInt(Scalar("cSite33401", "SELECT SUM(Miktar) FROM tblPara WHERE CariID = 1")))
            Keys("Escape")
            Assert.NotEqual("", WaitForWindow("Yazdırma Tercihi", 20))
            Assert.True(Click("No"))
            _ui.Run(Sub() Assert.Equal(Format(120, "N2"), Site.lblTahsilatToplami.Text))

            ' A right click on one of the flat's accruals reprints that accrual's slip.
            Execute("cSite33401", "INSERT INTO tblDaireTahakkuk (DaireID, TahakkukID, Tarih, IlkEndex, SonEndex, BirimFiyat, OdemeTarihi, Yazdir) VALUES (1, 3, '2026-11-01 00:00:00.000', 10, 30, 0.25, '2026-11-11 00:00:00.000', 0)")
            _ui.Run(Sub() Site.tcUyeDefteri.SelectedTab = Site.tpTahakkuklar)
            Dim output As IO.TextWriter = Console.Out, printed As New IO.StringWriter
            Console.SetOut(printed)
            Try
                ClickCell(_ui, Function() Site.dgDaireTahakkuk, "TarihDataGridViewTextBoxColumn1", 0, 3)
                Xdo("mousemove_relative 40 10 click 1")
                Answer("Print", "Return")
                Assert.True(Threading.SpinWait.SpinUntil(Function() printed.ToString().Contains("Printer: "), 20000))
            Finally
                Console.SetOut(output)
            End Try
            Assert.Contains("[spTahakkukFisi]", printed.ToString())
            Assert.Contains("A Blok | 1 | 1 | Ali Veli | ISINMA", printed.ToString())
        Finally
            _ui.Close(Sub() Global.Site.NET.My.MyProject.Forms.frmMain.Dispose())
            DropSeason("3401")
        End Try
    End Sub

    ''' <summary>
    ''' Opened a second time in the main window's MDI area (Sezon, Site İşlemleri), the screen
    ''' shows the site's row in its boxes and saves what is typed into them.
    ''' </summary>
    <Fact>
    Public Sub ASecondOpeningShowsAndSavesTheSiteBoxes()
        NewSeason("3402")
        Execute("cSite33402", "EXEC spInsertSystemItems")
        UseSeason("3402")
        _ui = New UiForm(Function() New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1000, 800)})
        Try
            For i As Integer = 1 To 2
                _ui.Run(Sub()
                            With Global.Site.NET.My.MyProject.Forms.frmSiteIslemleri
                                .MdiParent = _ui.Form
                                .Show()
                                .tcSite.SelectedTab = .tpSite
                            End With
                        End Sub)
                Assert.True(Click("Deneme Sitesi", 20))
                If i = 1 Then Keys("Escape")
            Next
            Keys("ctrl+a")
            TypeText("Gul Sitesi")
            Keys("F5")
            Assert.True(Click("OK"))
            Assert.Equal("Gul Sitesi", Scalar("cSite33402", "SELECT SiteAdi FROM tblSite"))
        Finally
            _ui.Close(Sub() Global.Site.NET.My.MyProject.Forms.frmMain.Dispose())
            DropSeason("3402")
        End Try
    End Sub

End Class
