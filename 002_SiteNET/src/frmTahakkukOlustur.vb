' Builds accrual records for the flats of one block. The user picks a block and an accrual type;
' the readings are loaded into tblEndex and shown in dgTahakkuk; after the user edits readings and
' dates, the amounts are saved as new tblDaireTahakkuk rows, optionally followed by a printed
' slip. Load fills the lookup tables while blnLoadMode blocks the combo handlers, and after that
' each combo change calls FillDatas, which refreshes the grid only when both combos have a
' selection. Cell edits recompute a row's difference and amount, and calculateGridSum refreshes
' the toolbar totals after every load or edit. Keyboard keys and toolbar buttons share one
' dispatch in the KeyDown handler.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Public Class frmTahakkukOlustur
    ''' <summary>
    ''' Shared scratch date: it starts as the current time for the default in mtTarih, then
    ''' CellEndEdit and nudGun_ValueChanged overwrite it with a row's date when computing due dates.
    ''' </summary>
    Dim myDate As Date = DateTime.Now
    ''' <summary>
    ''' Interest rate of the selected accrual type, 0 when its Faiz is null; it is copied into every
    ''' saved record.
    ''' </summary>
    Dim FaizOrani As Single = 0
    ''' <summary>
    ''' One adapter serves every lookup: its CommandText is replaced before each Fill, and FillDatas
    ''' later turns it into a stored-procedure call with parameters.
    ''' </summary>
    Dim taAdapter As New SqlDataAdapter("", sConBag)
    ''' <summary>
    ''' The KayitID=0 filter brings the column layout plus only rows whose KayitID is 0;
    ''' HareketKaydet appends new rows here and Update sends them as inserts.
    ''' </summary>
    Dim taTahakkuk As New SqlDataAdapter("Select KayitID,DaireID,TahakkukID,Tarih,IlkEndex,SonEndex,BirimFiyat,OdemeTarihi,FaizOrani,Yazdir from tblDaireTahakkuk Where KayitID=0", sConBag)
    ''' <summary>
    ''' The builder derives its insert and update statements from the columns of that select, so any
    ''' column HareketKaydet writes must appear there too.
    ''' </summary>
    Dim cbdTahakkuk As New SqlCommandBuilder(taTahakkuk)
    Dim blnLoadMode As Boolean = True 'bu değişken tutularak combolara veri girildiğinde değişikliklerin tahtaya işlemesini engeller..

    Private Sub frmTahakkukOlustur_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                If dsTahakkuk.HasChanges() Then
                    Dim msg As MsgBoxResult
                    ' OkCancel (1) plus AbortRetryIgnore (2) gives 3, the Yes/No/Cancel style: Yes
                    ' saves first, No closes and drops the changes, Cancel keeps the form open.
                    msg = MsgBox("Bilgilerde değişklik yapılmış ancak kaydedilmemiş. Değişiklikleri kaydetmek istermisiniz?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question)
                    If msg = MsgBoxResult.Cancel Then Exit Sub
                    If msg = MsgBoxResult.Yes Then HareketKaydet()
                    ' A cancelled print question or a failed save leaves the changes unsaved, and the form open.
                    If msg = MsgBoxResult.Yes And dsTahakkuk.HasChanges() Then Exit Sub
                End If
                Me.Close()
            Case Keys.F4
                If dgTahakkuk.CurrentRow Is Nothing Then Exit Sub
                ' Copies the first reading into the last reading of the current row, giving that
                ' flat zero consumption.
                dgTahakkuk.Item("cSonEndex", dgTahakkuk.CurrentRow.Index).Value = dgTahakkuk.Item("cIlkEndex", dgTahakkuk.CurrentRow.Index).Value
            Case Keys.F5
                HareketKaydet()
            Case Keys.F11
                TogglePrintButton(True)
            Case Keys.F12
                TogglePrintButton(False)
        End Select
    End Sub

    Private Sub frmTahakkukOlustur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        taTahakkuk.Fill(dsTahakkuk, "tblDaireTahakkuk")
        ' The commands are fetched once and kept on the adapter, so every later Update reuses
        ' them.
        taTahakkuk.UpdateCommand = cbdTahakkuk.GetUpdateCommand
        taTahakkuk.InsertCommand = cbdTahakkuk.GetInsertCommand

        taAdapter.SelectCommand.CommandText = "Select BlokAdi,BlokID from tblBlok Where Silindi=0 Order by BlokAdi"
        taAdapter.Fill(dsTahakkuk, "tblBlok")
        cbBlok.DataSource = dsTahakkuk.Tables("tblBlok")
        cbBlok.DisplayMember = "BlokAdi"
        cbBlok.ValueMember = "BlokID"
        ' Leaves the combo empty so FillDatas, which needs both selections, does nothing until the
        ' user picks a block and an accrual type.
        cbBlok.SelectedIndex = -1

        taAdapter.SelectCommand.CommandText = "Select * from tblTahakkuk Order by Tahakkuk"
        taAdapter.Fill(dsTahakkuk, "tblTahakkuk")
        cbTahakkuk.DataSource = dsTahakkuk.Tables("tblTahakkuk")
        cbTahakkuk.DisplayMember = "Tahakkuk"
        cbTahakkuk.ValueMember = "TahakkukID"
        cbTahakkuk.SelectedIndex = -1

        taAdapter.SelectCommand.CommandText = "Select * from tblSite"
        taAdapter.Fill(dsTahakkuk, "tblSite")
        mtTarih.Text = myDate.ToShortDateString

        ' Only from here on do the combo handlers react; the DataSource and SelectedIndex
        ' assignments above fire them while blnLoadMode is still True.
        blnLoadMode = False
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub FillDatas()
        Try
            If blnLoadMode Then Exit Sub
            If cbTahakkuk.SelectedIndex = -1 Or cbBlok.SelectedIndex = -1 Then
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor

            With taAdapter.SelectCommand
                .CommandText = "spEndexTable"
                .CommandType = CommandType.StoredProcedure
                ' The adapter is shared, so earlier parameters are cleared before the two for
                ' spEndexTable are added.
                .Parameters.Clear()
                .Parameters.Add("@TahakkukID", SqlDbType.Int)
                .Parameters.Add("@BlokID", SqlDbType.Int)

                .Parameters("@TahakkukID").Value = cbTahakkuk.SelectedValue
                .Parameters("@BlokID").Value = cbBlok.SelectedValue
            End With
            ' Clearing first keeps rows of the previously selected block or accrual type out of
            ' the new result.
            tblEndex.Clear()

            taAdapter.Fill(tblEndex)
            calculateGridSum()

            ' Save and delete stay disabled for an empty result, such as a block with no flats.
            tsbKaydet.Enabled = tblEndex.Rows.Count > 0
            tsbSil.Enabled = tblEndex.Rows.Count > 0

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cbBlok_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBlok.SelectedIndexChanged
        FillDatas()
    End Sub

    Private Sub cbTahakkuk_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTahakkuk.SelectedIndexChanged
        ' The price is reset before the load-mode check, so even during Load the box shows 0,00.
        txtBirimFiyat.Text = "0,00"
        If blnLoadMode Then Exit Sub
        ' An empty match array has an upper bound of -1; in that case the price stays at 0,00 and
        ' the day count and rate keep their previous values.
        Dim myDr() As DataRow = dsTahakkuk.Tables("tblTahakkuk").Select("TahakkukID=" & cbTahakkuk.SelectedValue, "")
        If myDr.GetUpperBound(0) <> -1 Then
            txtBirimFiyat.Text = Format(myDr(0).Item("BirimFiyat"), "N2")
            ' Setting the day count raises nudGun_ValueChanged, which recomputes the due dates of
            ' rows still in the grid before FillDatas reloads them.
            nudGun.Value = myDr(0).Item("Gun")
            FaizOrani = IIf(IsDBNull(myDr(0).Item("Faiz")), 0, Convert.ToSingle(myDr(0).Item("Faiz")))
        End If
        FillDatas()
    End Sub

    Private Sub dgTahakkuk_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTahakkuk.CellEndEdit
        ' Validate commits the edited value, so the checks below read the new cell content.
        Me.Validate()
        With dgTahakkuk
            Select Case dgTahakkuk.Columns(e.ColumnIndex).Name
                Case "cTarih"
                    myDate = .Item("cTarih", e.RowIndex).Value
                    ' Due date is the entered date plus the day count, e.g. 10.01 with 15 days
                    ' gives 25.01.
                    .Item("cSonOdeme", e.RowIndex).Value = myDate.AddDays(Convert.ToDouble(nudGun.Value))
                Case "cIlkEndex"
                    ' An emptied first reading becomes 0, and a negative one is reset to 0 after a
                    ' warning.
                    If IsDBNull(.Item("cIlkEndex", e.RowIndex).Value) Then .Item("cIlkEndex", e.RowIndex).Value = "0"
                    If .Item("cIlkEndex", e.RowIndex).Value < 0 Then
                        MsgBox("Girilen değer geçerli bir değer değildir.")
                        .Item("cIlkEndex", e.RowIndex).Value = "0"
                    End If
                Case "cSonEndex"
                    If IsDBNull(.Item("cSonEndex", e.RowIndex).Value) Then .Item("cSonEndex", e.RowIndex).Value = "0"
                    ' A last reading below the first is replaced by the first, so the difference
                    ' is never negative; e.g. first 120 and last 110 becomes 120 with difference
                    ' 0.
                    If CLng(IIf(IsDBNull(.Item("cSonEndex", e.RowIndex).Value), 0, .Item("cSonEndex", e.RowIndex).Value)) < CLng(.Item("cIlkEndex", e.RowIndex).Value) Then
                        MsgBox("Girilen değer ilk endeksten küçük olamaz.")
                        .Item("cSonEndex", e.RowIndex).Value = .Item("cIlkEndex", e.RowIndex).Value
                    End If
            End Select
            ' Difference and amount are recomputed after every edit, whichever column changed;
            ' e.g. 120 to 135 gives 15, and at a unit price of 2,35 the amount is 35,25, or 36
            ' when TahakkukYuvarla rounds up.
            .Item("cFark", e.RowIndex).Value = CLng(IIf(IsDBNull(.Item("cSonEndex", e.RowIndex).Value), 0, .Item("cSonEndex", e.RowIndex).Value)) - CLng(dgTahakkuk.Item("cIlkEndex", e.RowIndex).Value)
            If ProgramParametreleri.TahakkukYuvarla Then
                .Item("cTutar", e.RowIndex).Value = Math.Ceiling(CLng(.Item("cFark", e.RowIndex).Value) * Convert.ToDecimal(txtBirimFiyat.Text))
            Else
                .Item("cTutar", e.RowIndex).Value = CLng(.Item("cFark", e.RowIndex).Value) * Convert.ToDecimal(txtBirimFiyat.Text)
            End If
        End With
        calculateGridSum()
    End Sub
    Private Sub calculateGridSum()
        ' Defaults are written first, so an empty table shows zeros after the early exit instead
        ' of stale totals.
        tsbIlkEndex.Text = "0"
        tsbSonEndex.Text = "0"
        tsbFark.Text = "0"
        tsbTutar.Text = "0,00"
        tsbSatir.Text = "0 / 0"
        tsbMain.Text = ""

        With tblEndex
            If tblEndex.Rows.Count = 0 Then Exit Sub
            tsbIlkEndex.Text = Format(.Compute("Sum(IlkEndex)", ""), "N0")
            tsbSonEndex.Text = Format(.Compute("Sum(SonEndex)", ""), "N0")
            tsbFark.Text = Format(.Compute("Sum(Fark)", ""), "N0")
            tsbTutar.Text = Format(.Compute("Sum(Tutar)", ""), "N2")
            ' Shows rows marked for printing over all rows, e.g. "9 / 12" when 9 of 12 flats are
            ' marked.
            tsbSatir.Text = .Compute("count(Yazdir)", "Yazdir=True") & " / " & .Compute("count(Yazdir)", "")
            tsbMain.Text = .Rows.Count.ToString & " adet daire listelendi"
        End With
    End Sub

    Private Sub HareketKaydet()
        If tblEndex.Rows.Count = 0 Then Exit Sub
        ' Same Yes/No/Cancel style as on Escape: Cancel saves nothing, Yes saves and then prints,
        ' No only saves.
        Dim msg As MsgBoxResult = MsgBox("Bu tahakkukları yazıcıya da dökmek istermisiniz?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Yazıcı Onay")
        If msg = MsgBoxResult.Cancel Then Exit Sub

        Try
            Cursor.Current = Cursors.WaitCursor
            Dim mrTahakkuk As DataRow
            tsbBar.Maximum = tblEndex.Rows.Count
            For intLoop As Integer = 0 To tblEndex.Rows.Count - 1
                ' Only rows with a positive amount become records, so flats with zero consumption
                ' are not stored.
                If tblEndex.Rows(intLoop).Item("Tutar") > 0 Then
                    mrTahakkuk = dsTahakkuk.Tables("tblDaireTahakkuk").NewRow
                    With tblEndex.Rows(intLoop)
                        mrTahakkuk.Item("DaireID") = .Item("DaireID")
                        mrTahakkuk.Item("TahakkukID") = cbTahakkuk.SelectedValue
                        mrTahakkuk.Item("Tarih") = .Item("Tarih")
                        mrTahakkuk.Item("IlkEndex") = .Item("IlkEndex")
                        mrTahakkuk.Item("SonEndex") = .Item("SonEndex")
                        mrTahakkuk.Item("BirimFiyat") = Convert.ToDecimal(txtBirimFiyat.Text)
                        mrTahakkuk.Item("OdemeTarihi") = .Item("SonOdeme")
                        mrTahakkuk.Item("FaizOrani") = FaizOrani
                        ' The print flag is set only for rows marked in the grid; the amount test
                        ' always holds here because of the outer check.
                        mrTahakkuk.Item("Yazdir") = IIf(.Item("Yazdir") = True And .Item("Tutar") > 0, 1, 0)
                    End With
                    dsTahakkuk.Tables("tblDaireTahakkuk").Rows.Add(mrTahakkuk)
                End If
                ' DoEvents lets the progress bar repaint during the loop; the bar stops at
                ' Rows.Count - 1 and is reset to 0 after the save.
                My.Application.DoEvents()
                tsbBar.Value = intLoop
            Next
            ' A single Update sends all appended rows as inserts through the builder's commands.
            taTahakkuk.Update(dsTahakkuk.Tables("tblDaireTahakkuk"))
            'Şimdi raporu hazırlayıp varsa yazıcıya verelim..
            If msg = MsgBoxResult.Yes Then PrepareReport()
            MsgBox("Tahakkuk fişleri başararıyla kaydedilmiştir.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Tahakkuk Fişleri")
            tsbBar.Value = 0

            ' After the optional print, the print flag is cleared on every record of the table,
            ' not only on the ones just saved.
            Dim cmdUpdate As New SqlCommand("Update tblDaireTahakkuk Set Yazdir=0", sConBag)
            cmdUpdate.ExecuteNonQuery()
            ' Reloads the grid for the same block and accrual type.
            FillDatas()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PrepareReport()
        Dim crTahakkuk As New rptTahakkukFisiKes
        Try
            Cursor.Current = Cursors.WaitCursor
            ' This local adapter shadows the form-level taTahakkuk and leaves the insert adapter
            ' untouched.
            Dim taTahakkuk As New SqlDataAdapter("spTahakkukYazdir", sConBag)
            taTahakkuk.SelectCommand.CommandType = CommandType.StoredProcedure
            ' Clearing an existing result table keeps a second print from appending to the rows of
            ' the first.
            If dsTahakkuk.Tables.Contains("spTahakkukYazdir") Then dsTahakkuk.Tables("spTahakkukYazdir").Clear()
            taTahakkuk.Fill(dsTahakkuk, "spTahakkukYazdir")
            ' The report's two tables are fed from the dataset: the slip rows and the site data
            ' loaded in Load.
            crTahakkuk.Database.Tables("spTahakkukFisi").SetDataSource(dsTahakkuk.Tables("spTahakkukYazdir"))
            crTahakkuk.Database.Tables("tblSite").SetDataSource(dsTahakkuk.Tables("tblSite"))
            ' Two copies are preset; the dialog lets the user change the count and the printer,
            ' and Cancel skips printing without an error.
            pdDialog.PrinterSettings.Copies = 2
            If pdDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                crTahakkuk.PrintOptions.PrinterName = pdDialog.PrinterSettings.PrinterName
                ' Prints collated, with 0 and 0 as the page range, which Crystal Reports reads as
                ' all pages.
                crTahakkuk.PrintToPrinter(pdDialog.PrinterSettings.Copies, True, 0, 0)
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub tssMain_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tssMain.ItemClicked
        ' Each button replays its Tag key, so a click runs the same branch of
        ' frmTahakkukOlustur_KeyDown. KeyPreview lets the form receive it.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub

    Private Sub mtTarih_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtTarih.LostFocus
        ' An invalid date text falls back to today; then every grid row takes this date and a due
        ' date that many days later.
        If IsDate(mtTarih.Text) = False Then mtTarih.Text = DateTime.Now.ToShortDateString
        If tblEndex.Rows.Count <= 0 Then Exit Sub
        For intLoop As Integer = 0 To dgTahakkuk.Rows.Count - 1
            dgTahakkuk.Item("cTarih", intLoop).Value = mtTarih.Text
            dgTahakkuk.Item("cSonOdeme", intLoop).Value = CDate(mtTarih.Text).AddDays(Convert.ToDouble(nudGun.Value))
        Next
    End Sub

    Private Sub TogglePrintButton(ByVal Status As Boolean)
        If tblEndex.Rows.Count = 0 Then Exit Sub
        For intLoop As Integer = 0 To dgTahakkuk.Rows.Count - 1
            ' F11 passes True to mark every row for printing, and F12 passes False to unmark them.
            dgTahakkuk.Item("Yazdir", intLoop).Value = Status
        Next
    End Sub

    Private Sub nudGun_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudGun.ValueChanged
        If dgTahakkuk.RowCount = 0 Then Exit Sub
        For intLoop As Integer = 0 To dgTahakkuk.RowCount - 1
            ' Each row's due date is recomputed from that row's own date, not from mtTarih, so
            ' rows with edited dates keep their own base.
            myDate = dgTahakkuk.Item("cTarih", intLoop).Value
            dgTahakkuk.Item("cSonOdeme", intLoop).Value = myDate.AddDays(Convert.ToDouble(nudGun.Value))
        Next
    End Sub
End Class
