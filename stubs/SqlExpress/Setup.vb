' Stand-in for the SQL Server 2005 Express installer (Kur\SQLExpress\sqlexpr32.exe beside the
' program). It installs nothing: it starts the SQL Server stand-in (SqlServer.exe, laid beside
' it) with the sa password the program passes as SAPWD, keeping its data in Data beside it.
Module Setup

    Sub Main(ByVal args As String())
        Dim saPassword As String = ""
        For Each arg As String In args
            If arg.StartsWith("SAPWD=", StringComparison.OrdinalIgnoreCase) Then saPassword = arg.Substring(6).Trim(""""c)
        Next
        ' The program starts this file by a path with backslashes, which Mono keeps in Location.
        Dim folder As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar))
        Dim server As New Process
        server.StartInfo.FileName = "mono"
        server.StartInfo.Arguments = """" & Path.Combine(folder, "SqlServer.exe") & """ --data """ & Path.Combine(folder, "Data") & """ --sa-password """ & saPassword & """"
        server.StartInfo.UseShellExecute = False
        server.Start()
    End Sub

End Module
