''' <summary>
''' Login form that reads saved server, user and season lists from three XML files beside the
''' executable, lets the user choose among them, and opens the database connection. Load fills the
''' dsLogin tables, seeds a row for any empty list, and sorts the views so rows flagged Default come
''' first. The connect click builds myConnectionString, calls main() and the startup routines, and
''' passes the choices to frmMain. UpdateLoginFiles then writes all three files back with only the
''' chosen entries flagged Default. ConnectMode is shared by the connect and cancel handlers: cancel
''' ends the program only while no connection attempt is running.
''' </summary>
Public Class frmLogin

    Dim ConnectMode As Boolean = False
    Dim ServerXml As String
    Dim UsersXml As String
    Dim FirmaXml As String
    Dim TipString As String
    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With On Error Resume Next, a step that throws is skipped and loading goes on, so a
        ' missing table or unreadable file does not stop the form from opening.
        On Error Resume Next
        ServerXml = My.Application.Info.DirectoryPath & "\Servers.xml"
        UsersXml = My.Application.Info.DirectoryPath & "\Users.xml"
        FirmaXml = My.Application.Info.DirectoryPath & "\Firma.xml"
        frmMain.blnLoginOk = False
        dsLogin.Tables("tblServer").Clear()
        dsLogin.Tables("tblUsers").Clear()
        dsLogin.Tables("tblFirma").Clear()
        If System.IO.File.Exists(ServerXml) Then
            dsLogin.Tables("tblServer").ReadXml(ServerXml)
        End If
        If System.IO.File.Exists(UsersXml) Then
            dsLogin.Tables("tblUsers").ReadXml(UsersXml)
        End If
        If System.IO.File.Exists(FirmaXml) Then
            dsLogin.Tables("tblFirma").ReadXml(FirmaXml)
        End If
        ' An empty list gets one seeded row: server "(local)", user "sa" with an empty password,
        ' and season "2007".
        If cbSunucu.Items.Count = 0 Then
            AddDefaultServer()
        End If
        If cbUsers.Items.Count = 0 Then
            AddDefaultUser()
        End If
        If cbFirma.Items.Count = 0 Then
            AddDefaultFirma()
        End If

        ' "Default Desc" puts the rows flagged Default first, so selecting index 0 below picks the
        ' last saved choice.
        dvUsers.Sort = "Default Desc,UserID Asc"
        dvServers.Sort = "Default Desc,ServerName Asc"
        dvFirma.Sort = "Default Desc,FirmaID Asc"
        cbAuth.SelectedIndex = 0
        cbUsers.SelectedIndex = 0
        cbSunucu.SelectedIndex = 0
        cbFirma.SelectedIndex = 0

        ' When IsExpressInstalled returns False, the first-use prompt is skipped and the tip
        ' offers the install instead; the tip title's "SQL" prefix later tells pbYeniFirma_Click
        ' which path to take.
        If Not IsExpressInstalled() Then
            TipString = "SQL Server 2005 Express versiyonu kurmak için buraya tıklayınız."
            ttTip.ToolTipTitle = "SQL Server 2005 Express"
            Exit Sub
        End If
        ' The prompt appears if any one of the three files is missing, not only when all three
        ' are.
        If Not (System.IO.File.Exists(ServerXml) And System.IO.File.Exists(UsersXml) And System.IO.File.Exists(FirmaXml)) Then

            If MsgBox("Programı ilk defa kullanıyorsanız, Sezon yılını , Kullanıcı adınınızı, şifrenizi oluşturmanız gerekiyor. Şimdi Oluşturmak istermisiniz?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = vbYes Then
                frmFirmaIslemleri.ShowDialog()
            End If
        End If
        TipString = "Yeni Sezon Oluşturmak için buraya tıklayınız."
        ttTip.ToolTipTitle = "Yeni Sezon Oluştur"

    End Sub
    Private Sub AddDefaultServer()

        Dim drd As DataRow
        drd = dsLogin.Tables("tblServer").NewRow

        drd("ServerName") = "(local)"
        drd("Default") = True
        dsLogin.Tables("tblServer").Rows.Add(drd)
    End Sub
    Private Sub AddDefaultFirma()

        Dim drd As DataRow

        drd = dsLogin.Tables("tblFirma").NewRow

        drd("FirmaID") = "2007"
        drd("Default") = True
        dsLogin.Tables("tblFirma").Rows.Add(drd)
    End Sub
    Private Sub AddDefaultUser()

        Dim drd As DataRow

        drd = dsLogin.Tables("tblUsers").NewRow

        drd("UserID") = "sa"
        drd("Password") = ""
        drd("Default") = True
        drd("RememberPass") = True
        dsLogin.Tables("tblUsers").Rows.Add(drd)
    End Sub
    Private Sub btnBaglan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaglan.Click
        Try
            pbProc.Visible = True
            ConnectMode = True
            My.Application.DoEvents()
            LockControls()
            Dim dteNow As Date
            dteNow = Now
            ' The loop pumps messages for about a second, so the progress bar and the disabled
            ' controls repaint before the blocking connect.
            While DateDiff(Microsoft.VisualBasic.DateInterval.Second, dteNow, Now) < 1
                My.Application.DoEvents()
            End While

            ' Each value goes in as itself, whatever characters it holds.
            Dim csb As New SqlClient.SqlConnectionStringBuilder With {.DataSource = cbSunucu.Text, .ConnectTimeout = 15, .InitialCatalog = "cSite3" & cbFirma.Text}
            ' Index 0 means SQL login with the typed user and password; any other index uses
            ' Windows integrated security, and the user and password fields are then left out.
            If cbAuth.SelectedIndex = 0 Then
                csb.UserID = cbUsers.Text : csb.Password = txtPassword.Text
            Else
                csb.IntegratedSecurity = True
            End If
            myConnectionString = csb.ConnectionString
            ' From here the cancel button stays disabled, and ConnectMode is True, so
            ' btnIptal_Click does nothing during the attempt.
            btnIptal.Enabled = False

            Cursor.Current = Cursors.WaitCursor
            ' If main() or any later step throws, the Catch shows the message and the form stays
            ' open for another try.
            main()

            frmMain.blnLoginOk = True
            CheckNecessaryInformation()
            StartUpProcesses()
            ' This is the same name as the catalog, e.g. season "2007" gives "cSite32007".
            ProgramParametreleri.AktifFirma = "cSite3" & cbFirma.Text
            frmMain.tssFirma.Text = cbFirma.Text
            frmMain.tssUser.Text = cbUsers.Text
            ' The typed password stays in this Tag, and the Catch block clears it again if the
            ' login fails.
            frmMain.tssUser.Tag = txtPassword.Text
            Cursor.Current = Cursors.Default

            UpdateLoginFiles()

            UnLockControls()
            Me.Close()

        Catch ex As Exception
            frmMain.tssUser.Tag = ""
            UnLockControls()
            ConnectMode = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Oturum Açılamadı")
            txtPassword.Focus()

        End Try

    End Sub
    Private Sub CheckNecessaryInformation()
        ' The connection sConBag must already be open. Under the default CommandType.Text, SQL
        ' Server runs the bare procedure name as an EXEC because it is the whole batch.
        Dim SqlCom As New SqlClient.SqlCommand("spInsertSystemItems", sConBag)
        SqlCom.ExecuteNonQuery()
    End Sub
    Private Sub UpdateLoginFiles()
        Dim drSelectedServer As DataRow
        Dim drSelectedUser As DataRow
        Dim drSelectedFirma As DataRow
        ' Each Select filter doubles single quotes, so a name like srv'1 becomes 'srv''1' inside
        ' the filter expression.
        Dim drFound As DataRow()

        'SERVER CONTROL
        drFound = dsLogin.Tables("tblServer").Select("ServerName='" & cbSunucu.Text.Replace("'", "''") & "'")
        ' An upper bound of -1 means no match, so a new server row is added; an existing one is
        ' left as it is.
        If drFound.GetUpperBound(0) <> -1 Then
        Else
            drSelectedServer = dsLogin.Tables("tblServer").NewRow
            drSelectedServer("ServerName") = cbSunucu.Text
            drSelectedServer("Default") = True
            dsLogin.Tables("tblServer").Rows.Add(drSelectedServer)
        End If
        Dim Serverbytei, Userbytei, Firmabytei As Byte


        ' Every row is revisited, so only rows whose name equals the chosen text end up with
        ' Default True.
        For Serverbytei = 0 To CByte(dsLogin.Tables("tblServer").Rows.Count - 1)
            If dsLogin.Tables("tblServer").Rows(Serverbytei)("ServerName") <> cbSunucu.Text Then
                dsLogin.Tables("tblServer").Rows(Serverbytei)("Default") = False
            Else
                dsLogin.Tables("tblServer").Rows(Serverbytei)("Default") = True
            End If

        Next

        'USER CONTROL
        drFound = dsLogin.Tables("tblUsers").Select("UserID='" & cbUsers.Text.Replace("'", "''") & "'")
        If drFound.GetUpperBound(0) <> -1 Then
            ' For a known user, the remember flag and the stored password are replaced; unchecking
            ' clears the stored password.
            drFound(0)("RememberPass") = chkHatirla.Checked
            drFound(0)("PassWord") = If(chkHatirla.Checked, ProtectedPassword(), "")
        Else
            drSelectedUser = dsLogin.Tables("tblUsers").NewRow
            drSelectedUser("UserID") = cbUsers.Text
            drSelectedUser("Default") = True
            drSelectedUser("RememberPass") = chkHatirla.Checked
            drSelectedUser("PassWord") = If(chkHatirla.Checked, ProtectedPassword(), "")
            dsLogin.Tables("tblUsers").Rows.Add(drSelectedUser)
        End If

        For Userbytei = 0 To CByte(dsLogin.Tables("tblUsers").Rows.Count - 1)
            If dsLogin.Tables("tblUsers").Rows(Userbytei)("UserID") <> cbUsers.Text Then
                dsLogin.Tables("tblUsers").Rows(Userbytei)("Default") = False
            Else
                dsLogin.Tables("tblUsers").Rows(Userbytei)("Default") = True
            End If

        Next
        drFound = dsLogin.Tables("tblFirma").Select("FirmaID='" & cbFirma.Text.Replace("'", "''") & "'")
        If drFound.GetUpperBound(0) <> -1 Then
        Else
            drSelectedFirma = dsLogin.Tables("tblFirma").NewRow
            drSelectedFirma("FirmaID") = cbFirma.Text
            drSelectedFirma("Default") = True
            dsLogin.Tables("tblFirma").Rows.Add(drSelectedFirma)
        End If
        For Firmabytei = 0 To CByte(dsLogin.Tables("tblFirma").Rows.Count - 1)
            If dsLogin.Tables("tblFirma").Rows(Firmabytei)("FirmaID") <> cbFirma.Text Then
                dsLogin.Tables("tblFirma").Rows(Firmabytei)("Default") = False
            Else
                dsLogin.Tables("tblFirma").Rows(Firmabytei)("Default") = True
            End If

        Next


        dsLogin.Tables("tblServer").AcceptChanges()
        dsLogin.Tables("tblUsers").AcceptChanges()
        dsLogin.Tables("tblFirma").AcceptChanges()

        ' Each file is rewritten from the whole table, so every saved entry is kept, not only the
        ' chosen one.
        If System.IO.File.Exists(ServerXml) Then
            System.IO.File.Delete(ServerXml)
        End If
        dsLogin.Tables("tblServer").WriteXml(ServerXml)

        If System.IO.File.Exists(UsersXml) Then
            System.IO.File.Delete(UsersXml)
        End If
        dsLogin.Tables("tblUsers").WriteXml(UsersXml)
        If System.IO.File.Exists(FirmaXml) Then
            System.IO.File.Delete(FirmaXml)
        End If
        dsLogin.Tables("tblFirma").WriteXml(FirmaXml)

    End Sub


    ''' <summary>The password as the user's own protected data (Users.xml keeps no plain text).</summary>
    Private Function ProtectedPassword() As String
        ' Under CurrentUser scope, only the same Windows account can unprotect the bytes; Base64
        ' turns them into text for the XML.
        Return Convert.ToBase64String(Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(txtPassword.Text), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function

    Private Sub frmLogin_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' The two one-pixel lines, gray over light gray, draw an etched separator across the form.
        e.Graphics.DrawLine(Pens.Gray, 15, 243, 393, 243)
        e.Graphics.DrawLine(Pens.LightGray, 15, 244, 393, 244)
    End Sub
    Private Sub LockControls()
        Dim ControlItem As Control
        For Each ControlItem In Me.Controls
            ' The progress bar and the cancel button are skipped, so they keep their current state
            ' while everything else is disabled.
            If ControlItem.Name = "pbProc" Or ControlItem.Name = "btnIptal" Then
            Else
                ControlItem.Enabled = False
            End If
            My.Application.DoEvents()
        Next
    End Sub
    Private Sub UnLockControls()
        ' Resetting to index 0 fires cbAuth_SelectedIndexChanged, which turns the user and
        ' password fields back on.
        cbAuth.SelectedIndex = 0
        Dim ControlItem As Control
        For Each ControlItem In Me.Controls
            ControlItem.Enabled = True
            My.Application.DoEvents()
        Next
        pbProc.Visible = False
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        ' Outside a connection attempt, End closes the whole application, not just this form.
        If Not ConnectMode Then
            End
        End If
    End Sub

    Private Sub cbAuth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAuth.SelectedIndexChanged
        cbUsers.Enabled = cbAuth.SelectedIndex = 0
        txtPassword.Enabled = cbAuth.SelectedIndex = 0
    End Sub



    Private Sub tmrTip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTip.Tick
        ' The Interval doubles as state: a tick at 2000 ms shows the tip and switches to 4000 ms,
        ' and the next tick hides the tip and stops the timer.
        If tmrTip.Interval = 2000 Then
            ttTip.Show(TipString, pbYeniFirma)
            tmrTip.Interval = 4000
        Else
            tmrTip.Enabled = False
            ttTip.Hide(pbYeniFirma)
        End If
    End Sub

    Private Sub pbYeniFirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbYeniFirma.Click
        ttTip.Hide(pbYeniFirma)
        Me.Close()
        ' The "SQL" title is set only when Express was not found. After the install attempt, both
        ' outcomes end the program.
        If ttTip.ToolTipTitle.StartsWith("SQL") Then

            MsgBox("SQL Server kurulurken lütfen bekleyiniz.", MsgBoxStyle.Information)
            If Not InstallExpress() Then
                MsgBox("Kurulum başlatılamadı.", MsgBoxStyle.Critical)
                End
            Else
                End
            End If

            Exit Sub
        End If
        ' Otherwise the season dialog opens, even though this form was already closed above.
        frmFirmaIslemleri.ShowDialog()

    End Sub
End Class
