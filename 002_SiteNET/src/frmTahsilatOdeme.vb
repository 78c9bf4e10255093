' Lists money records from tblPara, filtered by a payment-date range, checked payment types and
' checked income types, and shows their count and the sums of Miktar and Iskonto in the status
' strip. On load, the form fills the filter lists and tblSite, then clears blnLoadMode so
' SuckDatas can run. After that, every date change or mouse release on a list reloads the grid. F4
' deletes the current record, F9 sends the listed rows and tblSite to a report, and the context
' menu prints a receipt for the current row.
Imports System.Data.SqlClient

Public Class frmTahsilatOdeme

    ''' <summary>
    ''' Starts True so the ValueChanged events raised while SetDefaults sets the date pickers do not
    ''' run SuckDatas before the check lists are filled. Load clears it, then loads once itself.
    ''' </summary>
    Private blnLoadMode As Boolean = True

    Private Sub SetDefaults()
        dtTarih1.Value = Now()
        dtTarih2.Value = Now()
        ' Unchecked pickers make SuckDatas use 01.01.1900 and the current time as the bounds, so
        ' the first list covers all dates up to now.
        dtTarih1.Checked = False
        dtTarih2.Checked = False

        Dim sTemp As New SqlDataAdapter("Select * from tblSite", sConBag)
        ' tblSite is not shown in the grid. PrepareReport hands it to the report as a second
        ' table.
        sTemp.Fill(dsTahsilat, "tblSite")

        sTemp.SelectCommand.CommandText = "Select GelirID,Gelir from tblGelir Where Silindi=0"
        sTemp.Fill(dsTahsilat, "tblGelir")

        Dim i As Byte
        With dsTahsilat.Tables("tblGelir")
            If .Rows.Count > 0 Then
                For i = 0 To .Rows.Count - 1
                    ' Every income type starts checked. Each item keeps its GelirID as the key,
                    ' and PrepareGelir reads that key back.
                    chkGelir.Items.Add(New DictionaryEntry(.Rows(i).Item("GelirID"), .Rows(i).Item("Gelir")), True)
                Next
            End If
        End With
        chkGelir.DisplayMember = "value"
        chkGelir.ValueMember = "key"

        ' The keys 1 to 5 are the OdemeTipi codes sent to the query's IN list. All types start
        ' checked.
        chkOdemeTipi.Items.Add(New DictionaryEntry(1, "Nakit"), True)
        chkOdemeTipi.Items.Add(New DictionaryEntry(2, "Çek"), True)
        chkOdemeTipi.Items.Add(New DictionaryEntry(3, "Senet"), True)
        chkOdemeTipi.Items.Add(New DictionaryEntry(4, "Kredi Kartı"), True)
        chkOdemeTipi.Items.Add(New DictionaryEntry(5, "Banka Havalesi"), True)
        chkOdemeTipi.DisplayMember = "value"
        chkOdemeTipi.ValueMember = "key"

    End Sub

    Private Sub frmTahsilatOdeme_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape : Me.Close()
            Case Keys.F4 : DeleteItem()
            Case Keys.F9 : PrepareReport()
        End Select
    End Sub

    Private Sub DeleteItem()
        If dvTahsilat.Table.Rows.Count = 0 Then Exit Sub
        If MsgBox("Bu Kayıdı silmek istediğinize emin misniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Silme Onay") = MsgBoxResult.No Then Exit Sub
        Try
            Cursor.Current = Cursors.WaitCursor
            If ProgramParametreleri.AdminPassword.Length > 0 Then
                frmConfirmPassword.ShowDialog()
                If Not ProgramParametreleri.PasswordConfirmed Then Exit Sub
            End If
            Dim sTemp As New SqlCommand("Delete from tblPara Where ParaID=@ParaID", sConBag)
            ' The row to delete is the grid's current row, read through its cParaID column.
            sTemp.Parameters.AddWithValue("@ParaID", dgTahsilat.Item("cParaID", dgTahsilat.CurrentRow.Index).Value)
            sTemp.ExecuteNonQuery()

            ' Reloads so the grid and totals no longer include the deleted record.
            SuckDatas()
            Cursor.Current = Cursors.Default
            MsgBox("Kayıt başarıyla silindi", MsgBoxStyle.Information)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PrepareReport()

        Dim rpt As rptOdemeTahsilatlar

        If dvTahsilat.Table.Rows.Count = 0 Then Exit Sub

        Try
            Cursor.Current = Cursors.WaitCursor

            rpt = New rptOdemeTahsilatlar
            With rpt.DataDefinition.FormulaFields

            End With

            My.Application.DoEvents()
            ' The report's spOdemeTahsilatlar table takes the rows currently listed, so the report
            ' matches the active filters.
            rpt.Database.Tables("spOdemeTahsilatlar").SetDataSource(dvTahsilat)
            rpt.Database.Tables("tblSite").SetDataSource(dsTahsilat.Tables("tblSite"))
            frmReportViewer.crvReport.ReportSource = rpt
            frmReportViewer.MdiParent = frmMain
            frmReportViewer.Show()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmTahsilatOdeme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetDefaults()
        Me.WindowState = FormWindowState.Maximized
        ' The flag must be cleared before this call, or SuckDatas would return without loading
        ' anything.
        blnLoadMode = False
        SuckDatas()
    End Sub

    Private Sub SuckDatas()
        ' Returns at once while the form is still being set up.
        If blnLoadMode Then Exit Sub
        Dim sTemp As String
        sTemp = "SELECT     dbo.tblPara.ParaID, dbo.tblPara.Tarih, CASE IslemTipi WHEN 0 THEN BorcTipi WHEN 3 THEN 'Kasa İşlemi' END AS Tipi, " & _
                 "CASE IslemTipi WHEN 0 THEN dbo.tblDaire.DaireSahibi WHEN 3 THEN Islem END AS Islem, dbo.tblPara.Miktar, dbo.tblPara.Iskonto, dbo.tblPara.Aciklama, " & _
                 " dbo.fnOdemeTipi(dbo.tblPara.OdemeTipi) AS OdemeTipi,Case Cikis When 1 then 'ÖDEME' Else  'Tahsilat' End as BorcTipi, dbo.tblUyeDefteri.TahakkukID,tblUyeDefteri.GelirID " & _
                 "FROM         dbo.tblPara LEFT OUTER JOIN dbo.tblUyeDefteri ON dbo.tblPara.IslemID = dbo.tblUyeDefteri.IslemID LEFT OUTER JOIN dbo.tblDaire ON dbo.tblPara.CariID = dbo.tblDaire.DaireID " & _
                 "Where  IslemTipi=0 And OdemeTipi in ({0}) and (TahsilatTarihi>=@Tarih1 and TahsilatTarihi<=@Tarih2) and tblUyeDefteri.GelirID in ({1})"
        ' Fills {0} and {1} with comma lists of integer keys, for example "1,3" and "-1". The
        ' dates stay as typed parameters.
        sTemp = String.Format(sTemp, PrepareOdemeTipi, PrepareGelir)
        Try
            gbCriteria.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            Dim sDA As New SqlDataAdapter(sTemp, sConBag)
            With sDA.SelectCommand
                .Parameters.Clear()
                .CommandType = CommandType.Text
                .Parameters.Add("@Tarih1", SqlDbType.DateTime)
                .Parameters.Add("@Tarih2", SqlDbType.DateTime)
                .Parameters("@Tarih1").Value = IIf(dtTarih1.Checked, dtTarih1.Value, CDate("01.01.1900"))
                .Parameters("@Tarih2").Value = IIf(dtTarih2.Checked, dtTarih2.Value, Now())
            End With

            ' Clears first so that Fill replaces the previous result instead of adding to it.
            tblTahsilat.Clear()
            sDA.Fill(tblTahsilat)

            tssAciklama.Text = tblTahsilat.Rows.Count.ToString & " kayıt listelendi."
            If tblTahsilat.Rows.Count > 0 Then
                ' Compute sums the whole loaded table. The branch is needed because with zero rows
                ' the sum is DBNull and would not format as 0.
                tssMiktar.Text = Format(tblTahsilat.Compute("Sum(Miktar)", ""), "N2")
                tssIskonto.Text = Format(tblTahsilat.Compute("Sum(Iskonto)", ""), "N2")
            Else
                tssMiktar.Text = Format(0, "N2")
                tssIskonto.Text = Format(0, "N2")
            End If

            gbCriteria.Enabled = True
        Catch ex As Exception
            gbCriteria.Enabled = True
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function PrepareOdemeTipi() As String
        Dim sOdemeTipi As String = ""
        If chkOdemeTipi.CheckedItems.Count = 0 Then
            ' With nothing checked, -1 is used. It matches none of the keys 1 to 5, so the query
            ' returns no rows instead of failing on an empty IN ().
            sOdemeTipi = "-1,"
        Else
            For Each p As Object In chkOdemeTipi.CheckedItems
                ' CheckedItems also holds indeterminate items, so only fully checked ones are
                ' added.
                If chkOdemeTipi.GetItemCheckState(chkOdemeTipi.Items.IndexOf(p)) = CheckState.Checked Then
                    sOdemeTipi &= CType(p, DictionaryEntry).Key & ","
                End If
            Next
        End If
        ' Drops the trailing comma. For example, Nakit and Senet checked gives "1,3," and then
        ' "1,3".
        sOdemeTipi = sOdemeTipi.Substring(0, sOdemeTipi.Length - 1)
        Return sOdemeTipi
    End Function

    Private Function PrepareGelir() As String
        Dim sGelir As String = ""
        If chkGelir.CheckedItems.Count = 0 Then
            ' Same -1 rule as for payment types: no checked income type gives an empty list.
            sGelir = "-1,"
        Else
            For Each p As Object In chkGelir.CheckedItems
                If chkGelir.GetItemCheckState(chkGelir.Items.IndexOf(p)) = CheckState.Checked Then
                    sGelir &= CType(p, DictionaryEntry).Key & ","
                End If
            Next
        End If
        sGelir = sGelir.Substring(0, sGelir.Length - 1)
        Return sGelir
    End Function

    Private Sub tssMain_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tssMain.ItemClicked
        ' Turns the clicked toolbar item's Tag into a key through TagKey and raises KeyDown. A
        ' toolbar click therefore runs the same Escape, F4 and F9 actions as the keyboard.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub

    Private Sub myTarihValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtTarih2.ValueChanged, dtTarih1.ValueChanged
        ' Checking or unchecking either picker also changes its bounds, so the list reloads.
        SuckDatas()
    End Sub

    Private Sub myMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOdemeTipi.MouseUp, chkGelir.MouseUp
        ' Reloads after a mouse release on either list, reading the lists' current check states.
        SuckDatas()
    End Sub

    Private Sub dgTahsilat_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTahsilat.CellEnter
        ' Shows a 1-based position. For example, entering row index 2 of 10 gives "3 / 10".
        tssStatus.Text = CStr(e.RowIndex + 1) & " / " & tblTahsilat.Rows.Count
    End Sub

    Private Sub dgTahsilat_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTahsilat.CellContentClick
    End Sub

    Private Sub dgTahsilat_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgTahsilat.CellMouseClick
        ' The context menu opens only on a right click, and only when the grid has rows.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        If dgTahsilat.RowCount = 0 Then Exit Sub
        cmsMenu.Show(Cursor.Position)
    End Sub

    Private Sub tsmMakbuzKes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmMakbuzKes.Click
        ' Passes the current row's ParaID through FindPrintID and prints with the value it
        ' returns.
        PrintTahsilatTediye(FindPrintID(CInt(dgTahsilat.Item("cParaID", dgTahsilat.CurrentRow.Index).Value)))
    End Sub
End Class
