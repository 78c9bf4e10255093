''' <summary>
''' Starts the programs as a user would and works their windows on the X display with xdotool:
''' every Mono window and control is an X window named by its text.
''' </summary>
Public Module Desktop

    Public Function Xdo(ByVal args As String) As String
        Return RunTool("xdotool", args)
    End Function

    ''' <summary>Runs an X tool (xdotool, xwininfo) and returns what it printed.</summary>
    Private Function RunTool(ByVal tool As String, ByVal args As String) As String
        Dim p As New Process
        p.StartInfo.FileName = tool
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

    ''' <summary>The ids and names of all windows on the display that are mapped.</summary>
    Private Function VisibleWindows() As List(Of KeyValuePair(Of String, String))
        Dim windows As New List(Of KeyValuePair(Of String, String))
        For Each id As String In Xdo("search --onlyvisible --name .").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            windows.Add(New KeyValuePair(Of String, String)(id, Xdo("getwindowname " & id).TrimEnd(ControlChars.Lf)))
        Next
        Return windows
    End Function

    ''' <summary>The names of all windows on the display that are mapped.</summary>
    Public Function WindowNames() As List(Of String)
        Return VisibleWindows().Select(Function(w) w.Value).ToList()
    End Function

    ''' <summary>
    ''' Waits for a visible window named exactly name and returns its id, or "". Of several, the
    ''' last found, which is in the window stacked on top (Mono can leave a closed message box's
    ''' buttons mapped below).
    ''' </summary>
    Public Function WaitForWindow(ByVal name As String, Optional ByVal seconds As Integer = 60) As String
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            Dim ids As List(Of String) = VisibleWindows().Where(Function(w) w.Value = name).Select(Function(w) w.Key).ToList()
            If ids.Count > 0 Then Return ids.Last()
            Threading.Thread.Sleep(300)
        Loop While Now < until
        Return ""
    End Function

    ''' <summary>Clicks the visible control named text, such as a message box's OK button.</summary>
    Public Function Click(ByVal text As String, Optional ByVal seconds As Integer = 60) As Boolean
        Dim id As String = WaitForWindow(text, seconds)
        If id = "" Then Return False
        ' A window that has just appeared may not take a click yet.
        Threading.Thread.Sleep(400)
        Xdo("mousemove --window " & id & " 4 4 click 1")
        Threading.Thread.Sleep(500)
        Return True
    End Function

    ''' <summary>Types text into the control that has the keyboard focus.</summary>
    Public Sub TypeText(ByVal text As String)
        Xdo("type --delay 30 """ & text & """")
        Threading.Thread.Sleep(300)
    End Sub

    ''' <summary>Gives the keyboard to the window named name (a closed message box leaves it nowhere).</summary>
    Public Function Focus(ByVal name As String) As Boolean
        Dim id As String = WaitForWindow(name)
        If id = "" Then Return False
        Xdo("windowfocus " & id)
        Threading.Thread.Sleep(300)
        Return True
    End Function

    ''' <summary>Answers a message box or dialog by its title with the keys, such as Return for its default button.</summary>
    Public Sub Answer(ByVal title As String, ByVal keyNames As String)
        Assert.True(Focus(title))
        Keys(keyNames)
    End Sub

    ''' <summary>Presses keys, such as "Tab Tab" or "ctrl+a", in the focused window.</summary>
    Public Sub Keys(ByVal names As String)
        Xdo("key --delay 100 " & names)
        Threading.Thread.Sleep(300)
    End Sub

    ''' <summary>Clicks at x, y inside the window named name (for controls without text).</summary>
    Public Function ClickAt(ByVal name As String, ByVal x As Integer, ByVal y As Integer) As Boolean
        Dim id As String = WaitForWindow(name)
        If id = "" Then Return False
        Dim position() As String = Xdo("getwindowgeometry --shell " & id).Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Dim left As Integer = CInt(position.First(Function(l) l.StartsWith("X=")).Substring(2))
        Dim top As Integer = CInt(position.First(Function(l) l.StartsWith("Y=")).Substring(2))
        ClickScreen(left + x, top + y)
        Return True
    End Function

    ''' <summary>
    ''' Clicks the screen at x, y. Mono sends a click to the control the pointer last moved over,
    ''' so the pointer moves inside first.
    ''' </summary>
    Public Sub ClickScreen(ByVal x As Integer, ByVal y As Integer)
        Xdo("mousemove " & (x + 4) & " " & (y - 12))
        Threading.Thread.Sleep(500)
        Xdo("mousemove " & x & " " & y)
        Threading.Thread.Sleep(500)
        Xdo("click 1")
        Threading.Thread.Sleep(700)
    End Sub

    ''' <summary>
    ''' Clicks dx pixels right of the label named name (and dy below its top), on the box beside it
    ''' (xwininfo gives the label's true place; xdotool's is off for controls inside a dialog).
    ''' </summary>
    Public Function ClickBeside(ByVal name As String, ByVal dx As Integer, Optional ByVal dy As Integer = 7) As Boolean
        Dim id As String = WaitForWindow(name)
        If id = "" Then Return False
        Dim info() As String = RunTool("xwininfo", "-id " & id).Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Dim left As Integer = CInt(info.First(Function(l) l.Contains("Absolute upper-left X:")).Split(":"c)(1).Trim())
        Dim top As Integer = CInt(info.First(Function(l) l.Contains("Absolute upper-left Y:")).Split(":"c)(1).Trim())
        ClickScreen(left + dx, top + dy)
        Return True
    End Function

    ''' <summary>Chooses the index-th entry of the main window's Sezon menu.</summary>
    Public Function MenuItem(ByVal index As Integer) As Boolean
        Return ClickAt("Site.NET3", 40, 12) AndAlso ClickAt("Site.NET3", 100, 40 + 22 * index)
    End Function

    ''' <summary>
    ''' True when the program has ended within 30 seconds: its process exited, or all its windows
    ''' closed (Mono can linger in its shutdown after End while finalizing the forms it left).
    ''' </summary>
    Public Function ProgramEnded(ByVal p As Process, ByVal ParamArray windows() As String) As Boolean
        Dim until As Date = Now.AddSeconds(30)
        Do
            If p.HasExited Then Return True
            Dim names As List(Of String) = WindowNames()
            If Not windows.Any(Function(w) names.Contains(w)) Then Return True
            Threading.Thread.Sleep(300)
        Loop While Now < until
        Return p.HasExited
    End Function

    ''' <summary>Starts a copy of a built program in folder under Mono, with its own registry folder when one is given.</summary>
    Public Function StartProgram(ByVal exe As String, ByVal folder As String, Optional ByVal registry As String = Nothing) As Process
        Dim p As New Process
        p.StartInfo.FileName = "mono"
        p.StartInfo.Arguments = """" & Path.Combine(folder, exe) & """"
        p.StartInfo.WorkingDirectory = folder
        p.StartInfo.UseShellExecute = False
        p.StartInfo.EnvironmentVariables("MONO_IOMAP") = "all"
        If registry IsNot Nothing Then p.StartInfo.EnvironmentVariables("MONO_REGISTRY_PATH") = registry
        p.Start()
        Return p
    End Function

    ''' <summary>A new empty folder holding copies of the named files of the test's output, with their configs.</summary>
    Public Function NewProgramFolder(ByVal ParamArray files() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "sitenet-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim source As String = Path.GetDirectoryName(GetType(Desktop).Assembly.Location)
        For Each f As String In files
            File.Copy(Path.Combine(source, f), Path.Combine(folder, f))
            ' A program's config ships beside it.
            If File.Exists(Path.Combine(source, f & ".config")) Then File.Copy(Path.Combine(source, f & ".config"), Path.Combine(folder, f & ".config"))
        Next
        Return folder
    End Function

End Module

''' <summary>Grid cells of a form run in this process, clicked on the display as a user clicks them.</summary>
Public Module Grids
    ''' <summary>Clicks the cell of the grid in the column named column (the row header when "") and row (the grid's new row when -1) with the mouse button.</summary>
    Public Sub ClickCell(ByVal ui As UiForm, ByVal grid As Func(Of DataGridView), ByVal column As String, Optional ByVal row As Integer = -1, Optional ByVal button As Integer = 1)
        Dim p As Drawing.Point, window As String = ""
        ui.Run(Sub()
                   Dim g As DataGridView = grid()
                   window = g.FindForm().Text
                   Dim r As Drawing.Rectangle = g.GetCellDisplayRectangle(If(column = "", -1, g.Columns(column).Index), If(row < 0, g.Rows.Count - 1, row), False)
                   p = g.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
               End Sub)
        ' The keys typed next go to the window.
        Assert.True(Focus(window))
        Xdo("mousemove " & p.X & " " & p.Y & " click " & button)
        Threading.Thread.Sleep(800)
    End Sub

    ''' <summary>Clicks the button of a form's toolbar whose Tag names the key, such as "{F5}".</summary>
    Public Sub ClickTool(ByVal ui As UiForm, ByVal toolbar As Func(Of ToolStrip), ByVal key As String)
        Dim p As Drawing.Point
        ui.Run(Sub()
                   Dim item As ToolStripItem = toolbar().Items.Cast(Of ToolStripItem).First(Function(i) CStr(i.Tag) = key)
                   p = toolbar().PointToScreen(New Drawing.Point(item.Bounds.X + item.Bounds.Width \ 2, item.Bounds.Y + item.Bounds.Height \ 2))
               End Sub)
        ClickScreen(p.X, p.Y)
    End Sub
End Module

''' <summary>
''' A form of the main program run in this process on its own UI thread, so that a test can
''' click it on the display and look into it.
''' </summary>
Public Class UiForm
    Public Form As Form
    Private ReadOnly _thread As Threading.Thread
    ''' <summary>The windows on the display before the form showed.</summary>
    Private ReadOnly _windows As String() = Xdo("search --onlyvisible --name .*").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)

    Public Sub New(ByVal make As Func(Of Form))
        Dim shown As New Threading.ManualResetEvent(False)
        _thread = New Threading.Thread(Sub()
                                           Form = make()
                                           AddHandler Form.Shown, Sub() shown.Set()
                                           Application.Run(Form)
                                       End Sub)
        _thread.SetApartmentState(Threading.ApartmentState.STA)
        _thread.Start()
        If Not shown.WaitOne(60000) Then Throw New TimeoutException("The form did not show.")
    End Sub

    ''' <summary>Runs work on the form's UI thread.</summary>
    Public Sub Run(ByVal work As Action)
        Form.Invoke(work)
    End Sub

    ''' <summary>True when the form has closed within the seconds.</summary>
    Public Function Ended(ByVal seconds As Integer) As Boolean
        Return _thread.Join(seconds * 1000)
    End Function

    ''' <summary>
    ''' Disposes every form the thread made (the main program's default instances through
    ''' dispose) and ends the thread: Mono's finalizer of an undisposed control ends the process.
    ''' </summary>
    Public Sub Close(Optional ByVal dispose As Action = Nothing)
        If _thread.IsAlive Then
            Form.Invoke(Sub()
                            If dispose IsNot Nothing Then dispose()
                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                f.Dispose()
                            Next
                            Application.ExitThread()
                        End Sub)
            _thread.Join(30000)
        End If
        ' Any finalizer left to run does so now, inside this test.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' Mono can leave the windows of closed forms and message boxes mapped, without marking
        ' them as this process's: every window shown since the form's start is hidden, so that
        ' the next test finds only the windows it opens.
        For Each id As String In Xdo("search --onlyvisible --name .*").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Except(_windows)
            Xdo("windowunmap " & id)
        Next
    End Sub
End Class
