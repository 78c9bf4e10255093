''' <summary>
''' The updater (001_Update) as it runs on start: with no database it can reach, it warns and
''' installs the files of its Updates folder.
''' </summary>
Public Class UpdateTests

    <Fact>
    Public Sub InstallsTheUpdatesFolder()
        Dim folder As String = NewProgramFolder("Update.exe")
        Dim updates As String = Path.Combine(folder, "Updates")
        Directory.CreateDirectory(updates)
        Directory.CreateDirectory(Path.Combine(folder, "Graphics"))
        File.WriteAllText(Path.Combine(updates, "014Site.NET.exe"), "new program")
        File.WriteAllText(Path.Combine(updates, "012Site.NET.exe"), "old program")
        File.WriteAllText(Path.Combine(updates, "logo.gif"), "image")
        File.WriteAllText(Path.Combine(updates, "DATABASE.SQL"), "script")
        File.WriteAllText(Path.Combine(updates, "014Ekle.sql"), "numbered script")
        File.WriteAllText(Path.Combine(updates, "UPDATE.EXE"), "updater")
        File.WriteAllText(Path.Combine(updates, "Oku.txt"), "plain")
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Site.Net3", "Version", 13)

        Dim p As Process = StartProgram("Update.exe", folder)
        Try
            ' The warning that no SQL Server was found, then the closing message.
            Assert.NotEqual("", WaitForWindow("Site.Net3 Güncelleme", 90))
            Assert.True(Click("OK"))
            Assert.NotEqual("", WaitForWindow("Güncelleme", 60))
            Assert.Contains("Güncelleştime işlemi tamamlandı.", WindowNames())
            Assert.True(Click("OK"))
            Assert.True(p.WaitForExit(30000))
        Finally
            If Not p.HasExited Then p.Kill()
        End Try

        Assert.Equal("new program", File.ReadAllText(Path.Combine(folder, "Site.Net.exe")))
        Assert.Equal("image", File.ReadAllText(Path.Combine(folder, "Graphics", "logo.gif")))
        Assert.Equal("script", File.ReadAllText(Path.Combine(folder, "DATABASE.SQL")))
        Assert.Equal("plain", File.ReadAllText(Path.Combine(folder, "Oku.txt")))
        Assert.False(File.Exists(Path.Combine(folder, "014Ekle.sql")))
        Assert.False(File.Exists(Path.Combine(folder, "UPDATE.EXE")))
        Assert.False(File.Exists(Path.Combine(folder, "014Site.NET.exe")))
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
        p.Start()
        p.BeginErrorReadLine()
        Threading.Thread.Sleep(1500)
        Return p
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
        NewSeason("3801")
        Dim folder As String = MainProgramFolder()
        File.Copy(Path.Combine(TestFolder(), "Update.exe"), Path.Combine(folder, "Update.exe"))
        Directory.CreateDirectory(Path.Combine(folder, "Graphics"))
        Dim ftp As Process = StartFtpServer(root)
        Dim p As Process = LogIn(folder, "3801")
        Try
            ' The notice over the main window downloads what is new and records when; then the
            ' program asks whether to install.
            Assert.NotEqual("", WaitForWindow("Güncelleme", 90))
            ' Mono writes its registry file a few seconds after a change.
            Dim values As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono/registry/CurrentUser/software/site.net3/values.xml")
            Dim recorded As Date = Now.AddSeconds(20)
            While Now < recorded AndAlso Not File.ReadAllText(values).Contains("name=""LastUpdate""")
                Threading.Thread.Sleep(300)
            End While
            Assert.Contains("name=""LastUpdate""", File.ReadAllText(values))
            Dim updates As String = Path.Combine(folder, "Updates")
            Assert.True(File.Exists(Path.Combine(updates, "014Site.NET.exe")))
            Assert.True(File.Exists(Path.Combine(updates, "005Ekle.sql")))
            Assert.True(File.Exists(Path.Combine(updates, "DATABASE.SQL")))
            Assert.True(File.Exists(Path.Combine(updates, "logo.gif")))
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
            Assert.Equal("new program", File.ReadAllText(Path.Combine(folder, "Site.Net.exe")))
            Assert.Equal("image", File.ReadAllText(Path.Combine(folder, "Graphics", "logo.gif")))
        Finally
            Close(p)
            If Not ftp.HasExited Then ftp.Kill()
            Process.Start("pkill", "-f " & Path.Combine(folder, "Update.exe")).WaitForExit()
            DropSeason("3801")
        End Try
    End Sub

    <Fact>
    Public Sub CancellingTheNoticeStopsTheDownload()
        Dim root As String = NewProgramFolder()
        Dim served As String = Path.Combine(root, "www", "site.net")
        Directory.CreateDirectory(served)
        ' Three numbered programs of 60 KB, each sent in about three seconds.
        For Each name As String In {"014Site.NET.exe", "015Site.NET.exe", "016Site.NET.exe"}
            File.WriteAllBytes(Path.Combine(served, name), New Byte(60000) {})
        Next
        NewSeason("3802")
        Dim folder As String = MainProgramFolder()
        Dim ftp As Process = StartFtpServer(root, 20000)
        Dim p As Process = LogIn(folder, "3802")
        Try
            ' İptal asks, and Yes stops after the file being fetched; nothing is offered.
            Assert.True(Click("İ&ptal"))
            Answer("İptal Onay", "Return")
            Threading.Thread.Sleep(15000)
            Assert.True(Directory.GetFiles(Path.Combine(folder, "Updates")).Length < 3)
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
