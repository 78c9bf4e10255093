' Applies an update from the Updates folder beside the program, started once by a timer after the
' form loads. The tick handler connects to the local SQL Server and stops running copies of
' Site.NET.exe. It then runs numbered SQL scripts through UpdateDatabase against each database
' whose name starts with cSite3. Finally it copies the update files into the program and Graphics
' folders and ends the application. The fields dVersion and myFile are shared: UpdateDatabase sets
' dVersion to each database's version, and the tick handler overwrites it with the registry value
' only after all databases are done.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic

Public Class frmMain
    ''' <summary>
    ''' Connection to master, opened by ConnectSqlServer and used by myAdapter to run sp_helpdb.
    ''' </summary>
    Dim sConBag As New SqlConnection
    Dim myConnectionString As String = "Data Source=(local);Initial Catalog=master;Persist Security Info=True;Integrated Security=True;"
    ''' <summary>
    ''' Reopened by UpdateDatabase for each database in turn.
    ''' </summary>
    Dim DestBag As New SqlConnection
    Dim myDataset As New DataSet
    Dim myAdapter As New SqlDataAdapter("sp_helpdb", sConBag)

    Dim UpdateDirectory As String = My.Application.Info.DirectoryPath & "\Updates"
    Dim AppDirectory As String = My.Application.Info.DirectoryPath

    Dim myFile As String
    Dim dVersion As Integer

    Dim IsServerFound As Boolean = False

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim sProccessImage As String = My.Application.Info.DirectoryPath & "\Graphics\Updating.gif"
            If File.Exists(sProccessImage) Then
                ' Read into memory, so that the file stays free for an update to overwrite.
                pbProc.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(sProccessImage)))
            End If
            lblVersion.Text = "Ver. " & My.Application.Info.Version.ToString
            ' Enabling the timer lets the form show before the tick handler starts its blocking
            ' work.
            tmrProc.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function ConnectSqlServer(ByVal strServer As String) As Boolean
        Try
            ' Closing first lets the same connection object be reopened on a repeated call. Any
            ' failure to open, such as no local server, gives False instead of an exception.
            sConBag.Close()
            sConBag.ConnectionString = myConnectionString
            sConBag.Open()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub tmrProc_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrProc.Tick
        ' Disabling the timer at once makes the tick a one-shot run, so the update is not started
        ' a second time.
        tmrProc.Enabled = False
        Dim i As Byte
        Try
            lblStatus.Text = "SQL Server'e bağlanılıyor.."
            My.Application.DoEvents()
            If (ConnectSqlServer("(local)")) Then
                IsServerFound = True
            Else
                MsgBox("Bu bilgisayarda SQL server bulunamadı. Bu güncellemeyi kayıtlarınızın bulunduğu ana bilgisayarda da yapmanız gerekiyor aksi halde sorunlarla karşılaşabilirsiniz.", MsgBoxStyle.Exclamation + Microsoft.VisualBasic.MsgBoxStyle.OkOnly, "Site.Net3 Güncelleme")
            End If

            My.Application.DoEvents()
            ' Running copies are stopped whether or not a server was found, before any file is
            ' overwritten.
            Processes_KillByExE("Site.NET.exe")

            If IsServerFound Then
                lblStatus.Text = "Gerekli veritabanı listesi alınıyor..."
                myAdapter.SelectCommand.CommandType = CommandType.StoredProcedure
                ' Fill creates tblDatabase with one row per database. An empty table stops the
                ' whole update before any file is copied.
                myAdapter.Fill(myDataset, "tblDatabase")

                If myDataset.Tables("tblDatabase").Rows.Count = 0 Then
                    MsgBox("Beklenmeyen bir hata oluştu. SQL Server'da bir sorunla karşılaşıldı. Güncellemeye devam edilemeyecektir.", MsgBoxStyle.Critical, "Hata")
                    Exit Sub
                End If

                With myDataset.Tables("tblDatabase")
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i).Item("Name").ToString.StartsWith("cSite3") Then
                            ' Substring(5) drops the first five characters of the name for the
                            ' status text, so cSite3Demo shows as 3Demo.
                            lblStatus.Text = .Rows(i).Item("Name").ToString.Substring(5) & " Veritabanı güncelleniyor..."
                            My.Application.DoEvents()
                            ' A failure inside UpdateDatabase, such as a script error, reaches the
                            ' Catch at the end of this handler, so no later database is updated
                            ' and no file is copied.
                            UpdateDatabase(.Rows(i).Item("Name"))
                        End If
                        My.Application.DoEvents()
                    Next
                End With
            End If

            ' Read after the database loop, because UpdateDatabase overwrites dVersion. A missing
            ' value or key gives 0, so every numbered program counts as newer.
            dVersion = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Site.Net3", "Version", 0)

            ' The files are taken in the order of their names (Dir gives the file system's
            ' order), so of several numbered programs the highest is copied last.
            For Each myFile In Directory.GetFiles(UpdateDirectory).Select(AddressOf Path.GetFileName).OrderBy(Function(name) name)
                ' The last three characters choose the case. A name shorter than three characters
                ' throws, and the Catch below ends the copy.
                Select Case UCase(myFile.Substring(myFile.Length - 3))
                    Case "EXE"
                        If myFile.Length > 7 Then
                            If UCase(myFile.Substring(myFile.Length - 7)) = "NET.EXE" Then

                                ' For example, with dVersion 10, 011Site.NET.exe and
                                ' 012Site.NET.exe are both copied to Site.Net.exe in name order,
                                ' leaving the 012 one in place, while 009Site.NET.exe is not
                                ' copied.
                                If IsNumeric(myFile.Substring(0, 3)) AndAlso CInt(myFile.Substring(0, 3)) > dVersion Then
                                    File.Copy(UpdateDirectory & "\" & myFile, AppDirectory & "\Site.Net.exe", True)
                                End If
                            ElseIf UCase(myFile.Substring(0, 6)) = "UPDATE" Then

                            Else
                                File.Copy(UpdateDirectory & "\" & myFile, AppDirectory & "\" & myFile, True)
                            End If
                        Else
                            File.Copy(UpdateDirectory & "\" & myFile, AppDirectory & "\" & myFile, True)
                        End If
                    ' The last three letters: PEG for .jpeg.
                    Case "GIF", "PEG", "BMP", "ICO"
                        File.Copy(UpdateDirectory & "\" & myFile, AppDirectory & "\Graphics\" & myFile, True)
                    Case "SQL"
                        ' Only DATABASE.SQL is copied. The numbered scripts are run by
                        ' UpdateDatabase, not installed.
                        If myFile.ToUpper() = "DATABASE.SQL" Then
                            File.Copy(UpdateDirectory & "\" & myFile, AppDirectory & "\" & myFile, True)
                        End If
                    Case Else
                        File.Copy(UpdateDirectory & "\" & myFile, AppDirectory & "\" & myFile, True)
                End Select
                My.Application.DoEvents()
            Next

            lblStatus.Text = "Güncelleştime işlemi tamamlandı."
            ' End terminates the application as soon as this message is closed.
            MsgBox("Güncelleştirmeler başarıyla yüklenmiştir. ", MsgBoxStyle.Information, "Güncelleme")
            End
            My.Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UpdateDatabase(ByVal DatabaseName As String)
        Dim myString As String = "Data Source=(local);Initial Catalog=" & DatabaseName & " ;Persist Security Info=True;Integrated Security=True;"
        DestBag.Close()
        DestBag.ConnectionString = myString
        DestBag.Open()
        ' The same command object is reused, changing only CommandText, for the version query,
        ' each script and each version update.
        Dim myCommand As New SqlCommand("Select DatabaseVersion from tblSystem", DestBag)
        ' A database whose DatabaseVersion is null or missing is skipped, and the loop goes on to
        ' the next database.
        Dim version As Object = myCommand.ExecuteScalar
        If IsDBNull(version) OrElse IsNothing(version) Then
            MsgBox("Beklenmeyen bir hata oluştu. " & DatabaseName.Substring(5) & " veritabanın versiyon bilgisi bulunamadı. Bu yüzden bu veritabanı güncellenemedi.", MsgBoxStyle.Critical, "Hata")
            Exit Sub
        End If
        dVersion = version
        ' The scripts are taken in the order of their names (Dir gives the file system's order).
        For Each myFile In Directory.GetFiles(UpdateDirectory, "*.sql").Select(AddressOf Path.GetFileName).OrderBy(Function(name) name)
            ' For example, with DatabaseVersion 5 and scripts 004a.sql, 006b.sql and 007c.sql,
            ' only 006 and 007 run, and the stored version becomes 6 and then 7. DATABASE.SQL is
            ' skipped, since DAT is not numeric.
            If IsNumeric(myFile.Substring(0, 3)) AndAlso CInt(myFile.Substring(0, 3)) > dVersion Then
                ' The script is read with code page 1254 and sent as a single batch, so it must
                ' not contain GO separators, which SQL Server itself does not accept.
                myCommand.CommandText = File.ReadAllText(UpdateDirectory & "\" & myFile, System.Text.Encoding.GetEncoding(1254))
                lblStatus.Text = myFile & " sorgusu işletiliyor.."
                myCommand.ExecuteNonQuery()
                My.Application.DoEvents()
                ' The version is stored after each script, so if a later script fails, a rerun
                ' starts after the last one that succeeded.
                myCommand.CommandText = "Update tblSystem Set DatabaseVersion=" & CInt(myFile.Substring(0, 3))
                myCommand.ExecuteNonQuery()
            End If
        Next
    End Sub

    Sub Processes_KillByExE(ByVal ExeName As String)
        Dim FoundProcesses() As Diagnostics.Process
        Dim FoundProcessesIteration As Diagnostics.Process

        FoundProcesses = Diagnostics.Process.GetProcesses()

        For Each FoundProcessesIteration In FoundProcesses

            ' ProcessName has no ".exe", so it is added before a case-insensitive compare. A
            ' process that has ended since it was listed has no name and is passed over.
            Try
                ' RunsProgram also matches processes that start the program through Mono, whose
                ' process name differs.
                If UCase(FoundProcessesIteration.ProcessName) & ".EXE" = UCase(ExeName) OrElse RunsProgram(FoundProcessesIteration.Id, ExeName) Then
                    FoundProcessesIteration.Kill()
                End If
            Catch ex As InvalidOperationException
            End Try

        Next
    End Sub

    ''' <summary>
    ''' Whether the process runs the program file through Mono, whose process name is its own
    ''' (mono-sgen): the program's file is on its command line.
    ''' </summary>
    Function RunsProgram(ByVal id As Integer, ByVal ExeName As String) As Boolean
        Try
            ' The cmdline file holds the arguments separated by NUL characters. Where /proc does
            ' not exist, as on Windows, reading it throws an IOException and the result is False.
            Return File.ReadAllText("/proc/" & id & "/cmdline").Split(ChrW(0)).Any(Function(arg) UCase(Path.GetFileName(arg)) = UCase(ExeName))
        Catch ex As IOException
            Return False
        End Try
    End Function

End Class
