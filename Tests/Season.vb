''' <summary>
''' The season databases on the SQL Server stand-in, read and prepared as sa, and the main
''' program started and logged in as a user would.
''' </summary>
Public Module Season

    Public Const SaPassword As String = "SA_PASSWORD_PLACEHOLDER"

    Public Function Connect(ByVal database As String) As SqlClient.SqlConnection
        Dim c As New SqlClient.SqlConnection("Data Source=(local);Initial Catalog=" & database & ";User ID=sa;Password=" & SaPassword & ";Pooling=false")
        c.Open()
        Return c
    End Function

    ''' <summary>The first value of a query in a database, or Nothing.</summary>
    Public Function Scalar(ByVal database As String, ByVal sql As String) As Object
        Using c As SqlClient.SqlConnection = Connect(database)
            Dim v As Object = New SqlClient.SqlCommand(sql, c).ExecuteScalar()
            Return If(IsDBNull(v), Nothing, v)
        End Using
    End Function

    ''' <summary>Waits up to 20 seconds for a count query to reach count, and returns its last value.</summary>
    Public Function WaitForCount(ByVal database As String, ByVal sql As String, ByVal count As Integer) As Integer
        Dim until As Date = Now.AddSeconds(20)
        While Now < until AndAlso CInt(Scalar(database, sql)) < count
            Threading.Thread.Sleep(300)
        End While
        Return CInt(Scalar(database, sql))
    End Function

    ''' <summary>The text of the report in the viewer, once a screen on ui's thread has shown one.</summary>
    Public Function ViewerText(ByVal ui As UiForm) As String
        Dim text As String = ""
        Dim until As Date = Now.AddSeconds(30)
        While text = "" AndAlso Now < until
            Threading.Thread.Sleep(500)
            ui.Run(Sub()
                       Dim source As Object = Global.Site.NET.My.MyProject.Forms.frmReportViewer.crvReport.ReportSource
                       If source IsNot Nothing Then text = source.ToText()
                   End Sub)
        End While
        Return text
    End Function

    Public Sub Execute(ByVal database As String, ByVal sql As String)
        Using c As SqlClient.SqlConnection = Connect(database)
            Dim cmd As New SqlClient.SqlCommand(sql, c)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' A new season database made from the program's Database.sql, as frmFirmaIslemleri makes
    ''' it, and with its site row unless withSite is False (a new season opens the wizard).
    ''' </summary>
    Public Sub NewSeason(ByVal name As String, Optional ByVal withSite As Boolean = True)
        DropSeason(name)
        Execute("master", "CREATE DATABASE [cSite3" & name & "]")
        Dim script As String = File.ReadAllText(Path.Combine(TestFolder(), "Database.sql"), System.Text.Encoding.GetEncoding(1254)).Replace("{0}", "cSite3" & name)
        ' One connection for the whole script, so that its USE holds for every batch, as in osql.
        Using c As SqlClient.SqlConnection = Connect("master")
            For Each batch As String In Text.RegularExpressions.Regex.Split(script, "^GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                If batch.Trim() <> "" Then Call New SqlClient.SqlCommand(batch, c).ExecuteNonQuery()
            Next
        End Using
        If withSite Then Execute("cSite3" & name, "INSERT INTO tblSite (SiteID, SiteAdi) VALUES (1, 'Deneme Sitesi')")
    End Sub

    ''' <summary>Opens the main program's shared connection on the season, as its login does.</summary>
    Public Sub UseSeason(ByVal name As String)
        Global.Site.NET.mdlMain.myConnectionString = "Data Source=(local);Initial Catalog=cSite3" & name & ";uid=sa;password=" & SaPassword & ";"
        Global.Site.NET.mdlMain.main()
    End Sub

    Public Sub DropSeason(ByVal name As String)
        Execute("master", "IF DB_ID('cSite3" & name & "') IS NOT NULL DROP DATABASE [cSite3" & name & "]")
    End Sub

    Public Function TestFolder() As String
        Return Path.GetDirectoryName(GetType(Season).Assembly.Location)
    End Function

    ''' <summary>A folder with the main program and what it needs beside it.</summary>
    Public Function MainProgramFolder() As String
        Return NewProgramFolder("Site.Net.exe", "Database.sql", "KFTP.dll", "System.Resources.Extensions.dll", "System.Memory.dll", "System.Buffers.dll", "System.Numerics.Vectors.dll", "System.Runtime.CompilerServices.Unsafe.dll")
    End Function

    ''' <summary>
    ''' Starts the main program in folder and logs in as sa to the season: declines the first-use
    ''' offer when the login's files are missing, then types the season and the password.
    ''' </summary>
    Public Function LogIn(ByVal folder As String, ByVal name As String, Optional ByVal password As String = SaPassword) As Process
        Dim firstUse As Boolean = Not File.Exists(Path.Combine(folder, "Firma.xml"))
        Dim p As Process = StartProgram("Site.Net.exe", folder)
        If firstUse Then Click("No")
        ' The keyboard goes to the login (nothing gives it back after the offer closes).
        Focus("Oturum Aç")
        ' The season box shows the remembered season, or 2007 the first time; focus goes on
        ' through the user name to the password.
        Click(If(firstUse, "2007", WindowNames().First(Function(n) IsNumeric(n))))
        Keys("ctrl+a")
        TypeText(name)
        Keys("Tab Tab")
        TypeText(password)
        Keys("Return")
        Return p
    End Function

    ''' <summary>Waits until the login has written its files, which it does last, and closed.</summary>
    Public Function LoggedIn(ByVal folder As String) As Boolean
        Dim until As Date = Now.AddSeconds(60)
        While Now < until
            If File.Exists(Path.Combine(folder, "Firma.xml")) AndAlso Not WindowNames().Contains("Oturum Aç") Then Return True
            Threading.Thread.Sleep(300)
        End While
        Return False
    End Function

    Public Sub Close(ByVal p As Process)
        If Not p.HasExited Then p.Kill()
        p.WaitForExit()
    End Sub

End Module
