''' <summary>
''' Starts the programs as a user would and works their windows on the X display with xdotool:
''' every Mono window and control is an X window named by its text.
''' </summary>
Public Module Desktop

    Public Function Xdo(ByVal args As String) As String
        Dim p As New Process
        p.StartInfo.FileName = "xdotool"
        p.StartInfo.Arguments = args
        p.StartInfo.UseShellExecute = False
        p.StartInfo.RedirectStandardOutput = True
        p.StartInfo.RedirectStandardError = True
        p.StartInfo.StandardOutputEncoding = System.Text.Encoding.UTF8
        p.Start()
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    ''' <summary>The names of all windows on the display that are mapped.</summary>
    Public Function WindowNames() As List(Of String)
        Dim names As New List(Of String)
        For Each id As String In Xdo("search --onlyvisible --name .").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            names.Add(Xdo("getwindowname " & id).TrimEnd(ControlChars.Lf))
        Next
        Return names
    End Function

    ''' <summary>Waits for a visible window named exactly name and returns its id, or "".</summary>
    Public Function WaitForWindow(ByVal name As String, Optional ByVal seconds As Integer = 60) As String
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            For Each id As String In Xdo("search --onlyvisible --name .").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                If Xdo("getwindowname " & id).TrimEnd(ControlChars.Lf) = name Then Return id
            Next
            Threading.Thread.Sleep(300)
        Loop While Now < until
        Return ""
    End Function

    ''' <summary>Clicks the visible control named text, such as a message box's OK button.</summary>
    Public Function Click(ByVal text As String, Optional ByVal seconds As Integer = 60) As Boolean
        Dim id As String = WaitForWindow(text, seconds)
        If id = "" Then Return False
        Xdo("mousemove --window " & id & " 4 4 click 1")
        Threading.Thread.Sleep(500)
        Return True
    End Function

    ''' <summary>Starts a copy of a built program in folder under Mono.</summary>
    Public Function StartProgram(ByVal exe As String, ByVal folder As String) As Process
        Dim p As New Process
        p.StartInfo.FileName = "mono"
        p.StartInfo.Arguments = """" & Path.Combine(folder, exe) & """"
        p.StartInfo.WorkingDirectory = folder
        p.StartInfo.UseShellExecute = False
        p.StartInfo.EnvironmentVariables("MONO_IOMAP") = "all"
        p.Start()
        Return p
    End Function

    ''' <summary>A new empty folder holding copies of the named files of the test's output.</summary>
    Public Function NewProgramFolder(ByVal ParamArray files() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "sitenet-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim source As String = Path.GetDirectoryName(GetType(Desktop).Assembly.Location)
        For Each f As String In files
            File.Copy(Path.Combine(source, f), Path.Combine(folder, f))
        Next
        Return folder
    End Function

End Module
