Imports KFTP.FTP.ConnectionModes
Imports KFTP.FTP.FileTransferType
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO

Public Class frmUpdate
    ''' <summary>
    ''' FTP client whose LastResponse event feeds the label. The UI thread uses it to connect, list
    ''' files and close, and the worker uses it for every GetFile.
    ''' </summary>
    Private WithEvents myFTP As New KFTP.FTP
    Const ServerName As String = "ftp.updates.example"
    Const UserName As String = "YOUR_FTP_USER"
    Const PassWord As String = "YOUR_FTP_PASSWORD"
    Const UpdateDirectory As String = "www/site.net/"
    ''' <summary>
    ''' Local Updates folder under the application directory. DownloadFile sets it before starting
    ''' the worker, which stores numbered files there and checks it for files already present.
    ''' </summary>
    Private myDirectory As String
    Private myObject As Object
    ''' <summary>
    ''' Off-screen ListBox that holds the server's file names. It is filled on the UI thread and
    ''' then read by index in DoWork.
    ''' </summary>
    Private myList As New ListBox
    ''' <summary>
    ''' Application version, whose Revision is the threshold a numbered NET.EXE file must exceed.
    ''' </summary>
    Private myVersion As Version
    ''' <summary>
    ''' Schema version read from tblSystem. Only numbered SQL scripts above it count as new.
    ''' </summary>
    Private DatabaseVersion As Integer = 0
    ''' <summary>True once the work is done and the notice only has to close.</summary>
    Private blnDone As Boolean = False
    Private Sub DownloadFile(Optional ByVal FileURL As String = "http://www.updates.example/downloads/site.net/updates/adverts/advert.txt")
        Try
            ' When the connection fails, nothing is fetched and LastUpdate is not written, but the
            ' notice still closes.
            If myFTP.ConnectToServer(ServerName, 21, Active, UserName, PassWord) = True Then
                lblAciklama.Text = "Güncellemeler Kontrol Ediliyor..."
                If Not myFTP.SetWorkingDir(UpdateDirectory) Then
                    CloseNotice()
                    Exit Sub
                End If
                lblAciklama.Text = "Güncellemeler Kontrol Ediliyor..."
                lblAciklama.Refresh()
                My.Application.DoEvents()

                Dim DbCmd As New SqlCommand("Select DatabaseVersion from tblSystem", sConBag)
                ' A DBNull value counts as version 0, so every numbered script then qualifies.
                DatabaseVersion = If(IsDBNull(DbCmd.ExecuteScalar), 0, CInt(DbCmd.ExecuteScalar))

                myVersion = My.Application.Info.Version
                myDirectory = My.Application.Info.DirectoryPath & "\Updates"
                If Not My.Computer.FileSystem.DirectoryExists(myDirectory) Then
                    Directory.CreateDirectory(myDirectory)
                End If
                myList.BeginUpdate()
                Dim FileList = myFTP.GetFileList
                If FileList IsNot Nothing Then
                    myList.Items.AddRange(myFTP.GetFileList)
                    myList.Update()
                    myFTP.TransferType = Blocks 'Binary
                    ' The worker does the downloads while this loop keeps pumping messages, so the
                    ' notice and its İptal button stay responsive. Control passes on only after
                    ' the worker has finished.
                    bwWorker.RunWorkerAsync(1000)
                    Do While bwWorker.IsBusy
                        lblAciklama.Text = "Güncellemeler İndiriliyor..."
                        lblAciklama.Refresh()
                        My.Application.DoEvents()
                    Loop
                    lblAciklama.Text = "İndirme Tamamlandı"
                    myFTP.CloseConnection()
                    frmMain.tmrUpdate.Enabled = True
                End If
                ' The time stamp is written after any successful connection, even when no listing
                ' came back.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Site.Net3", "LastUpdate", Now)
            End If
            CloseNotice()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub myftp_LastResponse(ByVal strResponse As String) Handles myFTP.LastResponse
        ' 226 is the FTP transfer-complete reply. It is dropped, so the label keeps its current
        ' text.
        If strResponse.Contains("226") Then
            Exit Sub
        End If
        ' The worker's responses stay off the label: the download loop shows its own text there.
        If InvokeRequired Then Exit Sub
        On Error Resume Next
        ' 250 is the FTP reply for a completed file action, and it is shown as a fixed message
        ' instead of the raw text.
        If strResponse.Contains("250") Then
            strResponse = "Komut Tamamlandı."
        End If
        lblAciklama.Text = strResponse
        lblAciklama.Refresh()
        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Closes the notice after its work. Mono drops a Close while another form is the active modal
    ''' one (the login, in whose work this runs, or the install offer): the timer tries again.
    ''' </summary>
    Private Sub CloseNotice()
        ' blnDone is set before Close so that a later tick only retries the close instead of
        ' starting another download.
        blnDone = True
        Me.Close()
        If Visible Then tmrUpdate.Enabled = True
    End Sub
    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        ' The timer is switched off first, because DownloadFile pumps messages and another tick
        ' would otherwise enter it again.
        tmrUpdate.Enabled = False
        If blnDone Then CloseNotice() : Exit Sub
        lblAciklama.Text = "Sunucuya Bağlanılıyor..."
        lblAciklama.Refresh()
        My.Application.DoEvents()
        DownloadFile()
    End Sub
    Private Sub bwWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwWorker.DoWork
        Dim i = 0
        For i = 0 To myList.Items.Count - 1
            ' İptal cancels the worker: the file being fetched is the last, and none is offered
            ' (the check after the loop covers a cancel during the last file).
            If bwWorker.CancellationPending Then blnNewUpdates = False : Exit For
            myObject = myList.Items.Item(i)
            ' The two updater executables go to the application root and are fetched on every run
            ' with no version check. They never set blnNewUpdates.
            If UCase(myObject.ToString) = "UPDATE.EXE" Or UCase(myObject.ToString) = "SITEAKTARIM.EXE" Then  'Update Dosyasını Root'a İndirir
                myFTP.GetFile(My.Application.Info.DirectoryPath, myObject.ToString)
            ElseIf UCase(myObject.ToString).EndsWith("NET.EXE") Then
                ' The first three characters must be a number. For example, a file whose name
                ' starts "105" is fetched when Revision is 104 and skipped when it is 105. A copy
                ' already in the folder still sets blnNewUpdates.
                If IsNumeric(myObject.ToString.Substring(0, 3)) Then
                    If CType(myObject.ToString.Substring(0, 3), Integer) > myVersion.Revision Then
                        If Not File.Exists(myDirectory & "\" & myObject.ToString) Then
                            If myFTP.GetFile(myDirectory, myObject.ToString) Then
                                blnNewUpdates = True
                            End If
                        Else
                            blnNewUpdates = True
                        End If
                    End If
                End If
            ElseIf UCase(myObject.ToString).EndsWith("SQL") Then
                ' DATABASE.SQL is fetched on every run whatever its version, and it never sets
                ' blnNewUpdates.
                If UCase(myObject.ToString) <> "DATABASE.SQL" Then
                    If IsNumeric(myObject.ToString.Substring(0, 3)) AndAlso CType(myObject.ToString.Substring(0, 3), Integer) > DatabaseVersion Then
                        If Not File.Exists(myDirectory & "\" & myObject.ToString) Then
                            If myFTP.GetFile(myDirectory, myObject.ToString) Then
                                blnNewUpdates = True
                            End If
                        Else
                            blnNewUpdates = True
                        End If
                    End If
                Else
                    myFTP.GetFile(myDirectory, myObject.ToString)
                End If

            Else
                ' Any other file is fetched only when it is absent locally, and it never marks new
                ' updates.
                If Not File.Exists(myDirectory & "\" & myObject.ToString) Then
                    myFTP.GetFile(myDirectory, myObject.ToString)
                End If
            End If
            My.Application.DoEvents()
        Next
        If bwWorker.CancellationPending Then blnNewUpdates = False
    End Sub
    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        If MsgBox("Güncelleme işlemini durdurmak istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "İptal Onay") = MsgBoxResult.Yes Then
            blnNewUpdates = False
            ' Stopped here: Mono drops the Close (and so FormClosing) while the login is the active
            ' modal form, and the notice then closes after the file under way.
            If bwWorker.IsBusy Then bwWorker.CancelAsync()
            CloseNotice()
        End If
    End Sub

    Private Sub frmUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The cancel takes effect only at the next file, since DoWork checks CancellationPending
        ' once per item.
        myFTP.CloseConnection()
        If bwWorker.IsBusy Then
            bwWorker.CancelAsync()
        End If
    End Sub

    Private Sub frmUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The offset comes from the main form's size, not its position. For example, a 1024×768
        ' main form puts the notice at (704, 618) on screen.
        Me.Location = New Point(frmMain.Width - 320, frmMain.Height - 150)
    End Sub
End Class
