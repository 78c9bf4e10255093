Imports System.Data.SqlClient
Public Class ucBlok
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Generated insert, update and delete commands come from this select text, so they cover only
    ''' these eight columns of tblBlok.
    ''' </summary>
    Friend taBlok As New SqlDataAdapter("Select BlokID,BlokAdi,KatSayisi,IlkKat,KatBasiDaire,BaslangicKapiNo " & _
                                        ",TekKat,Dukkan from tblBlok ", sConBag)
    Dim cbBlok As New SqlCommandBuilder(taBlok)
    Public Sub New()
        Me.InitializeComponent()
        ' Filling and then clearing loads the column layout into tblBlok while leaving it with no
        ' rows.
        taBlok.Fill(tblBlok)
        tblBlok.Clear()
        taBlok.DeleteCommand = cbBlok.GetDeleteCommand
        taBlok.InsertCommand = cbBlok.GetInsertCommand
        taBlok.UpdateCommand = cbBlok.GetUpdateCommand
        TypedRows(Me)
    End Sub
    Private Sub dgBlok_DefaultValuesNeeded(ByVal sender As Object, ByVal e As DataGridViewRowEventArgs) _
        Handles dgBlok.DefaultValuesNeeded
        Try
            ' A new grid row starts with these values; the numeric columns get their defaults as
            ' strings.
            e.Row.Cells("cBlokAdi").Value = "Blok Adını Yazınız"
            e.Row.Cells("cKatSayisi").Value = "2"
            e.Row.Cells("cIlkKat").Value = "1"
            e.Row.Cells("cKatBasiDaire").Value = "2"
            e.Row.Cells("cIlkKapiNo").Value = "1"
            e.Row.Cells("cTekkat").Value = False
            e.Row.Cells("cDukkan").Value = False
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub dgBlok_EditingControlShowing(ByVal sender As Object, _
    ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgBlok.EditingControlShowing
        ' The grid reuses one editing TextBox for many cells, so the key filter must be attached
        ' or detached each time editing starts.
        Dim tBox As TextBox = CType(e.Control, TextBox)
        Select Case dgBlok.Columns(dgBlok.CurrentCell.ColumnIndex).Name
            Case "cKatSayisi", "cIlkKat", "cIlkKapiNo", "cKatBasiDaire"
                ' Removing before adding keeps the handler from stacking up when the same TextBox
                ' comes back to a numeric column.
                RemoveHandler tBox.KeyPress, AddressOf txtEdit_Keypress
                AddHandler tBox.KeyPress, AddressOf txtEdit_Keypress
            Case Else
                ' Other columns get the TextBox without the filter, so any key is accepted there.
                RemoveHandler tBox.KeyPress, AddressOf txtEdit_Keypress
        End Select
    End Sub
    Private Sub txtEdit_Keypress(ByVal sender As Object, _
     ByVal e As KeyPressEventArgs)
        Select Case dgBlok.Columns(dgBlok.CurrentCell.ColumnIndex).Name
            Case "cKatSayisi", "cIlkKat", "cIlkKapiNo", "cKatBasiDaire"
                ' Only digits, Backspace and "." get through. For example, "5" passes, while "a"
                ' or "-" is suppressed by setting Handled to True.
                If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = Chr(Keys.Back) _
                    Or e.KeyChar = "." Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
        End Select
    End Sub
  
    Private Sub btnSil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSil.Click
        With dgBlok
            ' With no current row the click does nothing; otherwise the user must answer Yes
            ' before the row is removed.
            If IsNothing(.CurrentRow) Then Exit Sub
            If MsgBox("Bu satırı silmek istediğinize emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                       "Silme Onay") = MsgBoxResult.No Then Exit Sub
            DeleteBoundRow(dgBlok)
        End With
    End Sub
End Class
