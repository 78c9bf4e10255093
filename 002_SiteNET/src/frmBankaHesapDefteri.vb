' Shows the movements of one bank account, or all accounts, over a date range, loaded from the
' spBankaHesapDefteri stored procedure into tblBanka and totalled in the status strip. On load,
' SuckNecessaryDatas fills the site and account lists, then blnLoadMode is cleared so that later
' SuckDatas calls actually query. Changes to the account combo or either date picker re-run
' SuckDatas. The radio buttons only filter dvBanka locally and recompute the totals through
' GridSum. Keys, and toolbar clicks turned into keys, open the movement dialog, delete the current
' row or build a report from the view.
Imports System.Data.SqlClient
Imports MT.WindowsUI

Public Class frmBankaHesapDefteri
    ''' <summary>
    ''' One adapter serves every query, so its SelectCommand text, type and parameters are reset
    ''' before each use.
    ''' </summary>
    Private myAdapter As New SqlDataAdapter("", sConBag)
    ''' <summary>
    ''' Stays True while SuckNecessaryDatas sets the combo and dates, whose change events would
    ''' otherwise start queries before loading is done.
    ''' </summary>
    Private blnLoadMode As Boolean = True
    ''' <summary>
    ''' Shared by dvBanka.RowFilter and the Compute calls in GridSum, so the totals cover only the
    ''' rows on screen.
    ''' </summary>
    Private myFilter As String = ""
    Private Sub SuckNecessaryDatas()
        myAdapter.SelectCommand.CommandText = "Select * from tblSite"
        myAdapter.Fill(dsBanka, "tblSite")

        ' Only non-deleted accounts are listed, shown as name and account number, and stored under
        ' the table name tblBankaHesap.
        myAdapter.SelectCommand.CommandText = "Select Adi + ' ' + HesapNo as BankaAdi,BankaID from tblBanka Where Silindi=0"
        myAdapter.Fill(dsBanka, "tblBankaHesap")

        ' Bound to the table itself: Mono's list controls do not follow "table.column" paths.
        cbBanka.DataSource = dsBanka.Tables("tblBankaHesap")
        cbBanka.DisplayMember = "BankaAdi"
        cbBanka.ValueMember = "BankaID"
        cbBanka.SelectedIndex = -1
        ' With no account Mono keeps the text of the DataSet it was bound to first.
        cbBanka.Text = ""

        ' Unchecked pickers mean no bound; SuckDatas then uses its default dates instead.
        dtTarih1.Value = Now
        dtTarih1.Checked = False
        dtTarih2.Value = Now
        dtTarih2.Checked = False
    End Sub

    Public Sub SuckDatas()
        ' Ignores the change events raised during form setup.
        If blnLoadMode = True Then Exit Sub

        Cursor.Current = Cursors.WaitCursor
        gbBanka.Enabled = False



        With myAdapter.SelectCommand
            ' Cleared on every refresh because the same command is reused and would otherwise
            ' collect duplicate parameters.
            .Parameters.Clear()


            ' An empty combo text sends no account parameter at all.
            If cbBanka.Text <> "" Then
                .Parameters.Add("BankaID", SqlDbType.Int)
                .Parameters("BankaID").Value = cbBanka.SelectedValue
            End If

            .Parameters.Add("@Tarih1", SqlDbType.DateTime)
            If dtTarih1.Checked = True Then
                ' The lower bound is moved back one day: picking the 10th at 14:00 sends the 9th
                ' at 14:00.
                .Parameters("@Tarih1").Value = dtTarih1.Value.AddDays(-1)
            Else
                ' Fifty years back stands in for "no start date".
                .Parameters("@Tarih1").Value = Now.AddYears(-50)
            End If


            .Parameters.Add("@Tarih2", SqlDbType.DateTime)
            If dtTarih2.Checked = True Then
                .Parameters("@Tarih2").Value = dtTarih2.Value
            Else
                ' With no end date chosen, the range ends at the current moment.
                .Parameters("@Tarih2").Value = Now
            End If

            .CommandText = "spBankaHesapDefteri"
            .CommandType = CommandType.StoredProcedure

            ' Clearing first keeps rows from the previous query from piling up.
            tblBanka.Clear()
            myAdapter.Fill(tblBanka)
        End With

        GridSum()
        gbBanka.Enabled = True
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub GridSum()

        ' Zeros are written first, so an empty result or a failed Compute leaves zeros rather than
        ' old totals.
        tssMasraf.Text = Format(0, "N2")
        tssCekilen.Text = Format(0, "N2")
        tssYatan.Text = Format(0, "N2")
        tssNet.Text = Format(0, "N2")

        ' From here any failing statement is skipped and the method carries on.
        On Error Resume Next
        If dvBanka.Table.Rows.Count > 0 Then
            tssMasraf.Text = Format(dvBanka.Table.Compute("Sum(Masraf)", myFilter), "N2")
            tssCekilen.Text = Format(dvBanka.Table.Compute("Sum(Cekilen)", myFilter), "N2")
            tssYatan.Text = Format(dvBanka.Table.Compute("Sum(Yatan)", myFilter), "N2")

            ' Net is worked out from the displayed texts: deposits 1,500.00 minus withdrawals
            ' 400.00 minus fees 25.00 gives 1,075.00.
            tssNet.Text = Format(CDec(tssYatan.Text) - CDec(tssCekilen.Text) - CDec(tssMasraf.Text), "N2")
        End If

        ' Walks the grid rows, so it follows the current filter; rows with a positive withdrawal
        ' turn dark green.
        For i As Integer = 0 To dgBanka.RowCount - 1
            If CDec(dgBanka.Item("cCekilen", i).Value) > 0 Then
                dgBanka.Rows(i).DefaultCellStyle.ForeColor = Color.DarkGreen
            Else
                dgBanka.Rows(i).DefaultCellStyle.ForeColor = Color.Black
            End If
        Next
    End Sub

    Private Sub frmBankaHesapDefteri_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub frmBankaHesapDefteri_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                Case Keys.F3

                    ' Reloads after the dialog closes so a new movement appears.
                    frmBankaHareket.ShowDialog()
                    SuckDatas()
                Case Keys.F4
                    ' Nothing to delete when no rows are loaded.
                    If dvBanka.Table.Rows.Count <= 0 Then Exit Sub
                    DeleteItem()
                Case Keys.F9
                    PrepareReport()
            End Select
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DeleteItem()
        If MsgBox("Bu işlemi silmek istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Silme Onay") = MsgBoxResult.No Then Exit Sub

        Try
            Cursor.Current = Cursors.WaitCursor

            ' A password is asked for only when an admin password is set.
            If ProgramParametreleri.AdminPassword.Length > 0 Then
                frmConfirmPassword.ShowDialog()
                If ProgramParametreleri.PasswordConfirmed = False Then Exit Sub
            End If

            Dim myCommand As New SqlCommand("", sConBag)

            ' The row type picks the source table: 0 deletes a bank movement, 1 is a POS entry and
            ' is refused, 2 deletes a current-account movement. Any other value leaves the command
            ' text empty, so execution fails and the error is shown.
            Select Case dgBanka.Item("cTipi", dgBanka.CurrentRow.Index).Value.ToString
                Case "0" 'Normal işlem
                    myCommand.CommandText = "Delete from tblBankaHareket Where HareketID=@HareketID"
                    myCommand.Parameters.AddWithValue("@HareketID", dgBanka.Item("cHareketID", dgBanka.CurrentRow.Index).Value)
                Case "1" 'Pos cihazı
                    MsgBox("Pos Cihazını bu bölümden silemezsiniz. Cari Hesap Defterinden silmeyi deneyiniz.", MsgBoxStyle.Exclamation)
                    Exit Sub
                Case "2" 'Cari Hesap
                    myCommand.CommandText = "Delete from tblCariHareket Where HareketID=@HareketID"
                    myCommand.Parameters.AddWithValue("@HareketID", dgBanka.Item("cHareketID", dgBanka.CurrentRow.Index).Value)
            End Select


            myCommand.ExecuteNonQuery()


            SuckDatas()

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmBankaHesapDefteri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SuckNecessaryDatas()
        ' Cleared before the first SuckDatas so that call is not skipped.
        blnLoadMode = False
        Me.WindowState = FormWindowState.Maximized
        SuckDatas()
    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' The item's tag is mapped by TagKey to a key, so toolbar actions take the same path as
        ' the keyboard.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub

    Private Sub myCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCekilenler.CheckedChanged, rbYatanlar.CheckedChanged, rbHepsi.CheckedChanged
        ' Each radio button's name sets its own filter.
        Dim myName = sender.name

        If myName = "rbYatanlar" Then
            myFilter = "Yatan>0"
        ElseIf myName = "rbCekilenler" Then
            myFilter = "Cekilen>0"
        ElseIf myName = "rbHepsi" Then
            myFilter = ""
        End If

        dvBanka.RowFilter = myFilter
        GridSum()
    End Sub

    Private Sub cbBanka_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBanka.TextChanged
        SuckDatas()
    End Sub

    Private Sub dgBanka_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBanka.CellEnter
        ' Shows a 1-based row position against the grid's row count.
        tssLabel.Text = e.RowIndex + 1 & " / " & dgBanka.Rows.Count
    End Sub

    Private Sub PrepareReport()
        Dim myReport As New rptBankaHesapDefteri

        ' The check is on the underlying table, not on the filtered view.
        If dvBanka.Table.Rows.Count <= 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        My.Application.DoEvents()
        Try
            My.Application.DoEvents()
            ' Fed from the filtered view, so the report matches what the grid shows.
            myReport.Database.Tables("spBankaHesapDefteri").SetDataSource(dvBanka)
            myReport.Database.Tables("tblSite").SetDataSource(dsBanka.Tables("tblSite"))

            ' Wrapped in quotes so the formula is a string literal; with no account chosen it
            ' reads "Bütün Bankalar".
            myReport.DataDefinition.FormulaFields("Banka").Text = """" & IIf(cbBanka.SelectedIndex = -1, "Bütün Bankalar", cbBanka.Text) & """"

            frmReportViewer.crvReport.ReportSource = myReport
            frmReportViewer.MdiParent = frmMain

            My.Application.DoEvents()
            frmReportViewer.Show()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtTarih1.ValueChanged, dtTarih2.ValueChanged
        SuckDatas()
    End Sub

End Class
