''' <summary>
''' The names of the banks (tblBankalar) that frmBelgeKaydet offers for a collected cheque. F5
''' saves, ESC closes.
''' </summary>
Public Class frmBankalar
    Private tblBankalar As New DataTable
    Private taBankalar As New SqlClient.SqlDataAdapter("Select BankalarID,Adi from tblBankalar", sConBag)
    Private cbdBankalar As New SqlClient.SqlCommandBuilder(taBankalar)

    Private Sub frmBankalar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TypedRows must hook the grid before it is bound, so that rows typed into its new row are
        ' kept.
        TypedRows(Me)
        taBankalar.Fill(tblBankalar)
        dgBankalar.DataSource = tblBankalar
        ' The id stays hidden because the database assigns it.
        dgBankalar.Columns("BankalarID").Visible = False
    End Sub

    Private Sub frmBankalar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                Try
                    Me.Validate()
                    EndGridEdits(Me)
                    dgBankalar.EndEdit()
                    ' The command builder derives the insert, update and delete commands from the
                    ' select. It needs BankalarID, the key, in that select.
                    taBankalar.Update(tblBankalar)
                    ' New names get their ids from the database.
                    tblBankalar.Clear()
                    taBankalar.Fill(tblBankalar)
                    MsgBox("Bilgiler başarıyla kaydedildi", MsgBoxStyle.Information)
                Catch ex As Exception
                    ' On failure the table keeps its unsaved rows, and nothing is refilled.
                    MsgBox(ex.Message)
                End Try
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Toolbar buttons replay their Tag as a key, so F5 and ESC work from either.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub
End Class
