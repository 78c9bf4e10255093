' A user control for editing the grid dgUyeBorc, whose rows share the schema of tblUyeBorc and
' whose cGelirID combo lists undeleted tblGelir rows. The constructor fills both tables, empties
' tblUyeBorc while keeping its columns, and gives taUyeBorc builder-generated insert, update and
' delete commands. New rows get default values derived from the grid's row count. Editing cTarih
' recomputes cVade and cBorcAdi from that date's month. A keystroke filter is attached to the
' editing TextBox for numeric columns, and btnSil deletes the current row after a confirmation.
Imports System.Windows.Forms


Public Class ucAidat
    Private Sub dgUyeBorc_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUyeBorc.CellEndEdit
        If dgUyeBorc.Columns(dgUyeBorc.CurrentCell.ColumnIndex).Name = "cTarih" Then
            Dim dateVal As DateTime
            dateVal = Now()
            ' A value that is not a date leaves cVade and cBorcAdi unchanged.
            If IsDate(dgUyeBorc.CurrentCell.Value) Then
                Dim d As Date
                dateVal = CDate(dgUyeBorc.CurrentCell.Value)
                ' A March date gives DateSerial(year, 4, 1), so the next step yields the 31st of
                ' March.
                d = DateSerial(Year(dateVal), Month(dateVal) + 1, 1)
                ' The first of next month minus one day gives this month's last day, and month 13
                ' rolls into January.
                dateVal = DateAdd(DateInterval.Day, -1, d)
                ' The due date is stored as text in the current culture's format.
                dgUyeBorc.Item("cVade", dgUyeBorc.CurrentRow.Index).Value = dateVal.ToString
                dgUyeBorc.Item("cBorcAdi", dgUyeBorc.CurrentRow.Index).Value = MonthName(Month(dateVal)) & " Aidatı"
            End If
        End If
    End Sub
    Private Sub dgUyeBorc_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgUyeBorc.DefaultValuesNeeded
        Try
            Dim d As Date
            ' The month number is Rows.Count at that moment. A count above 12 makes New Date
            ' throw, which the Catch reports.
            e.Row.Cells("cTarih").Value = New Date(Year(Now()), dgUyeBorc.Rows.Count, 1)
            e.Row.Cells("cGelirID").Value = 1
            e.Row.Cells("cBorcAdi").Value = MonthName(dgUyeBorc.Rows.Count) & " Aidatı"
            e.Row.Cells("cAciklama").Value = "Aidat"
            e.Row.Cells("cMiktar").Value = "100"
            ' The same last-day-of-month method as in CellEndEdit, using Rows.Count + 1 as the
            ' next month.
            d = DateSerial(Year(Now()), dgUyeBorc.Rows.Count + 1, 1)
            e.Row.Cells("cVade").Value = DateAdd(DateInterval.Day, -1, d)
            e.Row.Cells("cFaiz").Value = "0"
        Catch ex As Exception
            ' The cursor is reset so it does not stay busy behind the message box.
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub dgUyeBorc_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUyeBorc.EditingControlShowing
        ' The combo column's editor is not a TextBox, so no filter applies to it.
        If Not TypeOf e.Control Is TextBox Then Exit Sub
        Dim txt As TextBox = CType(e.Control, TextBox)
        Select Case dgUyeBorc.Columns(dgUyeBorc.CurrentCell.ColumnIndex).Name
            Case "cTarih", "cMiktar", "cVade", "cFaiz"
                ' The grid reuses its editing TextBox, so removing the handler before adding it
                ' keeps it from being attached twice. The Else branch removes it so text columns
                ' are not filtered.
                RemoveHandler txt.KeyPress, AddressOf txtEdit_Keypress
                AddHandler txt.KeyPress, AddressOf txtEdit_Keypress
            Case Else
                RemoveHandler txt.KeyPress, AddressOf txtEdit_Keypress
        End Select
    End Sub
    Private Sub txtEdit_Keypress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Only digits, Backspace, '.' and ',' get through; every other key is swallowed.
        If Not (IsNumeric(e.KeyChar.ToString) Or e.KeyChar = ControlChars.Back Or e.KeyChar = "." Or e.KeyChar = ",") Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Only rows with Silindi=0 feed the cGelirID combo.
    ''' </summary>
    Private taGelir As New SqlClient.SqlDataAdapter("Select * from tblGelir Where Silindi=0", sConBag)
    Friend taUyeBorc As New SqlClient.SqlDataAdapter("Select * from tblUyeBorc", sConBag)
    Private cbUyeBorc As New SqlClient.SqlCommandBuilder(taUyeBorc)
    Public Sub New()
        InitializeComponent()
        taGelir.Fill(tblGelir)
        ' Mono's combo column does not follow "table.column" on a DataSet: it lists the table itself.
        cGelirID.DataSource = tblGelir.DefaultView : cGelirID.DisplayMember = "Gelir" : cGelirID.ValueMember = "GelirID"
        ' Fill loads the schema, and Clear then drops the rows so the builder's commands can be
        ' generated while the grid starts empty.
        taUyeBorc.Fill(tblUyeBorc)
        tblUyeBorc.Clear()
        taUyeBorc.DeleteCommand = cbUyeBorc.GetDeleteCommand
        taUyeBorc.InsertCommand = cbUyeBorc.GetInsertCommand
        taUyeBorc.UpdateCommand = cbUyeBorc.GetUpdateCommand
        TypedRows(Me)
    End Sub
    Private Sub btnSil_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) _
        Handles btnSil.Click
        With dgUyeBorc
            ' With no current row there is nothing to delete.
            If IsNothing(.CurrentRow) Then Exit Sub

            If MsgBox("Bu satırı silmek istediğinize emin misiniz?", _
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                      "Silme Onay") = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Runs only after the user answers Yes.
            DeleteBoundRow(dgUyeBorc)
        End With
    End Sub
End Class
