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

End Class
