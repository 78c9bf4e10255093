''' <summary>
''' Cash income and expenses, the day-end, bank accounts and bank names, bank movements and the
''' bank ledger, and maturing cheques: the main program's screens run in this process.
''' </summary>
Public Class CashBankTests

    Private Const Db As String = "cSite33701"
    Private _ui As UiForm

    ''' <summary>A season with a flat, a POS bank account, a second account and a bank name.</summary>
    Private Shared Sub NewSite()
        NewSeason("3701")
        Execute(Db, "EXEC spInsertSystemItems")
        Execute(Db, "INSERT INTO tblBlok (BlokAdi, KatSayisi, IlkKat, KatBasiDaire, BaslangicKapiNo) VALUES ('A Blok', 1, 1, 1, 1)")
        Execute(Db, "INSERT INTO tblDaire (BlokID, Kat, KapiNo, IlkBakiye, DaireSahibi) VALUES (1, 1, '1', 0, 'Ali Veli')")
        Execute(Db, "INSERT INTO tblUyeBorc (Tarih, BorcTipi, Aciklama, Miktar, Faiz, Vade, GelirID) VALUES ('2026-01-01 00:00:00.000', 'Ocak Aidatı', 'Aidat', 100, 0, '2099-01-28 00:00:00.000', 1)")
        Execute(Db, "INSERT INTO tblBanka (BankaID, Adi, HesapNo, Pos, DefaultPos, Silindi) VALUES (1, 'Ziraat', '111', 1, 1, 0)")
        Execute(Db, "INSERT INTO tblBanka (BankaID, Adi, HesapNo, Pos, DefaultPos, Silindi) VALUES (2, 'Garanti', '222', 0, 0, 0)")
        Execute(Db, "INSERT INTO tblPosFaiz (BankaID, Taksit, Vadeli, VadeliGun, Vadesiz, VadesizGun) VALUES (1, 1, 0, 0, 2, 1)")
        Execute(Db, "INSERT INTO tblPosFaiz (BankaID, Taksit, Vadeli, VadeliGun, Vadesiz, VadesizGun) VALUES (1, 3, 4, 90, 6, 1)")
        Execute(Db, "INSERT INTO tblBankalar (Adi) VALUES ('Ziraat')")
        UseSeason("3701")
    End Sub

    Private Sub CloseForms()
        _ui.Close(Sub()
                      Global.Site.NET.My.MyProject.Forms.frmReportViewer.Dispose()
                      Global.Site.NET.My.MyProject.Forms.frmMain.Dispose()
                  End Sub)
        DropSeason("3701")
    End Sub

    ''' <summary>Keys on a form's control (a closed message box leaves the keyboard nowhere).</summary>
    Private Sub Press(ByVal control As Control, ByVal title As String, ByVal keyNames As String)
        _ui.Run(Sub() control.Focus())
        Answer(title, keyNames)
    End Sub

    <Fact>
    Public Sub RecordsCashIncomeAndExpensesOfEachPaymentTypeAndPrintsASlip()
        NewSite()
        _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmKasaGelirGider)
        Dim kasa As Global.Site.NET.frmKasaGelirGider = CType(_ui.Form, Global.Site.NET.frmKasaGelirGider)
        Dim output As IO.TextWriter = Console.Out
        Try
            ' No amount (the Tahsilat box emptied, F5 while still in it), then no operation: the
            ' code's messages, nothing saved.
            Press(kasa.txtTahsilat, "Kasa Gelir Giderleri", "ctrl+a BackSpace F5")
            Answer("Uyarı", "Return")
            _ui.Run(Sub() kasa.txtTahsilat.Text = Format(500, "N2"))
            Press(kasa.txtAciklama, "Kasa Gelir Giderleri", "F5")
            Assert.True(Click("OK"))

            ' Cash income: Cancel at the slip question saves nothing and keeps what was typed.
            _ui.Run(Sub() kasa.cbIslem.Text = "Kira Geliri")
            Press(kasa.txtAciklama, "Kasa Gelir Giderleri", "F5")
            Answer("İşlem Onay", "Escape")
            _ui.Run(Sub()
                        Assert.Equal(Format(500, "N2"), kasa.txtTahsilat.Text)
                        Assert.Equal("Kira Geliri", kasa.cbIslem.Text)
                    End Sub)
            Assert.Equal(0, Scalar(Db, "SELECT COUNT(*) FROM tblPara"))

            ' Then saved, its slip printed.
            Dim printed As New IO.StringWriter
            Console.SetOut(printed)
            Press(kasa.txtAciklama, "Kasa Gelir Giderleri", "F5")
            Answer("İşlem Onay", "Return")
            Answer("Print", "Return")
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara WHERE IslemTipi = 3 AND Cikis = 0 AND OdemeTipi = 1 AND Durumu = 0 AND Miktar = 500 AND Islem = 'Kira Geliri' AND TahsilatTarihi IS NOT NULL", 1))
            Dim until As Date = Now.AddSeconds(20)
            While Not printed.ToString().Contains("[tblSite]") AndAlso Now < until
                Threading.Thread.Sleep(300)
            End While
            Console.SetOut(output)
            Assert.Contains("rptKasaIslemFisi", printed.ToString())
            Assert.Contains("Kira Geliri |  | 500 | 0 | Nakit", printed.ToString())

            ' A cheque paid out, with its document and our bank.
            _ui.Run(Sub()
                        kasa.cbIslem.Text = "Boya"
                        kasa.txtOdenen.Text = Format(300, "N2")
                        kasa.cbOdemeTipi.SelectedValue = 2
                    End Sub)
            Press(kasa.txtAciklama, "Kasa Gelir Giderleri", "F5")
            Assert.True(Focus("Evrak Kayıt Bilgiler"))
            _ui.Run(Sub()
                        With Global.Site.NET.My.MyProject.Forms.frmBelgeKaydet
                            .txtEvrakNo.Text = "CK-9"
                            .mskVade.Text = New Date(2027, 2, 1).ToShortDateString
                            .cbBanka.SelectedValue = 2
                        End With
                    End Sub)
            Keys("F5")
            Answer("İşlem Onay", "Tab Return")
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara WHERE OdemeTipi = 2 AND Cikis = 1 AND Miktar = 300 AND BelgeNo = 'CK-9' AND BankaID = 2 AND Durumu = 1 AND TahsilatTarihi IS NULL", 1))

            ' A card income on the POS account in 3 instalments, Komisyonlu left unticked: three
            ' equal rows and the 3-instalment Vadeli deduction.
            _ui.Run(Sub()
                        kasa.cbIslem.Text = "Kira Geliri"
                        kasa.txtTahsilat.Text = Format(300, "N2")
                        kasa.cbOdemeTipi.SelectedValue = 4
                    End Sub)
            Press(kasa.txtAciklama, "Kasa Gelir Giderleri", "F5")
            ' From the card number: the bank, then the instalments.
            Answer("Pos Kayıt Bilgileri", "Tab Tab ctrl+a")
            TypeText("3")
            Keys("Tab F5")
            Answer("İşlem Onay", "Tab Return")
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara WHERE OdemeTipi = 4 AND Cikis = 0 AND Miktar = 300 AND BankaID = 1 AND PosID IS NOT NULL", 1))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblPosUst WHERE Tutar = 300 AND BankaID = 1 AND CariID = 0 AND TaksitAdedi = 3 AND KesintiMiktari = 12"))
            Assert.Equal(3, Scalar(Db, "SELECT COUNT(*) FROM tblPosAlt WHERE Miktar = 100"))

            ' A transfer paid out of a bank account.
            _ui.Run(Sub()
                        kasa.cbIslem.Text = "Elektrik Faturası"
                        kasa.txtOdenen.Text = Format(150, "N2")
                        kasa.cbOdemeTipi.SelectedValue = 5
                    End Sub)
            Press(kasa.txtAciklama, "Kasa Gelir Giderleri", "F5")
            Assert.True(Focus("Evrak Kayıt Bilgiler"))
            _ui.Run(Sub() Global.Site.NET.My.MyProject.Forms.frmBelgeKaydet.cbBanka.SelectedValue = 2)
            Keys("F5")
            Answer("İşlem Onay", "Tab Return")
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara WHERE OdemeTipi = 5 AND Cikis = 1 AND Miktar = 150 AND BankaID = 2 AND Durumu = 0 AND TahsilatTarihi IS NOT NULL", 1))
            Assert.Equal(4, Scalar(Db, "SELECT COUNT(*) FROM tblPara WHERE IslemTipi = 3"))
        Finally
            Console.SetOut(output)
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub DefinesABankAccountWithPosRatesAndABankName()
        NewSite()
        _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmBankaTanitimi)
        Dim tanitim As Global.Site.NET.frmBankaTanitimi = CType(_ui.Form, Global.Site.NET.frmBankaTanitimi)
        Try
            ' A third account, a POS one, and with it chosen, the rate of two instalments, typed
            ' into the grids.
            ClickCell(_ui, Function() tanitim.dgBanka, "Adi")
            TypeText("Halkbank")
            Keys("Tab Tab")
            TypeText("333")
            Keys("Tab Tab space")
            ClickCell(_ui, Function() tanitim.dgPosFaiz, "Taksit")
            Keys("2 Tab 3 Tab")
            Press(tanitim.dgBanka, "Banka Hesabı Tanıtımı", "F5")
            Assert.True(Click("OK"))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblBanka WHERE BankaID = 3 AND Adi = 'Halkbank' AND HesapNo = '333' AND Pos = 1 AND Silindi = 0"))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblPosFaiz WHERE BankaID = 3 AND Taksit = 2 AND Vadeli = 3"))
            Assert.Equal(3, Scalar(Db, "SELECT COUNT(*) FROM tblPosFaiz"))
            ' The first account's rates stay its own.
            _ui.Run(Sub()
                        tanitim.dgBanka.CurrentCell = tanitim.dgBanka.Rows(0).Cells("Adi")
                        Assert.Equal("BankaID=1", CType(tanitim.dgPosFaiz.DataSource, DataView).RowFilter)
                    End Sub)
            Press(tanitim.dgBanka, "Banka Hesabı Tanıtımı", "Escape")
            Assert.True(_ui.Ended(20))

            _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmBankalar)
            Dim bankalar As Global.Site.NET.frmBankalar = CType(_ui.Form, Global.Site.NET.frmBankalar)
            ' The new row clicked twice (its editor opened) but nothing typed: Kaydet saves no bank.
            ClickCell(_ui, Function() bankalar.dgBankalar, "Adi")
            ClickCell(_ui, Function() bankalar.dgBankalar, "Adi", 1)
            ClickTool(_ui, Function() bankalar.tsBar, "{F5}")
            Assert.True(Click("OK"))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblBankalar"))
            ' A name typed into the new row and taken back with Escape, then a click on the grid's
            ' last row: no bank either.
            ClickCell(_ui, Function() bankalar.dgBankalar, "Adi")
            TypeText("x")
            Keys("Escape")
            ClickCell(_ui, Function() bankalar.dgBankalar, "Adi")
            ClickTool(_ui, Function() bankalar.tsBar, "{F5}")
            Assert.True(Click("OK"))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblBankalar"))
            ' A name typed, the new row below it clicked at once, a second name: two banks; the
            ' first then renamed in the same window.
            ClickCell(_ui, Function() bankalar.dgBankalar, "Adi")
            TypeText("Akbank")
            ClickCell(_ui, Function() bankalar.dgBankalar, "Adi")
            TypeText("Halkbank")
            Press(bankalar.dgBankalar, "Bankalar Listesi", "F5")
            Assert.True(Click("OK"))
            Assert.Equal(2, Scalar(Db, "SELECT COUNT(*) FROM tblBankalar WHERE Adi IN ('Akbank', 'Halkbank')"))
            ClickCell(_ui, Function() bankalar.dgBankalar, "Adi", 1)
            TypeText("Vakif")
            Press(bankalar.dgBankalar, "Bankalar Listesi", "F5")
            Assert.True(Click("OK"))
            Assert.Equal(3, Scalar(Db, "SELECT COUNT(*) FROM tblBankalar"))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblBankalar WHERE Adi = 'Vakif'"))
            ' The last of the three chosen by its row header and deleted with the grid's own Delete,
            ' then a click on the first: two banks, Halkbank gone.
            ClickCell(_ui, Function() bankalar.dgBankalar, "", 2)
            Keys("Delete")
            ClickCell(_ui, Function() bankalar.dgBankalar, "Adi", 0)
            Press(bankalar.dgBankalar, "Bankalar Listesi", "F5")
            Assert.True(Click("OK"))
            Assert.Equal(2, Scalar(Db, "SELECT COUNT(*) FROM tblBankalar"))
            Assert.Equal(0, Scalar(Db, "SELECT COUNT(*) FROM tblBankalar WHERE Adi = 'Halkbank'"))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub SavesDepositsWithdrawalsAndTransfersAfterTheirChecks()
        NewSite()
        _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmBankaHareket)
        Dim hareket As Global.Site.NET.frmBankaHareket = CType(_ui.Form, Global.Site.NET.frmBankaHareket)
        Try
            ' No bank, then no amount: refused with the code's messages.
            _ui.Run(Sub()
                        hareket.cbBanka.SelectedIndex = -1
                        hareket.cbBanka.SelectedIndex = -1
                    End Sub)
            Press(hareket.txtAciklama, "Banka Hareketi", "F5")
            Answer("Site.NET3 Banka Hareketi", "Return")
            _ui.Run(Sub() hareket.cbBanka.SelectedValue = 1)
            Press(hareket.txtAciklama, "Banka Hareketi", "F5")
            Answer("Site.NET3 Banka Hareketi", "Return")
            Assert.Equal(0, Scalar(Db, "SELECT COUNT(*) FROM tblBankaHareket"))

            ' A deposit, then a withdrawal with a charge, on the first account.
            _ui.Run(Sub()
                        hareket.cbBanka.SelectedValue = 1
                        hareket.txtYatan.Text = Format(1000, "N2")
                    End Sub)
            Press(hareket.txtAciklama, "Banka Hareketi", "F5")
            Answer("Kayıt Onay", "Return")
            Assert.True(Click("OK"))
            _ui.Run(Sub()
                        hareket.cbBanka.SelectedValue = 1
                        hareket.txtCekilen.Text = Format(200, "N2")
                        hareket.txtKesinti.Text = Format(5, "N2")
                    End Sub)
            Press(hareket.txtAciklama, "Banka Hareketi", "F5")
            Answer("Kayıt Onay", "Return")
            Assert.True(Click("OK"))
            Assert.Equal(2, WaitForCount(Db, "SELECT COUNT(*) FROM tblBankaHareket WHERE Tipi = 0 AND BankaID = 1", 2))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblBankaHareket WHERE Yatan = 1000 AND Cekilen = 0"))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblBankaHareket WHERE Cekilen = 200 AND Masraf = 5"))

            ' Cash taken to the second account.
            _ui.Run(Sub()
                        hareket.cbIslem.SelectedValue = 2
                        hareket.cbBanka.SelectedValue = 2
                        hareket.txtYatan.Text = Format(300, "N2")
                    End Sub)
            Press(hareket.txtAciklama, "Banka Hareketi", "F5")
            Answer("Kayıt Onay", "Return")
            Assert.True(Click("OK"))
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblBankaHareket WHERE Tipi = 2 AND BankaID = 2 AND Yatan = 300 AND CariID IS NULL", 1))

            ' Bank to bank: the same bank twice is refused, then from the first into the second.
            _ui.Run(Sub()
                        hareket.cbIslem.SelectedIndex = 2
                        hareket.cbBanka.SelectedValue = 2
                        hareket.txtYatan.Text = Format(400, "N2")
                    End Sub)
            Press(hareket.txtAciklama, "Banka Hareketi", "F5")
            Answer("Mükerrer Banka", "Return")
            _ui.Run(Sub() hareket.cbBanka2.SelectedValue = 1)
            Press(hareket.txtAciklama, "Banka Hareketi", "F5")
            Answer("Kayıt Onay", "Return")
            Assert.True(Click("OK"))
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblBankaHareket WHERE Tipi = 3 AND BankaID = 2 AND CariID = 1 AND Yatan = 400", 1))
            Assert.Equal(4, Scalar(Db, "SELECT COUNT(*) FROM tblBankaHareket"))
        Finally
            CloseForms()
        End Try
    End Sub

    ''' <summary>The first grid row whose column holds value.</summary>
    Private Function RowOf(ByVal grid As DataGridView, ByVal column As String, ByVal value As Object) As Integer
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso value.Equals(r.Cells(column).Value)).Index
    End Function

    <Fact>
    Public Sub TheBankLedgerListsFiltersTotalsAndDeletes()
        NewSite()
        Execute(Db, "INSERT INTO tblBankaHareket (Tarih, BankaID, Yatan, Cekilen, Masraf, Tipi) VALUES ('2026-12-01 00:00:00.000', 1, 1000, 0, 0, 0)")
        Execute(Db, "INSERT INTO tblBankaHareket (Tarih, BankaID, Yatan, Cekilen, Masraf, Tipi) VALUES ('2026-12-02 00:00:00.000', 1, 0, 200, 5, 0)")
        Execute(Db, "INSERT INTO tblBankaHareket (Tarih, BankaID, Yatan, Cekilen, Masraf, Tipi) VALUES ('2026-12-03 00:00:00.000', 2, 300, 0, 0, 2)")
        ' 400 from the first account into the second.
        Execute(Db, "INSERT INTO tblBankaHareket (Tarih, BankaID, CariID, Yatan, Cekilen, Masraf, Tipi) VALUES ('2026-12-04 00:00:00.000', 2, 1, 400, 0, 0, 3)")
        ' A card collection of 200 in two instalments, commission 4.
        Execute(Db, "INSERT INTO tblPosUst (PosID, Tarih, CariID, BankaID, KesintiMiktari, TaksitAdedi, Tutar) VALUES (1, '2026-12-01 00:00:00.000', 1, 1, 4, 2, 200)")
        Execute(Db, "INSERT INTO tblPosAlt (PosID, Tarih, Miktar) VALUES (1, '2026-12-05 00:00:00.000', 100)")
        Execute(Db, "INSERT INTO tblPosAlt (PosID, Tarih, Miktar) VALUES (1, '2026-12-06 00:00:00.000', 100)")
        _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmBankaHesapDefteri)
        Dim defter As Global.Site.NET.frmBankaHesapDefteri = CType(_ui.Form, Global.Site.NET.frmBankaHesapDefteri)
        Try
            ' Every bank: both sides of the transfer and each instalment with its commission.
            _ui.Run(Sub()
                        Assert.Equal(7, defter.dvBanka.Count)
                        Assert.Equal(Format(1900, "N2"), defter.tssYatan.Text)
                        Assert.Equal(Format(600, "N2"), defter.tssCekilen.Text)
                        Assert.Equal(Format(9, "N2"), defter.tssMasraf.Text)
                        Assert.Equal(Format(1291, "N2"), defter.tssNet.Text)
                        defter.cbBanka.SelectedValue = 1
                    End Sub)
            _ui.Run(Sub()
                        Assert.Equal(5, defter.dvBanka.Count)
                        Assert.Equal(Format(591, "N2"), defter.tssNet.Text)
                    End Sub)
            Assert.True(Click("&Çekilenler"))
            _ui.Run(Sub()
                        Assert.Equal(2, defter.dvBanka.Count)
                        Assert.Equal(Format(0, "N2"), defter.tssYatan.Text)
                    End Sub)
            Assert.True(Click("&Hepsi"))

            ' A POS instalment is refused here; a movement of the account is deleted.
            _ui.Run(Sub() defter.dgBanka.CurrentCell = defter.dgBanka.Rows(RowOf(defter.dgBanka, "cTipi", CByte(1))).Cells("cAciklama"))
            Press(defter.dgBanka, "Banka Hesap Defteri", "F4")
            Answer("Silme Onay", "Return")
            Assert.True(Click("OK"))
            _ui.Run(Sub() defter.dgBanka.CurrentCell = defter.dgBanka.Rows(RowOf(defter.dgBanka, "cCekilen", 200D)).Cells("cAciklama"))
            Press(defter.dgBanka, "Banka Hesap Defteri", "F4")
            Answer("Silme Onay", "Return")
            Assert.Equal(3, WaitForCount(Db, "SELECT COUNT(*) FROM tblBankaHareket WHERE Cekilen = 0", 3))
            Assert.Equal(3, Scalar(Db, "SELECT COUNT(*) FROM tblBankaHareket"))
            Assert.Equal(2, Scalar(Db, "SELECT COUNT(*) FROM tblPosAlt"))

            ' F9: the listed rows and the account's name in the report.
            Press(defter.dgBanka, "Banka Hesap Defteri", "F9")
            Dim report As String = ViewerText(_ui)
            Assert.Contains("rptBankaHesapDefteri", report)
            Assert.Contains("Banka: ""Ziraat 111""", report)
            Assert.Contains("Pos Cihazı | 100.0000 | 0.0000", report)
            Assert.DoesNotContain("| 200.0000 |", report)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub TheDayEndShowsBothListsWithFiltersBalancesAndADeletion()
        NewSite()
        Dim dayOf As String = "'" & Today.ToString("yyyy-MM-dd") & " 09:00:00.000'"
        Dim earlier As String = "'" & Today.AddDays(-10).ToString("yyyy-MM-dd") & " 00:00:00.000'"
        ' Carried over: cash income of 1000 and a member's cash collection of 100, a deposit of 500.
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Islem, Tarih, TahsilatTarihi, Miktar, OdemeTipi, Cikis, Durumu) VALUES (0, 0, 3, 'Kira Geliri', " & earlier & ", " & earlier & ", 1000, 1, 0, 0)")
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, TahsilatTarihi, Miktar, OdemeTipi, Cikis, Durumu) VALUES (1, 1000011, 0, " & earlier & ", " & earlier & ", 100, 1, 0, 0)")
        Execute(Db, "INSERT INTO tblBankaHareket (Tarih, BankaID, Yatan, Cekilen, Masraf, Tipi) VALUES (" & earlier & ", 1, 500, 0, 0, 0)")
        ' Today: a cash expense of 200, a member's cheque of 50 due today, 300 of the cash taken to the bank.
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Islem, Tarih, TahsilatTarihi, Miktar, OdemeTipi, Cikis, Durumu) VALUES (0, 0, 3, 'Temizlik', " & dayOf & ", " & dayOf & ", 200, 1, 1, 0)")
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, Vade, Miktar, OdemeTipi, Cikis, Durumu, BelgeNo) VALUES (1, 1000011, 0, " & dayOf & ", " & dayOf & ", 50, 2, 0, 1, 'CK-5')")
        Execute(Db, "INSERT INTO tblBankaHareket (Tarih, BankaID, Yatan, Cekilen, Masraf, Tipi) VALUES (" & dayOf & ", 1, 300, 0, 0, 2)")
        _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmGunSonu)
        Dim gun As Global.Site.NET.frmGunSonu = CType(_ui.Form, Global.Site.NET.frmGunSonu)
        Dim detayli As DataGridView = CType(gun.Controls.Find("dgDetayli", True)(0), DataGridView)
        Try
            ' Today, every movement: the cheque comes in, the expense and the transfer go out.
            _ui.Run(Sub()
                        Assert.Equal(3, detayli.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                        Assert.Equal(Format(50, "N2"), gun.lblGelir.Text)
                        Assert.Equal(Format(500, "N2"), gun.lblGider.Text)
                        Assert.Equal(Format(1100, "N2"), gun.lblDevredenKasa.Text)
                        Assert.Equal(Format(-500, "N2"), gun.lblGunlukKasa.Text)
                        Assert.Equal(Format(600, "N2"), gun.lblToplamKasa.Text)
                        Assert.Equal(Format(500, "N2"), gun.lblDevredenBanka.Text)
                        Assert.Equal(Format(300, "N2"), gun.lblGunlukBanka.Text)
                        Assert.Equal(Format(800, "N2"), gun.lblToplamBanka.Text)
                        Assert.Equal(Format(50, "N2"), gun.lblVadedekiGelir.Text)
                        detayli.CurrentCell = detayli.Rows(RowOf(detayli, "cTableID", CByte(2))).Cells(0)
                    End Sub)

            ' F4 deletes the transfer from the bank movements.
            Press(detayli, "Gün Sonu Raporu", "F4")
            Answer("Silme Onay", "Return")
            Assert.Equal(1, WaitForCount(Db, "SELECT 2 - COUNT(*) FROM tblBankaHareket", 1))
            Assert.Equal(0, Scalar(Db, "SELECT COUNT(*) FROM tblBankaHareket WHERE Tipi = 2"))
            _ui.Run(Sub()
                        Assert.Equal(Format(200, "N2"), gun.lblGider.Text)
                        Assert.Equal(Format(900, "N2"), gun.lblToplamKasa.Text)
                        ' The cash list: the cheque did not pass through the cash.
                        gun.tcKasa.SelectedTab = gun.tcKasa.TabPages("tpKasaIslemleri")
                    End Sub)
            _ui.Run(Sub()
                        Assert.Equal(Format(0, "N2"), gun.lblGelir.Text)
                        Assert.Equal(Format(200, "N2"), gun.lblGider.Text)
                        ' Site incomes only, then cash expenses, then one operation.
                        CType(gun.Controls.Find("cbIslemler", True)(0), ComboBox).SelectedIndex = 0
                        Assert.Equal(Format(0, "N2"), gun.lblGider.Text)
                        CType(gun.Controls.Find("cbIslemler", True)(0), ComboBox).SelectedIndex = 1
                        Assert.Equal(Format(200, "N2"), gun.lblGider.Text)
                        gun.cbIslemTipi.SelectedIndex = CType(gun.cbIslemTipi.DataSource, DataTable).Rows.IndexOf(CType(gun.cbIslemTipi.DataSource, DataTable).Select("KasaIslem = 'Kira Geliri'")(0))
                        Assert.Equal(0D, CDec(gun.lblGider.Text))
                        ' The dates changed while the operation is chosen, then the operation cleared.
                        gun.dtTarih2.Value = Today.AddDays(1)
                        gun.cbIslemTipi.SelectedIndex = -1
                        gun.cbIslemTipi.SelectedIndex = -1
                        Assert.Equal(Format(200, "N2"), gun.lblGider.Text)
                    End Sub)
            ' F4 on the day-end tab deletes nothing, and the screen goes on.
            _ui.Run(Sub() gun.tcKasa.SelectedTab = gun.tcKasa.TabPages("tpGunSonu"))
            Press(gun.tcKasa, "Gün Sonu Raporu", "F4")
            _ui.Run(Sub() gun.tcKasa.SelectedTab = gun.tcKasa.TabPages("tpKasaIslemleri"))
            Assert.Equal(4, Scalar(Db, "SELECT COUNT(*) FROM tblPara"))
            ' What came in: nothing.
            Assert.True(Click("&Girenler"))
            _ui.Run(Sub()
                        Assert.Equal(Format(0, "N2"), gun.lblGider.Text)
                        CType(gun.Controls.Find("rbHepsi", True)(0), RadioButton).Checked = True
                    End Sub)

            ' F9: the listed rows with the balances as its formulas.
            Press(detayli, "Gün Sonu Raporu", "F9")
            Dim report As String = ViewerText(_ui)
            Assert.Contains("rptGunSonuDetayli", report)
            Assert.Contains("fBaslik: ""Gün Sonu Kasa Raporu""", report)
            Assert.Contains("fToplamKasa: """ & Format(900, "N2") & """", report)
            Assert.Contains("Temizlik | Kasa İşlemi", report)
        Finally
            CloseForms()
        End Try
    End Sub

    ''' <summary>Opens the options of a listed cheque (Enter), chooses one by its button and saves it (the toolbar's Kaydet, Yes).</summary>
    Private Sub SetCheque(ByVal grid As DataGridView, ByVal paraID As Integer, ByVal status As String, Optional ByVal kasa As String = "", Optional ByVal choose As Action = Nothing)
        _ui.Run(Sub() grid.CurrentCell = grid.Rows(RowOf(grid, "cParaID", paraID)).Cells("cAdi"))
        Press(grid, "Vadedekiler Raporu", "Return")
        Assert.NotEqual("", WaitForWindow("Çek / Senet Durumu", 20))
        Assert.True(Click(status))
        If kasa <> "" Then _ui.Run(Sub() Application.OpenForms.OfType(Of Global.Site.NET.frmCekSenetSecenek).First().cbKasa.Text = kasa)
        If choose IsNot Nothing Then choose()
        ClickTool(_ui, Function() Application.OpenForms.OfType(Of Global.Site.NET.frmCekSenetSecenek).First().tsBar, "{F5}")
        Answer("Kayıt Onay", "Return")
    End Sub

    <Fact>
    Public Sub CollectsBanksEndorsesAndBouncesMaturingCheques()
        NewSite()
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Islem, Tarih, TahsilatTarihi, Miktar, OdemeTipi, Cikis, Durumu) VALUES (0, 0, 3, 'Tamirci', '2026-12-01 00:00:00.000', '2026-12-01 00:00:00.000', 80, 1, 1, 0)")
        ' Four cheques of the member, as frmCariHareket takes them.
        For i As Integer = 1 To 4
            Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, Vade, Miktar, Iskonto, OdemeTipi, Cikis, Durumu, BelgeNo, BankaID, Kasasiz, PrintID) VALUES (1, 1000011, 0, '2026-12-01 00:00:00.000', '2027-01-0" & i & " 00:00:00.000', " & (10 * i) & ", 0, 2, 0, 1, 'CK-" & i & "', 1, 0, 1)")
        Next
        _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmVadedekiler)
        Dim grid As DataGridView = CType(_ui.Form, Global.Site.NET.frmVadedekiler).dgVadedekiler
        Try
            _ui.Run(Sub()
                        Assert.Equal(4, grid.Rows.Count)
                        Assert.Equal("Ali Veli", grid.Rows(0).Cells("cAdi").Value)
                    End Sub)
            SetCheque(grid, 2, "Tahsil Edildi")
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara WHERE ParaID = 2 AND Durumu = 0 AND TahsilatTarihi IS NOT NULL", 1))
            ' At the bank on the account chosen in its list (Ziraat, below Garanti): a deposit of its amount there.
            SetCheque(grid, 3, "Bankada", choose:=Sub()
                                                      Assert.True(ClickBeside("Banka Hesabı:", 60, 27))
                                                      Keys("Down Return")
                                                  End Sub)
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara WHERE ParaID = 3 AND Durumu = 2", 1))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblBankaHareket WHERE BankaID = 1 AND Yatan = 20 AND Cekilen = 0 AND Tipi = 0 AND Aciklama = 'Ali Veli CK-2 nolu evrak bankaya verildi'"))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblBankaHareket"))
            SetCheque(grid, 5, "Karşılıksız")
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara WHERE ParaID = 5 AND Durumu = 4", 1))

            ' Endorsed to a cash expense: a new outgoing row of the same cheque, on a new receipt.
            SetCheque(grid, 4, "Ciro Edildi", "Tamirci")
            Answer("Yazdırma Tercihi", "Tab Return")
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara WHERE ParaID = 4 AND Durumu = 3 AND Aciklama = 'Tamirci Hesabına ciro edildi'", 1))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblPara WHERE IslemTipi = 3 AND Cikis = 1 AND Durumu = 1 AND OdemeTipi = 2 AND Miktar = 30 AND BelgeNo = 'CK-3' AND BankaID = 1 AND Islem = 'Tamirci' AND Aciklama = 'Ali Veli Hesabından ciro edilen evrak' AND PrintID = 2"))

            ' Left to follow: the cheque at the bank and the endorsed one to pay.
            _ui.Run(Sub()
                        Assert.Equal(2, grid.Rows.Count)
                        Assert.Equal(20D, CDec(grid.Rows(RowOf(grid, "cParaID", 3)).Cells("cTahsilat").Value))
                        Assert.Equal(30D, CDec(grid.Rows(RowOf(grid, "cParaID", 6)).Cells("cOdeme").Value))
                    End Sub)
        Finally
            CloseForms()
        End Try
    End Sub

End Class
