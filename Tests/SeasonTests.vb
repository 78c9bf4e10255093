''' <summary>
''' Logging in, the first use, creating and deleting seasons, and the main window's season menu.
''' </summary>
Public Class SeasonTests

    Private Shared Function ReadText(ByVal folder As String, ByVal file As String) As String
        Return IO.File.ReadAllText(Path.Combine(folder, file))
    End Function

    <Fact>
    Public Sub LogsInToASeasonAndRemembersTheChoices()
        NewSeason("3101")
        Dim folder As String = MainProgramFolder()
        Dim versionFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono/registry/CurrentUser/software/site.net3/values.xml")
        If IO.File.Exists(versionFile) Then IO.File.Delete(versionFile)
        Dim p As Process = LogIn(folder, "3101", "yanlis")
        Try
            ' A wrong password shows the server's message and lets the user try again.
            Assert.NotEqual("", WaitForWindow("Oturum Açılamadı"))
            Assert.True(Click("OK"))
            Keys("ctrl+a")
            TypeText(SaPassword)
            ' The password remembered: kept for the user, not as plain text.
            Keys("Tab space shift+Tab Return")
            Assert.True(LoggedIn(folder))
            Assert.Matches("<Password>[^<]+</Password>", ReadText(folder, "Users.xml"))
            Assert.DoesNotContain(SaPassword, ReadText(folder, "Users.xml"))
            Assert.Contains("<FirmaID>3101</FirmaID>", ReadText(folder, "Firma.xml"))
            Assert.Contains("<ServerName>(local)</ServerName>", ReadText(folder, "Servers.xml"))
            Assert.Contains("<UserID>sa</UserID>", ReadText(folder, "Users.xml"))
            ' spInsertSystemItems ran: the one system row and the four income types.
            Assert.Equal(1, Scalar("cSite33101", "SELECT COUNT(*) FROM tblSystem"))
            Assert.Equal(4, Scalar("cSite33101", "SELECT COUNT(*) FROM tblGelir WHERE GelirID BETWEEN 1 AND 4"))
            ' The running revision for the updater; Mono writes its registry file a few seconds
            ' after a change.
            Dim until As Date = Now.AddSeconds(20)
            While Now < until AndAlso Not IO.File.Exists(versionFile)
                Threading.Thread.Sleep(300)
            End While
            Assert.Contains("name=""Version""", IO.File.ReadAllText(versionFile))
            ' The member and cash panels beside the site tree open their screens inside the main window.
            For Each link As String In {"Üye Borç Ödeme Raporu", "Vadedekiler Raporu"}
                Assert.True(Click(link))
                Dim opened As Date = Now.AddSeconds(20)
                While Now < opened AndAlso WindowNames().Where(Function(n) n = link).Count() < 2
                    Threading.Thread.Sleep(300)
                End While
                Assert.Equal(2, WindowNames().Where(Function(n) n = link).Count())
                Keys("Escape")
            Next
            Assert.True(MenuItem(5))
            Assert.True(ProgramEnded(p, "Site.NET3"))
        Finally
            Close(p)
            DropSeason("3101")
        End Try
    End Sub

    <Fact>
    Public Sub LogsInWithWindowsAuthentication()
        NewSeason("3106")
        Dim folder As String = MainProgramFolder()
        Dim p As Process = StartProgram("Site.Net.exe", folder)
        Try
            Assert.True(Click("No"))
            Assert.NotEqual("", WaitForWindow("Oturum Aç"))
            Assert.True(Click("2007"))
            Keys("ctrl+a")
            TypeText("3106")
            ' The second choice, where the server takes the Windows user and no password; Return
            ' in its list also connects.
            Assert.True(ClickBeside("Güvenlik Yetkilendirmesi:", 200))
            Keys("Down Return")
            Assert.True(LoggedIn(folder))
            Assert.Equal(1, Scalar("cSite33106", "SELECT COUNT(*) FROM tblSystem"))
            Assert.True(MenuItem(5))
            Assert.True(ProgramEnded(p, "Site.NET3"))
        Finally
            Close(p)
            DropSeason("3106")
        End Try
    End Sub

    <Fact>
    Public Sub FirstUseCreatesASeasonFromTheScript()
        DropSeason("3102")
        Dim folder As String = MainProgramFolder()
        Dim p As Process = StartProgram("Site.Net.exe", folder)
        Try
            Assert.True(Click("Yes"))
            Assert.NotEqual("", WaitForWindow("Sezon İşlemleri"))
            ' An empty name is refused.
            Assert.True(Click("&Oluştur"))
            Assert.True(Click("OK"))
            Assert.True(ClickAt("Sezon İşlemleri", 250, 80))
            TypeText("3102")
            Assert.True(Click("&Blok, Daire ve Üye tanımları yeni sezona aktarılsın"))
            Assert.True(Click("&Oluştur"))
            Assert.True(Click("Yes"))
            ' Before a login there is no user to give the season: the code says so and goes on.
            Assert.True(Click("OK"))
            Assert.NotEqual("", WaitForWindow("Yeni sezon başarıyla oluşturuldu."))
            Assert.True(Click("OK"))
            Assert.Equal(0, Scalar("cSite33102", "SELECT COUNT(*) FROM tblUyeDefteri"))
            Assert.Equal("Kredi Kartı", Scalar("cSite33102", "SELECT dbo.fnOdemeTipi(4)"))

            ' The same name again asks twice before dropping it; No keeps the season.
            Execute("cSite33102", "INSERT INTO tblGelir (GelirID, Gelir) VALUES (9, 'Kira')")
            Assert.True(ClickAt("Sezon İşlemleri", 250, 80))
            TypeText("3102")
            Assert.True(Click("&Oluştur"))
            Assert.True(Click("Yes"))
            Assert.NotEqual("", WaitForWindow("Firma Onay"))
            Assert.True(Click("No"))
            Assert.Equal("Kira", Scalar("cSite33102", "SELECT Gelir FROM tblGelir WHERE GelirID = 9"))

            ' Closing it goes back to the login.
            Assert.True(ClickAt("Sezon İşlemleri", 250, 80))
            Keys("Escape")
            Assert.NotEqual("", WaitForWindow("Oturum Aç"))
        Finally
            Close(p)
            DropSeason("3102")
        End Try
    End Sub

    <Fact>
    Public Sub CreatesASeasonWithTheOpenSeasonsDefinitionsAndDeletesIt()
        NewSeason("3103")
        DropSeason("3104")
        Execute("cSite33103", "INSERT INTO tblBanka (BankaID, Adi, HesapNo, Pos) VALUES (7, 'Ziraat', '123', 1)")
        Execute("cSite33103", "INSERT INTO tblBankalar (Adi) VALUES ('Halkbank')")
        Execute("cSite33103", "INSERT INTO tblPosFaiz (BankaID, Taksit, Vadeli) VALUES (7, 3, 2.5)")
        Dim folder As String = MainProgramFolder()
        Dim p As Process = LogIn(folder, "3103")
        Try
            Assert.True(LoggedIn(folder))
            Assert.True(MenuItem(0))
            Assert.NotEqual("", WaitForWindow("Sezon İşlemleri"))
            Assert.True(ClickAt("Sezon İşlemleri", 250, 80))
            TypeText("3104")
            Assert.True(Click("&Oluştur"))
            Assert.True(Click("Yes"))
            Assert.NotEqual("", WaitForWindow("Yeni sezon başarıyla oluşturuldu."))
            Assert.True(Click("OK"))
            Assert.Equal("Ziraat", Scalar("cSite33104", "SELECT Adi FROM tblBanka WHERE BankaID = 7"))
            Assert.Equal("Halkbank", Scalar("cSite33104", "SELECT Adi FROM tblBankalar WHERE BankalarID = 1"))
            Assert.Equal(3, Convert.ToInt32(Scalar("cSite33104", "SELECT Taksit FROM tblPosFaiz WHERE BankaID = 7")))
            ' Made again: No at the warning that it exists, then the button again and Yes to all.
            Assert.True(ClickAt("Sezon İşlemleri", 250, 80))
            Keys("ctrl+a")
            TypeText("3104")
            Assert.True(Click("&Oluştur"))
            Assert.True(Click("Yes"))
            Assert.True(Click("No"))
            Assert.True(Click("&Oluştur"))
            Assert.True(Click("Yes"))
            Assert.True(Click("Yes"))
            Assert.True(Click("Yes"))
            Assert.NotEqual("", WaitForWindow("Yeni sezon başarıyla oluşturuldu."))
            Assert.True(Click("OK"))

            ' Deleting: the list holds 3103 and then 3104; two confirmations.
            Assert.True(ClickAt("Sezon İşlemleri", 250, 80))
            Keys("Down Down")
            Assert.True(Click("&Sil"))
            Assert.True(Click("Yes"))
            Assert.True(Click("Yes"))
            Assert.True(Click("OK"))
            Assert.Null(Scalar("master", "SELECT DB_ID('cSite33104')"))
            Assert.NotNull(Scalar("master", "SELECT DB_ID('cSite33103')"))
        Finally
            Close(p)
            DropSeason("3103")
            DropSeason("3104")
        End Try
    End Sub

    <Fact>
    Public Sub SeasonMenuRestoresAddsAUserChangesThePasswordAndExits()
        NewSeason("3105")
        Dim folder As String = MainProgramFolder()
        ' The folder the season's files go to, made when the program created the season.
        Directory.CreateDirectory(Path.Combine(folder, "Data"))
        Dim backup As String = Path.Combine(folder, "yedek.bak")
        Execute("cSite33105", "EXEC spInsertSystemItems")
        Execute("master", "BACKUP DATABASE [cSite33105] TO DISK = '" & backup & "'")
        Execute("cSite33105", "INSERT INTO tblGelir (GelirID, Gelir) VALUES (9, 'Kira')")
        Dim p As Process = LogIn(folder, "3105")
        Try
            Assert.True(LoggedIn(folder))
            Assert.True(MenuItem(2))
            Assert.NotEqual("", WaitForWindow("Yedekten Geri Yükle"))
            TypeText(backup)
            Keys("Return")
            Assert.True(Click("Yes"))
            Assert.True(Click("Yes"))
            Assert.True(Click("OK"))
            Assert.Null(Scalar("cSite33105", "SELECT Gelir FROM tblGelir WHERE GelirID = 9"))

            Assert.True(MenuItem(3))
            Assert.NotEqual("", WaitForWindow("Kullanıcı Ekle"))
            TypeText("kat1")
            Keys("Return")
            Threading.Thread.Sleep(1000)
            TypeText("Parola1")
            Keys("Return")
            Assert.True(Click("OK"))
            Using c As New SqlClient.SqlConnection("Data Source=(local);Initial Catalog=cSite33105;User ID=kat1;Password=Parola1;Pooling=false")
                c.Open()
            End Using

            ' A restore from a file that is no backup fails, and the season stays open.
            File.WriteAllText(Path.Combine(folder, "bozuk.bak"), "no backup")
            Assert.True(MenuItem(2))
            Assert.NotEqual("", WaitForWindow("Yedekten Geri Yükle"))
            TypeText(Path.Combine(folder, "bozuk.bak"))
            Keys("Return")
            Assert.True(Click("Yes"))
            Assert.True(Click("Yes"))
            Assert.True(Click("OK"))

            ' The password: new ones that differ, then a wrong old one, then the right one.
            Execute("cSite33105", "UPDATE tblSystem SET Sifre = 'eski'")
            Assert.True(MenuItem(4))
            Assert.NotEqual("", WaitForWindow("Yönetici Şifresi"))
            ' The old password box has the focus; Tab goes on to the new ones.
            Keys("Tab")
            TypeText("yeni")
            Keys("Tab")
            TypeText("yeni2")
            Assert.True(Click("&Kaydet"))
            Assert.True(Click("OK"))
            TypeText("yeni")
            Keys("Tab")
            TypeText("yeni")
            Assert.True(Click("&Kaydet"))
            Assert.True(Click("OK"))
            Assert.Equal("eski", Scalar("cSite33105", "SELECT Sifre FROM tblSystem"))
            Assert.True(ClickBeside("Eski Şifre:", 150))
            Keys("ctrl+a")
            TypeText("eski")
            Assert.True(Click("&Kaydet"))
            Assert.True(Click("OK"))
            Assert.Equal("yeni", Scalar("cSite33105", "SELECT Sifre FROM tblSystem"))
            Assert.True(Click("&Kapat"))

            Assert.True(MenuItem(5))
            Assert.True(ProgramEnded(p, "Site.NET3"))
        Finally
            Close(p)
            DropSeason("3105")
        End Try
    End Sub

    <Fact>
    Public Sub WithoutSqlServerThePictureStartsItsInstaller()
        Dim folder As String = MainProgramFolder()
        Dim setup As String = Path.Combine(folder, "Kur", "SQLExpress")
        Directory.CreateDirectory(setup)
        Dim stubs As String = Path.GetFullPath(Path.Combine(TestFolder(), "..", "..", "..", "stubs"))
        IO.File.Copy(Path.Combine(stubs, "SqlExpress", "bin", "Debug", "sqlexpr32.exe"), Path.Combine(setup, "sqlexpr32.exe"))
        IO.File.Copy(Path.Combine(stubs, "SqlServer", "bin", "Debug", "SqlServer.exe"), Path.Combine(setup, "SqlServer.exe"))
        ' An empty machine registry: no SQL Server Express recorded.
        Dim p As Process = StartProgram("Site.Net.exe", folder, Path.Combine(folder, "registry"))
        Try
            Assert.NotEqual("", WaitForWindow("Oturum Aç"))
            ' The login's tip covers the picture from the 2nd to the 6th second.
            Threading.Thread.Sleep(7000)
            Assert.True(ClickAt("Oturum Aç", 40, 300))
            Assert.True(Click("OK"))
            Assert.True(ProgramEnded(p, "Oturum Aç", "Site.NET3"))
            ' The installer recorded the Express install in the same registry: the next start
            ' offers to create the first season.
            Dim recorded As String = Path.Combine(folder, "registry", "LocalMachine", "software", "microsoft", "microsoft sql server", "MSSQL.1")
            Dim until As Date = Now.AddSeconds(30)
            While Now < until AndAlso Not Directory.Exists(recorded)
                Threading.Thread.Sleep(300)
            End While
            p = StartProgram("Site.Net.exe", folder, Path.Combine(folder, "registry"))
            Assert.True(Click("No"))
            Assert.NotEqual("", WaitForWindow("Oturum Aç"))
        Finally
            Close(p)
            ' The installed server would share the test server's port with it from here on.
            Process.Start("pkill", "-f " & Path.Combine(setup, "SqlServer.exe")).WaitForExit()
        End Try
    End Sub

End Class
