''' <summary>
''' Member collections and payments (frmCariHareket, run in this process as the main program's
''' default instance), the receipt's drawing, the member list, and the collections report.
''' </summary>
Public Class CollectionTests

    ''' <summary>
    ''' The database of the season that NewSite creates; every Execute, Scalar and WaitForCount in
    ''' these tests queries it.
    ''' </summary>
    Private Const Db As String = "cSite33501"
    ''' <summary>
    ''' Set by Open, or directly by the report tests. CloseForms closes whatever form it holds.
    ''' </summary>
    Private _ui As UiForm

    ''' <summary>
    ''' Only valid after Open. Call it inside _ui.Run, because the form's controls belong to the UI
    ''' thread that created them.
    ''' </summary>
    Private Function Cari() As Global.Site.NET.frmCariHareket
        Return CType(_ui.Form, Global.Site.NET.frmCariHareket)
    End Function

    ''' <summary>A season with two flats of one block, two dues, a bank for cheques and a POS bank.</summary>
    Private Shared Sub NewSite()
        ' The season and its database are created first; UseSeason at the end selects it only
        ' after every row below exists.
        NewSeason("3501")
        Execute(Db, "EXEC spInsertSystemItems")
        ' One block with one floor and two flats per floor. That matches the two flats inserted
        ' next, which become DaireID 1 and 2 and codes "1" and "2".
        Execute(Db, "INSERT INTO tblBlok (BlokAdi, KatSayisi, IlkKat, KatBasiDaire, BaslangicKapiNo) VALUES ('A Blok', 1, 1, 2, 1)")
        Execute(Db, "INSERT INTO tblDaire (BlokID, Kat, KapiNo, IlkBakiye, DaireSahibi, KimlikNo, EvTel) VALUES (1, 1, '1', 0, 'Ali Veli', '12345678901', '2125550001')")
        Execute(Db, "INSERT INTO tblDaire (BlokID, Kat, KapiNo, IlkBakiye, DaireSahibi) VALUES (1, 1, '2', 0, 'Ayşe Kara')")
        ' Both dues fall due far in the future, so they accrue no interest. Each flat therefore
        ' owes exactly 100 + 100 = 200.
        Execute(Db, "INSERT INTO tblUyeBorc (Tarih, BorcTipi, Aciklama, Miktar, Faiz, Vade, GelirID) VALUES ('2026-01-01 00:00:00.000', 'Ocak Aidatı', 'Aidat', 100, 0, '2099-01-28 00:00:00.000', 1)")
        Execute(Db, "INSERT INTO tblUyeBorc (Tarih, BorcTipi, Aciklama, Miktar, Faiz, Vade, GelirID) VALUES ('2026-02-01 00:00:00.000', 'Şubat Aidatı', 'Aidat', 100, 0, '2099-02-28 00:00:00.000', 1)")
        ' This is the first row of tblBankalar. The cheque test expects BankaID = 1, meaning this
        ' bank is taken without being chosen.
        Execute(Db, "INSERT INTO tblBankalar (Adi) VALUES ('Ziraat')")
        ' A POS bank marked as the default. The card test never picks a bank, yet it expects
        ' BankaID = 7 on the POS header.
        Execute(Db, "INSERT INTO tblBanka (BankaID, Adi, Pos, DefaultPos, Silindi) VALUES (7, 'Pos Bankası', 1, 1, 0)")
        Execute(Db, "INSERT INTO tblPosFaiz (BankaID, Taksit, Vadeli, VadeliGun, Vadesiz, VadesizGun) VALUES (7, 3, 2, 30, 1, 1)")
        UseSeason("3501")
    End Sub

    ''' <summary>
    ''' blnTahsilat True records a collection; False records a payment, saved with Cikis = 1 in
    ''' RefusesAMissingFlat….
    ''' </summary>
    Private Sub Open(ByVal blnTahsilat As Boolean)
        ' The lambda runs on the UI thread that UiForm starts. My.Forms keeps default instances
        ' per thread, so the instance fetched here is the one that later _ui.Run calls reach.
        _ui = New UiForm(Function()
                             ' The flag is set on the default instance before it is returned and
                             ' shown, so the form's start-up already sees it.
                             Global.Site.NET.My.MyProject.Forms.frmCariHareket.blnTahsilat = blnTahsilat
                             Return Global.Site.NET.My.MyProject.Forms.frmCariHareket
                         End Function)
    End Sub

    ''' <summary>Types the flat's id and Enter, as the user does.</summary>
    Private Sub LoadFlat(ByVal id As String)
        ' The code is written and the box focused on the UI thread. The Return is sent through the
        ' display, so the form runs its own key handling for the lookup.
        _ui.Run(Sub()
                    Cari.txtDaireKodu.Text = id
                    Cari.txtDaireKodu.Focus()
                End Sub)
        Assert.True(Focus("Ödeme / Tahsilat Kaydet"))
        Keys("Return")
    End Sub

    ''' <summary>F5 after a click in the amount box, which makes the form active again after a dialog.</summary>
    Private Sub PressF5()
        ' 140 pixels right of the label lands on the amount box itself.
        Assert.True(ClickBeside("İşlem Miktarı:", 140))
        Keys("F5")
    End Sub

    ''' <summary>Chooses the first open debt again, which shows its remainder (a save clears it).</summary>
    Private Sub ChooseDebt()
        ' Setting -1 first guarantees that setting 0 raises a change even when item 0 is already
        ' selected. That change refills the amount with the debt's remainder.
        Cari.cbBorc.SelectedIndex = -1
        Cari.cbBorc.SelectedIndex = 0
    End Sub

    Private Sub CloseForms()
        ' Closing disposes frmMain's default instance on the UI thread along with the open forms.
        ' The season is dropped only after that, so no form still holds its database.
        _ui.Close(Sub() Global.Site.NET.My.MyProject.Forms.frmMain.Dispose())
        DropSeason("3501")
    End Sub

    <Fact>
    Public Sub TakesCashChequeAndCardCollectionsOnOneReceipt()
        NewSite()
        Open(True)
        Try
            LoadFlat("1")
            _ui.Run(Sub()
                        Assert.Equal("Ali Veli", Cari.lblDaireSahibi.Text)
                        Assert.Equal("A Blok Kat: 1 No: 1", Cari.lblAdresi.Text)
                        Assert.Equal("Borç Bakiyesi:", Cari.lblBakiyeBaslik.Text)
                        ' The two dues of 100 each, neither overdue.
                        Assert.Equal(Format(200, "N2"), Cari.lblBakiye.Text)
                        ' The first open debt, with its remainder as the amount.
                        Assert.Equal(Format(100, "N2"), Cari.txtIslemMiktari.Text)
                    End Sub)

            ' Cash: collected today against January's due.
            PressF5()
            ' The save runs on the form's thread after the key press, so the test waits for the
            ' row instead of reading at once.
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara", 1))
            ' OdemeTipi 1 is the type the form starts with, since only the amount was left as it
            ' came. Durumu 0 and a TahsilatTarihi mark the cash as already collected.
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblPara WHERE OdemeTipi = 1 AND Durumu = 0 AND Miktar = 100 AND TahsilatTarihi IS NOT NULL AND Cikis = 0 AND IslemID = 1000011"))
            ' 200 − 100 paid leaves 100.
            _ui.Run(Sub() Assert.Equal(Format(100, "N2"), Cari.lblBakiye.Text))

            ' A card in three instalments: one POS header and a monthly instalment from its due date.
            _ui.Run(Sub()
                        ' Must run on the UI thread, because ChooseDebt touches the combo box
                        ' directly.
                        ChooseDebt()
                        ' 4 selects the card, which makes F5 open the POS dialog instead of saving
                        ' at once.
                        Cari.cbOdemeTipi.SelectedValue = 4
                        Cari.txtIslemMiktari.Text = Format(30, "N2")
                    End Sub)
            ' F5 opens the POS dialog; the second F5 below is sent to that dialog.
            PressF5()
            Assert.True(Focus("Pos Kayıt Bilgileri"))
            _ui.Run(Sub()
                        ' The dialog's default instance is on the UI thread, so it is reached
                        ' inside Run.
                        With Global.Site.NET.My.MyProject.Forms.frmPosKaydet
                            .nuTaksit.Value = 3
                            .txtEvrakNo.Text = "4000"
                            .mskVade.Text = New Date(2027, 1, 31).ToShortDateString
                        End With
                    End Sub)
            Keys("F5")
            ' The card adds one tblPara row, linked to its POS header through PosID.
            Assert.Equal(2, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara", 2))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblPosUst WHERE TaksitAdedi = 3 AND Tutar = 30 AND BankaID = 7 AND CariID = 1"))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblPara WHERE OdemeTipi = 4 AND PosID = (SELECT PosID FROM tblPosUst)"))
            ' 30 split over 3 instalments gives three rows of 10.
            Assert.Equal(3, Scalar(Db, "SELECT COUNT(*) FROM tblPosAlt WHERE Miktar = 10"))
            ' The instalments go month by month from a due date on the 31st. A later one falls in
            ' February, which has no 31st, so it must land on February's last day.
            Assert.Equal("2027-02-28", CDate(Scalar(Db, "SELECT Tarih FROM tblPosAlt WHERE Tarih > '2027-02-01'")).ToString("yyyy-MM-dd"))

            ' A cheque with its document: due date, number and bank; not collected yet.
            _ui.Run(Sub()
                        ChooseDebt()
                        ' 2 selects a cheque, which opens the document dialog before saving.
                        Cari.cbOdemeTipi.SelectedValue = 2
                        Cari.txtIslemMiktari.Text = Format(50, "N2")
                    End Sub)
            PressF5()
            Assert.True(Focus("Evrak Kayıt Bilgiler"))
            _ui.Run(Sub()
                        With Global.Site.NET.My.MyProject.Forms.frmBelgeKaydet
                            .txtEvrakNo.Text = "CK-1"
                            .mskVade.Text = New Date(2027, 3, 1).ToShortDateString
                        End With
                    End Sub)
            Keys("F5")
            Assert.Equal(3, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara", 3))
            ' Durumu 1 with no TahsilatTarihi marks the cheque as held but not yet collected. The
            ' due date comes from the dialog.
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblPara WHERE OdemeTipi = 2 AND BelgeNo = 'CK-1' AND BankaID = 1 AND Durumu = 1 AND TahsilatTarihi IS NULL AND Vade = '2027-03-01 00:00:00.000' AND IslemID = 2000011"))

            ' All three went under one receipt number; its printed page lists them with their
            ' total, the owner and the address.
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(DISTINCT PrintID) FROM tblPara"))
            ' One PrintID was just shown to be shared by all three rows, so the maximum is that
            ' receipt's number.
            Dim printID As Long = CLng(Scalar(Db, "SELECT MAX(PrintID) FROM tblPara"))
            _ui.Run(Sub()
                        ' Built on the UI thread because it is a form-side object; it is disposed
                        ' at the end of the same Run.
                        Dim makbuz As New Global.Site.NET.Test
                        makbuz.HareketID = printID
                        ' The document's PrintPage, raised on a page (no printer is installed here).
                        Using page As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(page)
                            g.Clear(Color.White)
                            ' The margin rectangle sits 100 pixels in from the left and top of an
                            ' 850 × 1100 page.
                            Dim args As New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New Printing.PageSettings)
                            ' OnPrintPage is protected, so it is invoked through reflection. That
                            ' runs the document's PrintPage handler onto the bitmap without a
                            ' printer.
                            GetType(Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(makbuz.pdDocument, New Object() {args})
                            Dim ink As Integer = 0
                            ' Every second pixel in both directions: 425 × 550 = 233,750 samples.
                            ' More than 200 dark ones means text was actually drawn.
                            For x As Integer = 0 To page.Width - 1 Step 2
                                For y As Integer = 0 To page.Height - 1 Step 2
                                    If page.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
                                Next
                            Next
                            Assert.True(ink > 200, "the page has " & ink & " dark points")
                        End Using
                        ' The receipt keeps its rows in a private field, read here through
                        ' reflection.
                        Dim ds As DataSet = CType(GetType(Global.Site.NET.Test).GetField("myDataset", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(makbuz), DataSet)
                        Assert.Equal(3, ds.Tables("tblPara").Rows.Count)
                        ' 100 cash + 30 card + 50 cheque = 180.
                        Assert.Equal(180D, CDec(ds.Tables("tblPara").Compute("Sum(Miktar)", "")))
                        ' The filter matches Tipi including its trailing space.
                        Assert.Equal("CK-1", ds.Tables("tblPara").Select("Tipi = 'Çek '")(0)("EvrakNo"))
                        Assert.Equal("Ali Veli", ds.Tables("tblCari").Rows(0)("DaireSahibi"))
                        Assert.Equal("A Blok Kat: 1 No: 1", Global.Site.NET.DaireAdresi(ds.Tables("tblCari").Rows(0)("DaireID")))
                        ' Disposed here, on the thread that made it.
                        makbuz.Dispose()
                    End Sub)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub TheMemberPanelTakesACollectionThatLowersTheDebt()
        NewSite()
        ' This test starts the real program as its own process and drives it only through the
        ' display. No UiForm is involved.
        Dim folder As String = MainProgramFolder()
        Dim p As Process = LogIn(folder, "3501")
        Try
            Assert.True(LoggedIn(folder))
            Assert.True(Click("Üye Tahsilat Kaydı"))
            Assert.NotEqual("", WaitForWindow("Ödeme / Tahsilat Kaydet", 20))
            Assert.True(ClickBeside("Daire Kodu:", 130))
            TypeText("1")
            Keys("Return")
            Assert.True(ClickBeside("İşlem Miktarı:", 140))
            ' Selects the amount the form filled in, so typing replaces it instead of appending.
            Keys("ctrl+a")
            TypeText("100")
            Keys("F5")
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara", 1))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblPara WHERE Cikis = 0 AND Miktar = 100 AND CariID = 1"))
            ' The flat's 200 of dues minus the 100 collected.
            Assert.Equal(100D, CDec(Scalar(Db, "SELECT SUM(Kalan) FROM tblUyeDefteri WHERE DaireID = 1")))
        Finally
            ' The program process is closed before its season's database is dropped.
            Close(p)
            DropSeason("3501")
        End Try
    End Sub

    <Fact>
    Public Sub RefusesAMissingFlatAndAZeroAmountAndRecordsAPayment()
        NewSite()
        ' False opens the form for payments, not collections.
        Open(False)
        Try
            ' An empty flat code looks nothing up; no such flat: nothing to collect against.
            LoadFlat("")
            ' An unknown code leaves the owner label empty. F5 then raises a message box, closed
            ' with OK.
            LoadFlat("99")
            _ui.Run(Sub() Assert.Equal("", Cari.lblDaireSahibi.Text))
            PressF5()
            Assert.True(Click("OK"))
            ' An amount emptied with no discount is refused, as zero (F5 while still in the box).
            LoadFlat("2")
            Assert.True(ClickBeside("İşlem Miktarı:", 140))
            ' One xdotool call clears the box and presses F5 without leaving it. The save
            ' therefore sees an empty amount, which is treated as zero.
            Keys("ctrl+a BackSpace F5")
            Assert.NotEqual("", WaitForWindow("Uyarı", 20))
            Assert.True(Click("OK"))
            ' Neither refusal saved anything.
            Assert.Equal(0, Scalar(Db, "SELECT COUNT(*) FROM tblPara"))

            ' A payment (Tediye) goes out, and more than the debt needs no confirmation.
            _ui.Run(Sub() Cari.txtIslemMiktari.Text = Format(250, "N2"))
            ' 250 is more than flat 2's debt of 200. Because this is a payment, no confirmation
            ' box appears before the row is written.
            PressF5()
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara", 1))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblPara WHERE Cikis = 1 AND Miktar = 250 AND CariID = 2"))

            ' F1 lists the members; choosing one loads it here.
            Assert.True(Focus("Ödeme / Tahsilat Kaydet"))
            ' F1 opens the member list from the form that has focus.
            Keys("F1")
            Assert.NotEqual("", WaitForWindow("Üye Listesi", 20))
            _ui.Run(Sub()
                        With Global.Site.NET.My.MyProject.Forms.frmUyeListesi.dgUyeler
                            ' Row 0 is flat 1, so choosing it must load Ali Veli.
                            .CurrentCell = .Rows(0).Cells(0)
                        End With
                    End Sub)
            Assert.True(Focus("Üye Listesi"))
            Keys("Return")
            ' The load after Return has no window to wait for, so the test pauses for a fixed
            ' time.
            Threading.Thread.Sleep(1000)
            _ui.Run(Sub()
                        Assert.Equal("1", Cari.txtDaireKodu.Text)
                        Assert.Equal("Ali Veli", Cari.lblDaireSahibi.Text)
                    End Sub)
        Finally
            CloseForms()
        End Try
    End Sub

    ''' <summary>
    ''' A due 30 days past its date with 1% a month: taking the total offered (principal and
    ''' interest) leaves the line at 0; taking more leaves the excess as credit.
    ''' </summary>
    <Fact>
    Public Sub ALinePaidAtItsOfferedTotalStandsAtZero()
        NewSite()
        ' Both default dues are removed, leaving a single overdue due for each flat.
        Execute(Db, "DELETE FROM tblUyeBorc")
        ' 150 at 1% a month, due 30 days before today, so one month of interest accrues.
        Execute(Db, "INSERT INTO tblUyeBorc (Tarih, BorcTipi, Aciklama, Miktar, Faiz, Vade, GelirID) VALUES ('2026-01-01 00:00:00.000', 'Kasım Aidatı', 'Aidat', 150, 1, '" & Today.AddDays(-30).ToString("yyyy-MM-dd") & " 00:00:00.000', 1)")
        Open(True)
        Try
            LoadFlat("1")
            ' 150 + 150 × 1% × 30/30 = 151.50 is offered as the amount.
            _ui.Run(Sub() Assert.Equal(Format(151.5, "N2"), Cari.txtIslemMiktari.Text))
            PressF5()
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara", 1))
            ' Paying the offered total clears the line.
            Assert.Equal(0D, CDec(Scalar(Db, "SELECT SUM(Kalan) FROM tblUyeDefteri WHERE DaireID = 1")))
            Assert.Equal(1.5D, CDec(Scalar(Db, "SELECT Faiz FROM tblUyeDefteri WHERE DaireID = 1")))

            ' Flat 2 owes the same 151.50.
            LoadFlat("2")
            _ui.Run(Sub() Cari.txtIslemMiktari.Text = Format(160, "N2"))
            PressF5()
            ' For a collection, an amount above the debt asks for confirmation; Return accepts it.
            Answer("Tahsilat Onay", "Return")
            Assert.Equal(2, WaitForCount(Db, "SELECT COUNT(*) FROM tblPara", 2))
            ' 151.50 − 160 = −8.50, kept as credit.
            Assert.Equal(-8.5D, CDec(Scalar(Db, "SELECT SUM(Kalan) FROM tblUyeDefteri WHERE DaireID = 2")))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub TheCollectionsReportFiltersTotalsAndShowsItsReport()
        NewSite()
        ' Rows are inserted directly. The first two share PrintID 1, and only the third is from
        ' May and from flat 2.
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, TahsilatTarihi, Miktar, Iskonto, OdemeTipi, Cikis, PrintID) VALUES (1, 1000011, 0, '2026-03-10 00:00:00.000', '2026-03-10 00:00:00.000', 100, 0, 1, 0, 1)")
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, TahsilatTarihi, Miktar, Iskonto, OdemeTipi, Cikis, PrintID) VALUES (1, 2000011, 0, '2026-03-12 00:00:00.000', '2026-03-12 00:00:00.000', 50, 0, 2, 0, 1)")
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, TahsilatTarihi, Miktar, Iskonto, OdemeTipi, Cikis, PrintID) VALUES (2, 1000021, 0, '2026-05-01 00:00:00.000', '2026-05-01 00:00:00.000', 70, 0, 1, 0, 2)")
        ' The report form opens straight away, with no flat loaded.
        _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmTahsilatOdeme)
        Dim report As Global.Site.NET.frmTahsilatOdeme = CType(_ui.Form, Global.Site.NET.frmTahsilatOdeme)
        Try
            _ui.Run(Sub()
                        ' All three rows: 100 + 50 + 70 = 220.
                        Assert.Equal("3 kayıt listelendi.", report.tssAciklama.Text)
                        Assert.Equal(Format(220, "N2"), report.tssMiktar.Text)
                        ' Cash only, collected from March to the end of May.
                        report.chkOdemeTipi.SetItemChecked(1, False)
                        report.dtTarih1.Checked = True
                        report.dtTarih1.Value = New Date(2026, 3, 1)
                        report.dtTarih2.Checked = True
                        report.dtTarih2.Value = New Date(2026, 5, 31)
                        ' These asserts run in the same Run call as the changes. The form
                        ' therefore refilters synchronously in its change handlers. 100 + 70 =
                        ' 170.
                        Assert.Equal("2 kayıt listelendi.", report.tssAciklama.Text)
                        Assert.Equal(Format(170, "N2"), report.tssMiktar.Text)
                    End Sub)

            ' F9: the listed rows in the report viewer.
            Assert.True(Focus("Ödeme ve Tahsilatlar Raporu"))
            ' F9 opens the report viewer, whose text ViewerText reads back.
            Keys("F9")
            Dim text As String = ViewerText(_ui)
            Assert.Contains("rptOdemeTahsilatlar", text)
            Assert.Contains("[spOdemeTahsilatlar]", text)
            ' Ayşe Kara's 70 is dated in May, inside the date range, so it must be listed.
            Assert.Contains("Ayşe Kara", text)
        Finally
            ' The viewer's default instance is disposed here too, since F9 created it on this
            ' thread.
            _ui.Close(Sub()
                          Global.Site.NET.My.MyProject.Forms.frmReportViewer.Dispose()
                          Global.Site.NET.My.MyProject.Forms.frmMain.Dispose()
                      End Sub)
            DropSeason("3501")
        End Try
    End Sub

    <Fact>
    Public Sub TheDebtPaymentReportShowsWhatWasPaidAgainstEachDebt()
        NewSite()
        ' 60 cash and 40 cheque are booked against the same due, so January shows 100 paid for
        ' flat 1.
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, TahsilatTarihi, Miktar, Iskonto, OdemeTipi, Cikis) VALUES (1, 1000011, 0, '2026-03-10 00:00:00.000', '2026-03-10 00:00:00.000', 60, 0, 1, 0)")
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, TahsilatTarihi, Miktar, Iskonto, OdemeTipi, Cikis) VALUES (1, 1000011, 0, '2026-03-12 00:00:00.000', '2026-03-12 00:00:00.000', 40, 0, 2, 0)")
        ' February's due of 200 at 1.5%, paid 250 by flat 2 91 days after its due date: the ledger's
        ' 9.10 interest is paid interest, the 40.90 above it credit.
        Execute(Db, "UPDATE tblUyeBorc SET Miktar = 200, Faiz = 1.5, Vade = '2026-02-28 00:00:00.000' WHERE BorcTipi = 'Şubat Aidatı'")
        ' Flat 2's 250 is dated 91 days after the new due date.
        Execute(Db, "INSERT INTO tblPara (CariID, IslemID, IslemTipi, Tarih, TahsilatTarihi, Miktar, Iskonto, OdemeTipi, Cikis) VALUES (2, 2000021, 0, '2026-05-30 00:00:00.000', '2026-05-30 00:00:00.000', 250, 0, 1, 0)")
        _ui = New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmUyeBorcOdeme)
        Try
            _ui.Run(Sub()
                        Dim rows As New List(Of String)
                        ' Each row is flattened into one string, so the whole grid is compared in
                        ' a single assert.
                        For Each r As DataGridViewRow In CType(_ui.Form, Global.Site.NET.frmUyeBorcOdeme).dgUyeBorcOdeme.Rows
                            rows.Add(r.Cells("DaireSahibi").Value & " | " & r.Cells("BorcTipi").Value & " | " & Format(r.Cells("Borc").Value, "0.##") & " | " &
                                     Format(r.Cells("Odenen").Value, "0.##") & " | " & Format(r.Cells("OdenenFaiz").Value, "0.##") & " | " & r.Cells("IslemID").Value)
                        Next
                        ' Unpaid dues show 0 paid and 0 interest. The 9.1 equals 200 × 1.5% = 3 a
                        ' month over 91/30 months.
                        Assert.Equal({"Ali Veli | Ocak Aidatı | 100 | 100 | 0 | 1000011",
                                      "Ali Veli | Şubat Aidatı | 200 | 0 | 0 | 2000011",
                                      "Ayşe Kara | Ocak Aidatı | 100 | 0 | 0 | 1000021",
                                      "Ayşe Kara | Şubat Aidatı | 200 | 250 | 9.1 | 2000021"}, rows)
                    End Sub)
            Assert.True(Focus("Üye Borç Ödeme Raporu"))
            ' Escape closes the form. Application.Run then returns and the UI thread ends, which
            ' Ended detects.
            Keys("Escape")
            Assert.True(_ui.Ended(20))
        Finally
            ' The thread has already ended, so Close only runs finalizers and unmaps leftover
            ' windows before the season is dropped.
            CloseForms()
        End Try
    End Sub

End Class
