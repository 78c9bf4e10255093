''' <summary>
''' Lists the rows returned by the spMizan stored procedure, narrowed by block and by which income
''' types are checked, and shows their column totals in the status strip. On load, SetDefaults fills
''' the site, income and block tables through one shared adapter and turns each income row into a
''' Gelir checkbox; only after that is blnLoadMode cleared and SuckDatas run. From then on, every
''' change to a Gelir checkbox or the block combo reruns the procedure into tblMizan. The two radio
''' buttons only refilter dvMizan and recompute totals through CalculateSums. Toolbar clicks are
''' sent through the form's KeyDown, so Escape and F9 behave the same from keys or buttons.
''' </summary>
Public Class frmMizan
    ''' <summary>
    ''' Stays True until SetDefaults ends, so the CheckedChanged and SelectedIndexChanged events
    ''' raised while checkboxes and the combo are filled do not query with half-built criteria.
    ''' </summary>
    Private blnLoadMode As Boolean = True
    ''' <summary>
    ''' Shared by SetDefaults and SuckDatas, and each one rewrites its CommandText before a Fill, so
    ''' any new use must set CommandText and CommandType itself.
    ''' </summary>
    Private myAdapter As New SqlClient.SqlDataAdapter("Select * from tblSite", sConBag)
    Private strCriteria As String

    Private Sub frmMizan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Escape
                 Me.Close()
            Case System.Windows.Forms.Keys.F9
                 Me.PrepareReport()
        End Select
    End Sub
    Private Sub PrepareReport()
        ' Tests the table's rows, not the filtered view, so a filter that hides every row still
        ' opens an empty report.
        If dvMizan.Table.Rows.Count = 0 Then Exit Sub
        Try
            Dim myReport As rptMizan
            Dim oFormulas As CrystalDecisions.CrystalReports.Engine.FormulaFieldDefinitions
            Cursor.Current = Cursors.WaitCursor
            myReport = New rptMizan
            oFormulas = myReport.DataDefinition.FormulaFields
            My.Application.DoEvents()
            ' The names "spMizan" and "tblSite" must match the tables defined in rptMizan.
            ' The view, so that the report lists the flats the screen lists.
            myReport.Database.Tables("spMizan").SetDataSource(dvMizan)
            myReport.Database.Tables("tblSite").SetDataSource(dsMizan.Tables("tblSite"))
            ' The block name is wrapped in quotes to make a report string literal; with no block
            ' chosen it becomes an empty string.
            oFormulas("Criteria").Text = """" & cbBlok.Text & """"
            frmReportViewer.crvReport.ReportSource = myReport
            frmReportViewer.MdiParent = frmMain
            frmReportViewer.Show()
            Cursor.Current = Cursors.Default
        Catch exp As Exception
               Cursor.Current = Cursors.Default
               MsgBox(exp.Message)
        End Try
    End Sub


    Private Sub frmMizan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetDefaults()
        Me.WindowState = FormWindowState.Maximized
        blnLoadMode = False
        Call SuckDatas()
    End Sub
    Private Sub SetDefaults()
        With myAdapter
             .Fill(dsMizan, "tblSite")
             '------------------------------------------------------------------------------------------------------------
             '----------------------------- Gelirler Dolduruluyor --------------------------------------------------------
             '------------------------------------------------------------------------------------------------------------
             .SelectCommand.CommandText = "Select GelirID,Gelir from tblGelir"
             .Fill(dsMizan, "tblGelir")
             If dsMizan.Tables("tblGelir").Rows.Count > 0 Then
                Dim i As Byte
                Dim oChk As CheckBox
                For i = 0 To dsMizan.Tables("tblGelir").Rows.Count - 1
                   ' Only Gelir0 to Gelir7 exist, so at most eight income rows fit.
                   oChk = Me.gbCriteria.Controls("Gelir" & i.ToString)
                   ' Stops at the first missing checkbox, so income rows past Gelir7 are ignored.
                   If oChk Is Nothing Then Exit For
                   oChk.Tag = dsMizan.Tables("tblGelir").Rows(i)("GelirID")
                   oChk.Text = dsMizan.Tables("tblGelir").Rows(i)("Gelir")
                   oChk.Visible = True
                   ' Every income type starts checked, so the first query includes all of them.
                   oChk.Checked = True
                Next
             End If
             .SelectCommand.CommandText = "Select BlokID,BlokAdi from tblBlok Where Silindi=0 Order by BlokAdi "
             .SelectCommand.CommandType = CommandType.Text
             .Fill(dsMizan, "tblBlok")
        End With

        ' Bound to the table itself: Mono's list controls do not follow "table.column" paths.
        cbBlok.DataSource = dsMizan.Tables("tblBlok")
        cbBlok.DisplayMember = "BlokAdi"
        cbBlok.ValueMember = "BlokID"
        ' No selection means SuckDatas sends no @BlokID, which asks for all blocks.
        cbBlok.SelectedIndex = -1
    End Sub

    Private Sub SuckDatas()
        If blnLoadMode Then Exit Sub
        myAdapter.SelectCommand.CommandText = "spMizan"
        Dim oCrt As Control
        Try
            gbCriteria.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            With myAdapter.SelectCommand
                 ' Parameters are rebuilt on each run, so only the current block and the checked
                 ' boxes are sent.
                 .Parameters.Clear()
                 .CommandType = CommandType.StoredProcedure
                 If cbBlok.SelectedIndex <> -1 Then
                    .Parameters.Add("@BlokID", SqlDbType.SmallInt)
                    .Parameters("@BlokID").Value = cbBlok.SelectedValue
                 End If
                 For Each oCrt In gbCriteria.Controls
                     If TypeOf (oCrt) Is CheckBox AndAlso CType(oCrt, CheckBox).Checked Then
                         ' The parameter is named after the checkbox, for example @Gelir2, and its
                         ' value is the GelirID held in Tag.
                         .Parameters.Add("@" & oCrt.Name, SqlDbType.SmallInt)
                         .Parameters("@" & oCrt.Name).Value = oCrt.Tag
                     End If
                 Next
            End With
            ' Cleared first because Fill would otherwise add the new rows to the old ones.
            tblMizan.Clear()
            myAdapter.Fill(tblMizan)
            CalculateSums()
            gbCriteria.Enabled = True
        Catch exp As Exception
               gbCriteria.Enabled = True
               Cursor.Current = Cursors.Default
               MsgBox(exp.Message)
        End Try
    End Sub
    Private Sub CalculateSums()
        If rbBorclular.Checked Then
           ' With rows whose Kalan is 50, 0 and -10, only the row with 50 stays visible and counts
           ' in the totals.
           strCriteria = "Kalan>0"
        Else
           strCriteria = ""
        End If
        dvMizan.RowFilter = strCriteria
        ' Zeros are shown first so an empty result does not leave the totals from the previous
        ' query.
        tssBorc.Text = Format(0, "N2")
        tssFaiz.Text = Format(0, "N2")
        tssToplam.Text = Format(0, "N2")
        tssOdenen.Text = Format(0, "N2")
        tssKalan.Text = Format(0, "N2")
        If tblMizan.Rows.Count > 0 Then
           ' Compute uses the same filter string as dvMizan, so the totals always match the rows
           ' on screen.
           tssBorc.Text = Format(tblMizan.Compute("Sum(Miktar)", strCriteria), "N2")
           tssFaiz.Text = Format(tblMizan.Compute("Sum(Faiz)", strCriteria), "N2")
           tssToplam.Text = Format(tblMizan.Compute("Sum(Toplam)", strCriteria), "N2")
           tssOdenen.Text = Format(tblMizan.Compute("Sum(Odenen)", strCriteria), "N2")
           tssKalan.Text = Format(tblMizan.Compute("Sum(Kalan)", strCriteria), "N2")
        End If
    End Sub
    Private Sub tssMain_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tssMain.ItemClicked
        ' TagKey turns the item's Tag into a key, which is sent through the KeyDown handler above.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub
    Private Sub dgMizan_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMizan.CellEnter
        ' RowIndex is zero-based, so the first row shows as 1; the count is taken from the
        ' filtered view.
        tssStatus.Text = CStr(e.RowIndex + 1) & " / " & dvMizan.Count
    End Sub
    Private Sub llTemizle_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llTemizle.LinkClicked
        ' This raises SelectedIndexChanged, which reloads the list for all blocks. A bound combo box
        ' goes back to its list's first row on the first -1, so it is set twice.
        cbBlok.SelectedIndex = -1
        cbBlok.SelectedIndex = -1
    End Sub
    Private Sub Gelir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gelir0.CheckedChanged, Gelir1.CheckedChanged, Gelir2.CheckedChanged, Gelir3.CheckedChanged, Gelir4.CheckedChanged, Gelir5.CheckedChanged, Gelir6.CheckedChanged, Gelir7.CheckedChanged
        SuckDatas()
    End Sub
    Private Sub cbBlok_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBlok.SelectedIndexChanged
        SuckDatas()
    End Sub
    Private Sub myCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTumu.CheckedChanged, rbBorclular.CheckedChanged
        ' Changes only the filter and the totals; no new query is run.
        CalculateSums()
    End Sub

End Class
