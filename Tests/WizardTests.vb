''' <summary>
''' The startup wizard on a fresh season, run in this process on its own UI thread and stepped
''' through with its own buttons; the grids' rows are typed into them as a user types.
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

    ''' <summary>Clicks the index-th item of the dues grid's open type list.</summary>
    Private Sub ClickListItem(ByVal index As Integer)
        Dim p As Drawing.Point
        OnUi(Sub()
                 Dim combo As ComboBox = CType(_wizard.UcAidat.dgUyeBorc.EditingControl, ComboBox)
                 p = combo.PointToScreen(New Drawing.Point(combo.Width \ 2, combo.Height + combo.ItemHeight * index + combo.ItemHeight \ 2))
             End Sub)
        Xdo("mousemove " & p.X & " " & p.Y & " click 1")
        Threading.Thread.Sleep(800)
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
            ' A click in the empty blocks grid starts a row but enters no block.
            ClickCell(_ui, Function() _wizard.UcBlok.dgBlok, "cBlokAdi")
            NextRefused("Site Blok Tanımlama.")
            ' Three blocks typed with Return, then Down from the row started after them (it stays
            ' there, untouched); the second, chosen by its cell, goes with Sil.
            ClickCell(_ui, Function() _wizard.UcBlok.dgBlok, "cBlokAdi")
            For Each name As String In {"A Blok", "X Blok", "B Blok"}
                TypeText(name)
                Keys("Return")
                Threading.Thread.Sleep(1000)
            Next
            Keys("Down")
            ClickCell(_ui, Function() _wizard.UcBlok.dgBlok, "cBlokAdi", 1)
            Assert.True(Click("Sil"))
            Assert.True(Click("Yes"))
            ' A block of three floors from the ground floor (0); one floor of shops (Tek Kat, Dükkan
            ' ticked with the space bar).
            ClickCell(_ui, Function() _wizard.UcBlok.dgBlok, "cKatSayisi", 0)
            Keys("3 Tab 0 Return")
            ClickCell(_ui, Function() _wizard.UcBlok.dgBlok, "cKatSayisi", 1)
            Keys("1 Tab Tab Tab Tab space Tab space")
            Assert.True(Click("İleri >"))
            ' The started due's type list opened and left (clicks beside it) changes nothing: no due.
            For i As Integer = 1 To 4
                ClickCell(_ui, Function() _wizard.UcAidat.dgUyeBorc, If(i < 3, "cGelirID", "cMiktar"))
            Next
            NextRefused("Aidat Tanımlama.")
            ' Three months' dues of 100 (each new row starts as the next month's, of 100): two typed,
            ' the third kept by its type, Devir, chosen in its opened list.
            ClickCell(_ui, Function() _wizard.UcAidat.dgUyeBorc, "cMiktar")
            For month As Integer = 1 To 2
                Keys("1 0 0 Return")
                ' The next new row takes its defaults after the Return.
                Threading.Thread.Sleep(1000)
            Next
            ' A second click opens a type list; Devir is two below Aidat. January's type is set to
            ' Devir, its list opened again by one click and closed with Escape (Devir stays), and in
            ' its list opened again, to Tahakkuk above it; February's list is opened and left with
            ' clicks beside it (under Mono the first closes the list, the second ends the edit);
            ' March's row is started in the new row, its type, Devir, clicked in the list, Tab, its
            ' name typed, and İleri pressed at once.
            ' Mono reports a pointer grab left to a disposed type editor as an X error, which can end the program.
            Dim output As IO.TextWriter = Console.Out, xErrors As New IO.StringWriter
            Try
                For Each row As Integer In {0, 1, 2}
                    ClickCell(_ui, Function() _wizard.UcAidat.dgUyeBorc, "cGelirID", row)
                    ClickCell(_ui, Function() _wizard.UcAidat.dgUyeBorc, "cGelirID", row)
                    If row = 0 Then
                        Keys("Down Down Return")
                        Console.SetOut(xErrors)
                        ClickCell(_ui, Function() _wizard.UcAidat.dgUyeBorc, "cGelirID", row)
                        Keys("Escape")
                        ClickCell(_ui, Function() _wizard.UcAidat.dgUyeBorc, "cGelirID", row)
                        Keys("Up Return")
                    ElseIf row = 1 Then
                        ClickCell(_ui, Function() _wizard.UcAidat.dgUyeBorc, "cMiktar", 1)
                        ClickCell(_ui, Function() _wizard.UcAidat.dgUyeBorc, "cMiktar", 1)
                    Else
                        ClickListItem(2)
                        Keys("Tab")
                        TypeText("Mart")
                    End If
                Next
            Finally
                Console.SetOut(output)
            End Try
            Assert.DoesNotContain("X11 Error", xErrors.ToString())
            Assert.True(Click("İleri >"))
            NextRefused("Elektrik Tahakkuk Tanımlama.")
            ' Two charge types with the grid's defaults but the name.
            ClickCell(_ui, Function() _wizard.UcElektrik.dgTahakkuk, "cTahakkukAdi")
            TypeText("ELEKTRIK")
            Keys("Return")
            TypeText("SU")
            Keys("Return")
            Assert.True(Click("Tahakkuk Hesaplarken Tutarı Yuvarla"))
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
            Assert.DoesNotContain(" Tarihli  TL'lik aidat.", summary)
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
        ' Door numbers run on across a block's floors: A has 3 floors of 2 (0 to 2), B one floor of shops.
        Assert.Equal(6, Scalar("cSite33202", "SELECT COUNT(*) FROM tblDaire d JOIN tblBlok b ON d.BlokID = b.BlokID WHERE BlokAdi = 'A Blok'"))
        Assert.Equal("6", Scalar("cSite33202", "SELECT MAX(KapiNo) FROM tblDaire d JOIN tblBlok b ON d.BlokID = b.BlokID WHERE BlokAdi = 'A Blok' AND Kat = 2"))
        Assert.Equal(2, Scalar("cSite33202", "SELECT COUNT(*) FROM tblDaire d JOIN tblBlok b ON d.BlokID = b.BlokID WHERE BlokAdi = 'B Blok' AND d.Dukkan = 1"))
        ' Every flat owes every due.
        Assert.Equal(3, Scalar("cSite33202", "SELECT COUNT(*) FROM tblUyeBorc"))
        Assert.Equal(24, Scalar("cSite33202", "SELECT COUNT(*) FROM tblUyeDefteri WHERE Kalan = 100"))
        Assert.Equal(2, Scalar("cSite33202", "SELECT GelirID FROM tblUyeBorc WHERE BorcTipi = 'January Aidatı'"))
        Assert.Equal(1, Scalar("cSite33202", "SELECT GelirID FROM tblUyeBorc WHERE BorcTipi = 'February Aidatı'"))
        Assert.Equal(3, Scalar("cSite33202", "SELECT GelirID FROM tblUyeBorc WHERE BorcTipi = 'Mart' AND Miktar = 100"))
        Assert.Equal("ELEKTRIK", Scalar("cSite33202", "SELECT Tahakkuk FROM tblTahakkuk WHERE Tahakkuk <> 'SU'"))
        Assert.Equal(0.25D, CDec(Scalar("cSite33202", "SELECT BirimFiyat FROM tblTahakkuk WHERE Tahakkuk = 'SU'")))
        Assert.Equal(True, Scalar("cSite33202", "SELECT TahakkukYuvarla FROM tblSystem"))
        Assert.Equal(True, Scalar("cSite33202", "SELECT BilesikFaiz FROM tblSystem"))
        Assert.True(Global.Site.NET.ProgramParametreleri.TahakkukYuvarla)
        DropSeason("3202")
    End Sub

End Class
