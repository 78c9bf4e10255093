''' <summary>
''' The main program's start: the login window over the empty main window.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ShowsTheLoginOverTheMainWindow()
        Dim folder As String = NewProgramFolder("Site.Net.exe", "System.Resources.Extensions.dll", "System.Memory.dll", "System.Buffers.dll", "System.Numerics.Vectors.dll", "System.Runtime.CompilerServices.Unsafe.dll")
        Dim p As Process = StartProgram("Site.Net.exe", folder)
        Try
            ' With SQL Server installed and no saved choices, the login first offers a new season.
            Assert.True(Click("No"))
            Assert.NotEqual("", WaitForWindow("Oturum Aç", 60))
            Assert.Contains("Site.NET3", WindowNames())
            ' İptal before connecting ends the program (clicked after the login's tip, which shows
            ' from the 2nd to the 6th second).
            Threading.Thread.Sleep(7000)
            Assert.True(Click("İp&tal"))
            Assert.True(ProgramEnded(p, "Oturum Aç", "Site.NET3"))
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub

End Class
