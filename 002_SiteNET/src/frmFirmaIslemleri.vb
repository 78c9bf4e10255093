' Lets the user create and delete seasons, each kept as a SQL Server database named "cSite3"
' followed by the season name shown in the combo box. Creating a season runs a fixed sequence on
' the UI thread: check the script file, create the database, apply the script, write the current
' user, optionally copy definitions from the current company, then reload the list. The list and
' the delete command both use the shared connection sConBag, which Load fills in when it is still
' empty. Deleting drops the database and reloads the list.
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient

Public Class frmFirmaIslemleri

    Dim DatabaseName As String

    ''' <summary>
    ''' Each step updates lblStatus and the progress bar, then calls DoEvents so the form can
    ''' repaint, because the work blocks the UI thread.
    ''' </summary>
    Private Sub btnOlustur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOlustur.Click
        Try
            ' This is checked first so that nothing is created when the script needed by the later
            ' steps is missing.
            If File.Exists(MainScript) = False Then
                MsgBox("Veritabanı senaryosu bulunamadı; yeni sezon oluşturulamaz!. Bu sorunu çözmek için programınızı güncelleyiniz.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If cbFirma.Text = "" Then
                MsgBox("Önce sezon adını belirlemelisiniz", MsgBoxStyle.Information)
                cbFirma.Focus()
                Exit Sub
            End If
            If MsgBox("Bu  sezonu oluşturmak istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "sezon Onay") = MsgBoxResult.No Then
                Exit Sub
            End If
            pbCalisma.Visible = True
            Cursor = Cursors.WaitCursor
            ' The button stays disabled during the run so a second click can't start an
            ' overlapping creation.
            btnOlustur.Enabled = False
            chkAktar.Enabled = False
            lblStatus.Text = "Yeni sunucu bağlantısı açılıyor.."
            pbCalisma.Value = 5
            My.Application.DoEvents()

            lblStatus.Text = "Yeni Veritabanı Oluşturulyor.."
            pbCalisma.Value = 25
            My.Application.DoEvents()

            ' A False result stops before the script runs against a database that may not exist,
            ' and the controls are re-enabled so the user can retry.
            If Not CreateDatabase(cbFirma.Text) Then
                Cursor = Cursors.Default
                pbCalisma.Value = 0
                btnOlustur.Enabled = True
                chkAktar.Enabled = True
                Exit Sub
            End If

            lblStatus.Text = "Veritabanı senaryosu düzenleniyor ve uygulanıyor"
            pbCalisma.Value = 50
            My.Application.DoEvents()

            ExecuteDatabaseScript(cbFirma.Text)


            lblStatus.Text = "Veritabanına kullanıcı bilgisi yazılıyor.."
            pbCalisma.Value = 75
            My.Application.DoEvents()

            ' The user name is read from the main form's status strip, so the new season gets the
            ' account that is logged in.
            TransferUserAccont(cbFirma.Text, frmMain.tssUser.Text)
            ' Definitions are copied from the season open in the main form to the new one, but
            ' only when the checkbox is ticked.
            If chkAktar.Checked = True Then
                lblStatus.Text = "Cari hesaplar ve Stoklar tanımları aktarılıyor.."
                pbCalisma.Value = 80
                My.Application.DoEvents()

                TransferDataDefinitions(frmMain.tssFirma.Text, cbFirma.Text)
            End If

            lblStatus.Text = "sezon listesi güncelleniyor.."
            pbCalisma.Value = 85
            My.Application.DoEvents()

            FillDatabaseList()

            lblStatus.Text = "Yeni sezon başarıyla oluşturuldu."
            pbCalisma.Value = 100
            My.Application.DoEvents()
            btnOlustur.Enabled = True
            chkAktar.Enabled = True
            Cursor = Cursors.Default
            MsgBox("sezon baraşıyla oluşturuldu.", MsgBoxStyle.Information)
            pbCalisma.Value = 0
        Catch ex As Exception
            ' Re-enables the controls so the user can try again after any step throws.
            btnOlustur.Enabled = True
            chkAktar.Enabled = True
            Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmFirmaIslemleri_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmFirmaIslemleri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On first use the login opens this form before any connection exists, so the season list
        ' is read from master as sa, the way mdlSQLServer connects.
        If sConBag.ConnectionString = "" Then sConBag.ConnectionString = "Data Source=(local);Initial Catalog=master; User ID=sa;Password=SA_PASSWORD_PLACEHOLDER;"
        Call FillDatabaseList()
    End Sub

    Private Sub FillDatabaseList()
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet

        ds = New DataSet
        ' Only databases whose names start with "cSite3" are listed, with that six-character
        ' prefix cut off. For "cSite3Demo", len is 10, so Substring from position 7 for 4
        ' characters gives "Demo".
        da = New SqlClient.SqlDataAdapter("Select Substring(name,7,len(name)-6) as Name from sys.databases Where Name like 'cSite3%'", sConBag)
        If ds.Tables.Contains("Database") Then ds.Tables("Databases").Clear()
        da.Fill(ds, "Database")

        ' The DataSource is the table given to Fill; Mono's list controls do not follow a
        ' "Database.Name" path into a whole DataSet.
        cbFirma.DataSource = ds.Tables("Database")
        cbFirma.DisplayMember = "Name"
        cbFirma.ValueMember = "Name"
        ' No item is selected after the reload, so the combo starts blank and btnSil's visibility
        ' check sees -1.
        cbFirma.SelectedIndex = -1
    End Sub

    Private Sub cbFirma_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFirma.SelectedIndexChanged
        ' The delete button shows only for a season picked from the list, and this handler and the
        ' TextChanged handler both recompute it.
        btnSil.Visible = cbFirma.SelectedIndex <> -1
    End Sub

    Private Sub cbFirma_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFirma.TextChanged
        btnSil.Visible = cbFirma.SelectedIndex <> -1
    End Sub

    Private Sub btnSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSil.Click
        Try
            ' Two confirmations are required because the drop can't be undone.
            If MsgBox("Bu firmayı silmek istediğinize emin misiniz?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "sezon Sil") = MsgBoxResult.No Then
                Exit Sub
            End If
            If MsgBox("Tekrar soruyorum! Bu firmayı silmek istediğinize emin misiniz?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "sezon Sil") = MsgBoxResult.No Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor

            ' The name is passed as a parameter and wrapped by QUOTENAME before the dynamic DROP
            ' runs. DB_ID turns a missing database into a no-op instead of an error.
            Dim SQLString As String = "IF DB_ID(@DbName) IS NOT NULL BEGIN DECLARE @sql nvarchar(max); SET @sql = N'DROP DATABASE ' + QUOTENAME(@DbName); EXEC(@sql) END"
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SQLString, sConBag)
            ' The prefix is added back so the name matches the database behind the listed season.
            cmd.Parameters.AddWithValue("@DbName", "cSite3" & cbFirma.Text)
            cmd.ExecuteNonQuery()

            ' The list is reloaded so the dropped season disappears from the combo.
            FillDatabaseList()

            Cursor = Cursors.Default
            MsgBox("sezon baraşıyla silindi.", MsgBoxStyle.Information)
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
