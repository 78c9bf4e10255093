''' <summary>
''' A user control that edits charge rows of tblTahakkuk in a grid, with tblSystem loaded alongside
''' it. The constructor fills both tables, empties tblTahakkuk and sets the adapter's insert, update
''' and delete commands before the grid is used. New grid rows get preset values, the price and
''' interest cells accept only number keys, and the delete button removes the current row after a
''' yes/no prompt.
''' </summary>
Public Class ucElektrik

    Friend taTahakkuk As New SqlClient.SqlDataAdapter("Select * from tblTahakkuk ", sConBag)
    Dim cbTahakkuk As New SqlClient.SqlCommandBuilder(taTahakkuk)

    Friend taSystem As New SqlClient.SqlDataAdapter("Select SystemID,TahakkukYuvarla from tblSystem", sConBag)
    Dim cbSystem As New SqlClient.SqlCommandBuilder(taSystem)

#Region "Form Events"

    Private Sub dgTahakkuk_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgTahakkuk.DefaultValuesNeeded
        Try
            ' Each new row starts as "ELEKTRİK" at unit price 0.25, with cSonOdeme 10 and cFaiz 0,
            ' which the user can then overwrite.
            e.Row.Cells("cTahakkukAdi").Value = "ELEKTRİK"
            e.Row.Cells("cBirimFiyati").Value = 0.25
            e.Row.Cells("cAciklama").Value = "Geciken ödemelerde aylık %10 gecikme zammı uygulanacaktır."
            e.Row.Cells("cSonOdeme").Value = 10
            e.Row.Cells("cFaiz").Value = 0
        Catch exp As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub dgTahakkuk_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTahakkuk.EditingControlShowing
        Dim oTxt As TextBox = DirectCast(e.Control, TextBox)
        ' The editing TextBox is reused across cells, so the handler is removed before being added
        ' to avoid firing twice, and removed for other columns so their text is not filtered.
        Select Case dgTahakkuk.Columns(dgTahakkuk.CurrentCell.ColumnIndex).Name
            Case "cBirimFiyati", "cFaiz"
                RemoveHandler oTxt.KeyPress, AddressOf txtEdit_Keypress
                AddHandler oTxt.KeyPress, AddressOf txtEdit_Keypress
            Case Else
                RemoveHandler oTxt.KeyPress, AddressOf txtEdit_Keypress
        End Select
    End Sub

    Private Sub txtEdit_Keypress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Digits, backspace, dot and comma pass; any other key is swallowed, so typing "a" in
        ' cBirimFiyati leaves the cell unchanged.
        If Not IsNumeric(e.KeyChar.ToString) And e.KeyChar <> ControlChars.Back And e.KeyChar <> "." And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "Buttons"

    Private Sub btnSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSil.Click
        With dgTahakkuk
            ' Nothing is deleted without a current row or when the user answers No.
            If IsNothing(.CurrentRow) Then : Exit Sub : End If
            If MsgBox("Bu satırı silmek istediğinize emin misiniz?", vbQuestion + vbYesNo, "Silme Onay") = vbNo Then : Exit Sub : End If
            DeleteBoundRow(dgTahakkuk)
        End With
    End Sub

#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Mono looks the DataMember up before the designer's table has its name, so it is set again.
        bsSystem.DataMember = ""
        bsSystem.DataMember = "tblSystem"

        ' Add any initialization after the InitializeComponent() call.

        taTahakkuk.Fill(tblTahakkuk)
        taSystem.Fill(tblSystem)
        ' Fill also creates the table's columns, so clearing afterwards leaves an empty grid that
        ' keeps its schema.
        tblTahakkuk.Clear()
        taTahakkuk.DeleteCommand = cbTahakkuk.GetDeleteCommand
        taTahakkuk.InsertCommand = cbTahakkuk.GetInsertCommand
        taTahakkuk.UpdateCommand = cbTahakkuk.GetUpdateCommand
        TypedRows(Me)

    End Sub

End Class
