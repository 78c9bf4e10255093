''' <summary>
''' Accrual slips (frmTahakkukOlustur, run in this process as the main program's default
''' instance): readings typed for a block's flats, saved as debts and printed.
''' </summary>
Public Class AccrualTests

    Private Const Db As String = "cSite33601"

    ''' <summary>Types a flat's new reading into its grid cell and ends the edit with Enter.</summary>
    Private Sub TypeReading(ByVal ui As UiForm, ByVal row As Integer, ByVal reading As String)
        ui.Run(Sub()
                   Dim grid As DataGridView = CType(ui.Form, Global.Site.NET.frmTahakkukOlustur).dgTahakkuk
                   grid.Focus()
                   grid.CurrentCell = grid.Item("cSonEndex", row)
                   grid.BeginEdit(True)
               End Sub)
        Assert.True(Focus("Yeni Tahakkuk Kaydı İşlemleri"))
        TypeText(reading)
        Keys("Return")
    End Sub

    <Fact>
    Public Sub SavesAndPrintsTheBlocksElectricityAccruals()
        NewSeason("3601")
        Execute(Db, "EXEC spInsertSystemItems")
        Execute(Db, "INSERT INTO tblBlok (BlokAdi, KatSayisi, IlkKat, KatBasiDaire, BaslangicKapiNo) VALUES ('A Blok', 1, 1, 3, 1)")
        Execute(Db, "INSERT INTO tblDaire (BlokID, Kat, KapiNo, DaireSahibi) VALUES (1, 1, '1', 'Ali Veli')")
        Execute(Db, "INSERT INTO tblDaire (BlokID, Kat, KapiNo, DaireSahibi) VALUES (1, 1, '2', 'Ayşe Kara')")
        Execute(Db, "INSERT INTO tblDaire (BlokID, Kat, KapiNo, DaireSahibi) VALUES (1, 1, '3', 'Can Ak')")
        ' A block of more flats than a byte counts.
        Execute(Db, "INSERT INTO tblBlok (BlokAdi, KatSayisi, IlkKat, KatBasiDaire, BaslangicKapiNo) VALUES ('B Blok', 1, 1, 257, 1)")
        Execute(Db, String.Concat(Enumerable.Range(1, 257).Select(Function(i) "INSERT INTO tblDaire (BlokID, Kat, KapiNo, DaireSahibi) VALUES (2, 1, '" & i & "', 'Üye');")))
        Execute(Db, "INSERT INTO tblTahakkuk (Tahakkuk, BirimFiyat, Gun, Faiz) VALUES ('Elektrik', 2.35, 10, 0)")
        ' Last month's accrual of the first flat ended at 1200.
        Execute(Db, "INSERT INTO tblDaireTahakkuk (DaireID, TahakkukID, Tarih, IlkEndex, SonEndex, BirimFiyat, OdemeTarihi, Yazdir) VALUES (1, 1, '2026-11-01 00:00:00.000', 1000, 1200, 2, '2026-11-11 00:00:00.000', 0)")
        UseSeason("3601")
        ' The season's setting, as the login reads it: amounts are not rounded up.
        Global.Site.NET.ProgramParametreleri.TahakkukYuvarla = False
        Dim ui As New UiForm(Function() Global.Site.NET.My.MyProject.Forms.frmTahakkukOlustur)
        Dim output As IO.TextWriter = Console.Out
        Dim f = Function() CType(ui.Form, Global.Site.NET.frmTahakkukOlustur)
        Try
            ui.Run(Sub()
                       f().cbTahakkuk.SelectedValue = 1
                       f().cbBlok.SelectedValue = 1
                   End Sub)
            ui.Run(Sub()
                       Assert.Equal(3, f().tblEndex.Rows.Count)
                       Assert.Equal(1200L, f().tblEndex.Rows(0)("IlkEndex"))
                       Assert.Equal(0L, f().tblEndex.Rows(1)("IlkEndex"))
                   End Sub)
            ' A reading below the previous one is raised to it, with the code's message.
            TypeReading(ui, 0, "1100")
            Assert.True(Click("OK"))
            ui.Run(Sub() Assert.Equal(1200L, f().tblEndex.Rows(0)("SonEndex")))
            TypeReading(ui, 0, "1350")
            TypeReading(ui, 1, "5")
            ui.Run(Sub()
                       Assert.Equal(150D, CDec(f().tblEndex.Rows(0)("Fark")))
                       Assert.Equal(352.5D, CDec(f().tblEndex.Rows(0)("Tutar")))
                       Assert.Equal(11.75D, CDec(f().tblEndex.Rows(1)("Tutar")))
                   End Sub)
            ' Only the first flat's slip is marked for printing: F12 clears every mark.
            Keys("F12")
            ui.Run(Sub()
                       Assert.False(CBool(f().tblEndex.Rows(1)("Yazdir")))
                       f().dgTahakkuk.Item("Yazdir", 0).Value = True
                   End Sub)
            ' Kapat, Yes to saving, then Cancel at the print question: nothing saved, the form stays.
            ClickTool(ui, Function() f().tssMain, "{ESC}")
            Assert.True(Click("Yes"))
            Answer("Yazıcı Onay", "Escape")
            Assert.False(ui.Ended(2))
            Assert.Equal(1, Scalar(Db, "SELECT COUNT(*) FROM tblDaireTahakkuk"))
            Dim printed As New IO.StringWriter
            Console.SetOut(printed)
            ClickTool(ui, Function() f().tssMain, "{F5}")
            Assert.True(Click("Yes"))
            ' The printer dialog, with the code's two copies.
            Answer("Print", "Return")
            Answer("Tahakkuk Fişleri", "Return")

            ' Saved, printed, and the print marks cleared afterwards.
            Assert.Equal(3, WaitForCount(Db, "SELECT COUNT(*) FROM tblDaireTahakkuk WHERE Yazdir = 0", 3))
            ' Owed in the flats' ledgers; the third flat used nothing and owes nothing.
            Assert.Equal(352.5D, CDec(Scalar(Db, "SELECT Miktar FROM tblUyeDefteri WHERE DaireID = 1 AND TahakkukID = 1 AND Tarih > '2026-12-01'")))
            Assert.Equal(11.75D, CDec(Scalar(Db, "SELECT Miktar FROM tblUyeDefteri WHERE DaireID = 2 AND TahakkukID = 1")))
            Assert.Equal(0, Scalar(Db, "SELECT COUNT(*) FROM tblUyeDefteri WHERE DaireID = 3"))
            Dim report As String = printed.ToString()
            Assert.Contains("Printer: , copies: 2", report)
            Assert.Contains("[spTahakkukFisi]", report)
            Assert.Contains("A Blok | 1 | 1 | Ali Veli | Elektrik", report)
            Assert.DoesNotContain("Ayşe Kara", report)
            ' The list is read again: the next accrual starts at the readings just saved.
            ui.Run(Sub() Assert.Equal(1350L, f().tblEndex.Rows(0)("IlkEndex")))

            ' The big block: its last flat's reading saved, without a slip.
            ui.Run(Sub() f().cbBlok.SelectedValue = 2)
            TypeReading(ui, 256, "10")
            ClickTool(ui, Function() f().tssMain, "{F5}")
            Answer("Yazıcı Onay", "Tab Return")
            Answer("Tahakkuk Fişleri", "Return")
            Assert.Equal(1, WaitForCount(Db, "SELECT COUNT(*) FROM tblDaireTahakkuk WHERE SonEndex = 10", 1))
        Finally
            Console.SetOut(output)
            ui.Close(Sub() Global.Site.NET.My.MyProject.Forms.frmMain.Dispose())
            DropSeason("3601")
        End Try
    End Sub

End Class
