''' <summary>
''' The updater (001_Update) as it runs on start: it upgrades the season databases it reaches with
''' Windows authentication (or warns when it reaches none) and installs the files of its Updates
''' folder.
''' </summary>
Public Class UpdateTests

    <Fact>
    Public Sub InstallsTheUpdatesFolder()
        Dim folder As String = NewProgramFolder("Update.exe")
        Dim updates As String = Path.Combine(folder, "Updates")
        Directory.CreateDirectory(updates)
        Directory.CreateDirectory(Path.Combine(folder, "Graphics"))
        ' Of several numbered programs above the version, the highest is the one installed.
        File.WriteAllText(Path.Combine(updates, "007Site.NET.exe"), "new program")
        File.WriteAllText(Path.Combine(updates, "006Site.NET.exe"), "older program")
        File.WriteAllText(Path.Combine(updates, "005Site.NET.exe"), "oldest program")
        ' A program with no number is not installed, and the files after it are.
        File.WriteAllText(Path.Combine(updates, "Eski.NET.exe"), "unnumbered program")
        File.WriteAllText(Path.Combine(updates, "logo.gif"), "image")
        File.WriteAllText(Path.Combine(updates, "DATABASE.SQL"), "script")
        File.WriteAllText(Path.Combine(updates, "007Ekle.sql"), "numbered script")
        File.WriteAllText(Path.Combine(updates, "UPDATE.EXE"), "updater")
        File.WriteAllText(Path.Combine(updates, "Oku.txt"), "plain")
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Site.Net3", "Version", 4)
        ' Short-lived processes come and go while the updater looks for a running program.
        Dim churn As New Process
        churn.StartInfo = New ProcessStartInfo("/bin/bash", "-c ""for i in {1..20}; do timeout 20 bash -c 'while :; do sleep 0.005; done' & done; wait""") With {.UseShellExecute = False}
        churn.Start()
        ' The program runs, started as the README does (under Mono).
        Dim running As Process = StartProgram("Site.Net.exe", MainProgramFolder())

        ' Without the Windows user's credentials, the server refuses the updater.
        Dim credentials As String = Environment.GetEnvironmentVariable("NTLM_USER_FILE")
        Environment.SetEnvironmentVariable("NTLM_USER_FILE", Nothing)
        Dim p As Process = StartProgram("Update.exe", folder)
        Environment.SetEnvironmentVariable("NTLM_USER_FILE", credentials)
        Try
            ' The warning that no SQL Server was found, then the closing message.
            Assert.NotEqual("", WaitForWindow("Site.Net3 Güncelleme", 90))
            ' The program is up (its first-use question) when the warning is answered, by its title:
            ' the question's box can stand over the warning's OK button.
            Assert.NotEqual("", WaitForWindow("No", 60))
            Answer("Site.Net3 Güncelleme", "Return")
            ' The updater ends the running program before it touches the files.
            Assert.True(running.WaitForExit(30000))
            Assert.NotEqual("", WaitForWindow("Güncelleme", 60))
            Assert.Contains("Güncelleştime işlemi tamamlandı.", WindowNames())
            Assert.True(Click("OK"))
            Assert.True(p.WaitForExit(30000))
        Finally
            Close(running)
            If Not p.HasExited Then p.Kill()
            If Not churn.HasExited Then churn.Kill()
        End Try

        Assert.Equal("new program", File.ReadAllText(Path.Combine(folder, "Site.Net.exe")))
        Assert.Equal("image", File.ReadAllText(Path.Combine(folder, "Graphics", "logo.gif")))
        Assert.Equal("script", File.ReadAllText(Path.Combine(folder, "DATABASE.SQL")))
        Assert.Equal("plain", File.ReadAllText(Path.Combine(folder, "Oku.txt")))
        Assert.False(File.Exists(Path.Combine(folder, "007Ekle.sql")))
        Assert.False(File.Exists(Path.Combine(folder, "UPDATE.EXE")))
        Assert.False(File.Exists(Path.Combine(folder, "007Site.NET.exe")))
    End Sub

    ''' <summary>
    ''' With the server reached through Windows authentication, each cSite3 season runs the numbered
    ''' scripts above its DatabaseVersion in the order of their numbers, then the files install.
    ''' </summary>
    <Fact>
    Public Sub UpgradesEachSeasonWithTheScriptsAboveItsVersion()
        Dim folder As String = NewProgramFolder("Update.exe")
        Dim updates As String = Path.Combine(folder, "Updates")
        Directory.CreateDirectory(updates)
        Dim turkish As Text.Encoding = Text.Encoding.GetEncoding(1254)
        File.WriteAllText(Path.Combine(updates, "004Faiz.sql"), "UPDATE tblSystem SET AylikFaiz = AylikFaiz + 1", turkish)
        File.WriteAllText(Path.Combine(updates, "003Yonetici.sql"), "UPDATE tblBlok SET Yonetici = 'Ayşe Çağlar'", turkish)
        File.WriteAllText(Path.Combine(updates, "002Yonetici.sql"), "ALTER TABLE tblBlok ADD Yonetici varchar(50) NULL", turkish)
        File.WriteAllText(Path.Combine(updates, "Oku.txt"), "plain")
        ' 3901 at version 1, 3902 at 3 (002 already added its column), 3903 with none, 3905 with no system row.
        For Each season As String() In {New String() {"3901", "1"}, New String() {"3902", "3"}, New String() {"3903", "NULL"}, New String() {"3905", ""}}
            NewSeason(season(0))
            If season(1) <> "" Then Execute("cSite3" & season(0), "INSERT INTO tblSystem (SystemID, DatabaseVersion, AylikFaiz) VALUES (1, " & season(1) & ", 0)")
            Execute("cSite3" & season(0), "INSERT INTO tblBlok (BlokAdi) VALUES ('A Blok')")
        Next
        Execute("cSite33902", "ALTER TABLE tblBlok ADD Yonetici varchar(50) NULL")
        Execute("cSite33902", "UPDATE tblBlok SET Yonetici = 'Eski'")
        Execute("master", "IF DB_ID('Arsiv3904') IS NOT NULL DROP DATABASE Arsiv3904")
        Execute("master", "CREATE DATABASE Arsiv3904")
        Execute("Arsiv3904", "CREATE TABLE tblSystem (DatabaseVersion int NULL)")
        Execute("Arsiv3904", "INSERT INTO tblSystem (DatabaseVersion) VALUES (1)")

        Dim p As Process = StartProgram("Update.exe", folder)
        Try
            ' The seasons with no version are skipped with the code's message each, then the closing one.
            Assert.NotEqual("", WaitForWindow("Hata", 90))
            Dim finished As Date = Now.AddSeconds(60)
            While Now < finished AndAlso Not WindowNames().Contains("Güncelleme")
                If WindowNames().Contains("Hata") Then Click("OK")
                Threading.Thread.Sleep(500)
            End While
            Assert.NotEqual("", WaitForWindow("Güncelleme", 60))
            Assert.True(Click("OK"))
            Assert.True(p.WaitForExit(30000))
            Assert.Equal(4, Scalar("cSite33901", "SELECT DatabaseVersion FROM tblSystem"))
            Assert.Equal("Ayşe Çağlar", Scalar("cSite33901", "SELECT Yonetici FROM tblBlok"))
            Assert.Equal(1.0, CDbl(Scalar("cSite33901", "SELECT AylikFaiz FROM tblSystem")))
            Assert.Equal(4, Scalar("cSite33902", "SELECT DatabaseVersion FROM tblSystem"))
            Assert.Equal("Eski", Scalar("cSite33902", "SELECT Yonetici FROM tblBlok"))
            Assert.Equal(1.0, CDbl(Scalar("cSite33902", "SELECT AylikFaiz FROM tblSystem")))
            Assert.Equal(0.0, CDbl(Scalar("cSite33903", "SELECT AylikFaiz FROM tblSystem")))
            Assert.Throws(Of SqlClient.SqlException)(Function() Scalar("cSite33905", "SELECT Yonetici FROM tblBlok"))
            Assert.Equal(1, Scalar("Arsiv3904", "SELECT DatabaseVersion FROM tblSystem"))
            Assert.Equal("plain", File.ReadAllText(Path.Combine(folder, "Oku.txt")))
            Assert.False(File.Exists(Path.Combine(folder, "002Yonetici.sql")))
        Finally
            If Not p.HasExited Then p.Kill()
            For Each season As String In {"3901", "3902", "3903", "3905"}
                DropSeason(season)
            Next
            Execute("master", "DROP DATABASE Arsiv3904")
        End Try
    End Sub

    ''' <summary>
    ''' Starts the plain FTP server of Debian's python3-pyftpdlib on 127.0.0.1 port 21 with the
    ''' program's user and password, serving root (ftp.updates.example points at this machine).
    ''' </summary>
    Private Shared Function StartFtpServer(ByVal root As String, Optional ByVal bytesPerSecond As Integer = 0) As Process
        Dim p As New Process
        p.StartInfo.FileName = "/usr/bin/python3"
        ' Downloads are sent at bytesPerSecond, or at full speed for 0.
        p.StartInfo.Arguments = "-c ""from pyftpdlib.authorizers import DummyAuthorizer; from pyftpdlib.handlers import FTPHandler, ThrottledDTPHandler; from pyftpdlib.servers import FTPServer; " &
            "a = DummyAuthorizer(); a.add_user('YOUR_FTP_USER', 'YOUR_FTP_PASSWORD', '" & root & "'); ThrottledDTPHandler.write_limit = " & bytesPerSecond & "; " &
            "FTPHandler.authorizer = a; FTPHandler.dtp_handler = ThrottledDTPHandler; FTPServer(('127.0.0.1', 21), FTPHandler).serve_forever()"""
        p.StartInfo.UseShellExecute = False
        p.StartInfo.RedirectStandardError = True
        Dim errors As New Text.StringBuilder
        AddHandler p.ErrorDataReceived, Sub(sender, e) errors.AppendLine(e.Data)
        p.Start()
        p.BeginErrorReadLine()
        ' Ready when the update server's name reaches it.
        Dim until As Date = Now.AddSeconds(30)
        Do
            Threading.Thread.Sleep(300)
            Try
                Using probe As New Net.Sockets.TcpClient("ftp.updates.example", 21)
                    Return p
                End Using
            Catch ex As Net.Sockets.SocketException
                Assert.False(p.HasExited OrElse Now > until, "The FTP server can't be reached as ftp.updates.example: " & ex.Message & " " & errors.ToString())
            End Try
        Loop
    End Function

    <Fact>
    Public Sub LoginDownloadsTheNewUpdatesAndTheUpdaterInstallsThem()
        Dim root As String = NewProgramFolder()
        Dim served As String = Path.Combine(root, "www", "site.net")
        Directory.CreateDirectory(served)
        File.WriteAllText(Path.Combine(served, "014Site.NET.exe"), "new program")
        File.WriteAllText(Path.Combine(served, "005Ekle.sql"), "SELECT 1")
        File.WriteAllText(Path.Combine(served, "001Eski.sql"), "SELECT 1")
        File.Copy(Path.Combine(TestFolder(), "Database.sql"), Path.Combine(served, "DATABASE.SQL"))
        File.Copy(Path.Combine(TestFolder(), "Update.exe"), Path.Combine(served, "UPDATE.EXE"))
        File.WriteAllText(Path.Combine(served, "logo.gif"), "image")
        ' A name shorter than the program's "NET.EXE" ending.
        File.WriteAllText(Path.Combine(served, "a.gif"), "image")
        NewSeason("3801")
        Dim folder As String = MainProgramFolder()
        File.Copy(Path.Combine(TestFolder(), "Update.exe"), Path.Combine(folder, "Update.exe"))
        Directory.CreateDirectory(Path.Combine(folder, "Graphics"))
        Dim ftp As Process = StartFtpServer(root)
        Dim p As Process = LogIn(folder, "3801")
        Try
            Assert.True(LoggedIn(folder))
            ' The notice over the main window downloads what is new and records when; then the
            ' program asks whether to install.
            Assert.NotEqual("", WaitForWindow("Güncelleme", 90))
            ' Mono writes its registry file a few seconds after a change.
            Dim values As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono/registry/CurrentUser/software/site.net3/values.xml")
            Dim recorded As Date = Now.AddSeconds(20)
            While Now < recorded AndAlso Not (File.Exists(values) AndAlso File.ReadAllText(values).Contains("name=""LastUpdate"""))
                Threading.Thread.Sleep(300)
            End While
            Assert.Contains("name=""LastUpdate""", File.ReadAllText(values))
            Dim updates As String = Path.Combine(folder, "Updates")
            Assert.True(File.Exists(Path.Combine(updates, "014Site.NET.exe")))
            Assert.True(File.Exists(Path.Combine(updates, "005Ekle.sql")))
            Assert.True(File.Exists(Path.Combine(updates, "DATABASE.SQL")))
            Assert.True(File.Exists(Path.Combine(updates, "logo.gif")))
            Assert.True(File.Exists(Path.Combine(updates, "a.gif")))
            Assert.False(File.Exists(Path.Combine(updates, "001Eski.sql")))
            Assert.True(File.Exists(Path.Combine(folder, "UPDATE.EXE")))
            ' Yes: the program ends and the updater installs them.
            Assert.True(Click("Yes"))
            Assert.True(ProgramEnded(p, "Site.NET3"))
            ' The updater's messages: SQL Server not found (when so), then done.
            Dim finished As Date = Now.AddSeconds(90)
            Do
                Dim names As List(Of String) = WindowNames()
                If names.Contains("Site.Net3 Güncelleme") Then Click("OK")
                If names.Contains("Güncelleme") Then Exit Do
                Threading.Thread.Sleep(500)
            Loop While Now < finished
            Assert.True(Click("OK"))
            Dim until As Date = Now.AddSeconds(20)
            While Now < until AndAlso Not File.Exists(Path.Combine(folder, "Graphics", "logo.gif"))
                Threading.Thread.Sleep(300)
            End While
            ' The program the README starts is the new one.
            Assert.Equal("new program", File.ReadAllText(Path.Combine(folder, "Site.Net.exe")))
            Assert.Equal("image", File.ReadAllText(Path.Combine(folder, "Graphics", "logo.gif")))
        Finally
            Close(p)
            If Not ftp.HasExited Then ftp.Kill()
            Process.Start("pkill", "-f " & Path.Combine(folder, "Update.exe")).WaitForExit()
            DropSeason("3801")
        End Try
    End Sub

    ''' <summary>Waits up to seconds while the update notice is shown.</summary>
    Private Shared Sub WaitWhileNoticeShown(ByVal seconds As Integer)
        Dim until As Date = Now.AddSeconds(seconds)
        While Now < until AndAlso WindowNames().Contains("Site.Net3 Güncelleme..")
            Threading.Thread.Sleep(300)
        End While
    End Sub

    ''' <summary>With no update server, the notice closes by itself after the login.</summary>
    <Fact>
    Public Sub WithNoServerTheNoticeClosesByItself()
        NewSeason("3803")
        Dim folder As String = MainProgramFolder()
        Dim p As Process = LogIn(folder, "3803")
        Try
            Assert.True(LoggedIn(folder))
            WaitWhileNoticeShown(20)
            Assert.DoesNotContain("Site.Net3 Güncelleme..", WindowNames())
            Assert.False(p.HasExited)
        Finally
            Close(p)
            DropSeason("3803")
        End Try
    End Sub

    <Fact>
    Public Sub CancellingTheNoticeStopsTheDownload()
        Dim root As String = NewProgramFolder()
        Dim served As String = Path.Combine(root, "www", "site.net")
        Directory.CreateDirectory(served)
        ' Two numbered programs of 60 KB, each sent in about six seconds.
        For Each name As String In {"014Site.NET.exe", "015Site.NET.exe"}
            File.WriteAllBytes(Path.Combine(served, name), New Byte(60000) {})
        Next
        NewSeason("3802")
        Dim folder As String = MainProgramFolder()
        Dim ftp As Process = StartFtpServer(root, 10000)
        Dim p As Process = LogIn(folder, "3802")
        Try
            ' Once the last file is under way (the notice works inside the login's Bağlan, or after
            ' it when its timer comes late), İptal asks, and Yes stops after the file being fetched;
            ' nothing is offered.
            Dim until As Date = Now.AddSeconds(60)
            While Now < until AndAlso Not (Directory.Exists(Path.Combine(folder, "Updates")) AndAlso Directory.GetFiles(Path.Combine(folder, "Updates")).Length > 1)
                Threading.Thread.Sleep(300)
            End While
            Assert.True(Click("İ&ptal"))
            Assert.True(Click("Yes"))
            ' The notice closes after that file; an offer would come right after.
            WaitWhileNoticeShown(40)
            Threading.Thread.Sleep(3000)
            Assert.DoesNotContain("Güncelleme", WindowNames())
            Assert.DoesNotContain("Site.Net3 Güncelleme..", WindowNames())
            ' The program goes on.
            Assert.True(MenuItem(5))
            Assert.True(ProgramEnded(p, "Site.NET3"))
        Finally
            Close(p)
            If Not ftp.HasExited Then ftp.Kill()
            DropSeason("3802")
        End Try
    End Sub

End Class
