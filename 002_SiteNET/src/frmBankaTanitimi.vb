''' <summary>
''' The site's bank accounts (tblBanka) and, below, the commission rates of the chosen account's
''' POS instalments (tblPosFaiz), which frmPosKaydet reads. F5 saves both, ESC closes.
''' </summary>
Public Class frmBankaTanitimi
    Private dsBanka As New DataSet
    Private taBanka As New SqlClient.SqlDataAdapter("Select BankaID,Adi,Tipi,HesapNo,Aciklama,Pos,DefaultPos,Silindi from tblBanka", sConBag)
    Private taPosFaiz As New SqlClient.SqlDataAdapter("Select FaizID,BankaID,Taksit,Vadeli,VadeliGun,Vadesiz,VadesizGun from tblPosFaiz", sConBag)
    Private cbdBanka As New SqlClient.SqlCommandBuilder(taBanka)
    Private cbdPosFaiz As New SqlClient.SqlCommandBuilder(taPosFaiz)
    ''' <summary>
    ''' Filtered view over tblPosFaiz that dgPosFaiz shows. It stays Nothing until Load creates it,
    ''' which dgBanka_CurrentCellChanged checks for.
    ''' </summary>
    Private dvPosFaiz As DataView

    Private Sub frmBankaTanitimi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TypedRows hooks the grids' events before they are bound, so rows typed into either
        ' grid's new row reach their tables.
        TypedRows(Me)
        taBanka.Fill(dsBanka, "tblBanka")
        taPosFaiz.Fill(dsBanka, "tblPosFaiz")
        dvPosFaiz = New DataView(dsBanka.Tables("tblPosFaiz"))
        ' These handlers fill in the defaults and the account id of rows started from the grids.
        AddHandler dsBanka.Tables("tblBanka").TableNewRow, AddressOf tblBanka_TableNewRow
        AddHandler dsBanka.Tables("tblPosFaiz").TableNewRow, AddressOf tblPosFaiz_TableNewRow
        dgBanka.DataSource = dsBanka.Tables("tblBanka")
        dgPosFaiz.DataSource = dvPosFaiz
        dgBanka.Columns("BankaID").Visible = False
        dgPosFaiz.Columns("FaizID").Visible = False
        dgPosFaiz.Columns("BankaID").Visible = False
        ' Applies the first filter, for whichever account is current after binding.
        ShowPosFaiz()
    End Sub

    Private Function CurrentBankaID() As Object
        ' The grid's new row and an empty grid stand for no account.
        If IsNothing(dgBanka.CurrentRow) OrElse dgBanka.CurrentRow.IsNewRow Then Return Nothing
        Return dgBanka.CurrentRow.Cells("BankaID").Value
    End Function

    ''' <summary>The rates of the chosen account only.</summary>
    Private Sub ShowPosFaiz()
        Dim id As Object = CurrentBankaID()
        ' With account 3 current, the filter is "BankaID=3". With no account, or an id still
        ' DBNull, it is "BankaID=0", which hides every rate.
        dvPosFaiz.RowFilter = "BankaID=" & IIf(IsNothing(id) OrElse IsDBNull(id), 0, id)
    End Sub

    Private Sub dgBanka_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgBanka.CurrentCellChanged
        ' The grid can raise this while binding in Load, before the view exists.
        If Not IsNothing(dvPosFaiz) Then ShowPosFaiz()
    End Sub

    ''' <summary>BankaID is no identity: a new account takes the next number.</summary>
    Private Sub tblBanka_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs)
        ' For example, accounts 1, 2 and 5 give a maximum of 5, so the new row gets 6. An empty
        ' table gives DBNull, so the first account gets 1.
        Dim max As Object = dsBanka.Tables("tblBanka").Compute("Max(BankaID)", "")
        e.Row("BankaID") = IIf(IsDBNull(max), 0, max) + 1
        e.Row("Tipi") = 0
        e.Row("Pos") = False
        e.Row("DefaultPos") = False
        e.Row("Silindi") = False
    End Sub

    ''' <summary>A new rate belongs to the chosen account.</summary>
    Private Sub tblPosFaiz_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs)
        ' The rate takes the current account's id, so it stays visible under the view's filter.
        e.Row("BankaID") = CurrentBankaID()
    End Sub

    Private Sub frmBankaTanitimi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                Try
                    ' Validate, EndGridEdits and both EndEdit calls move edits still open in boxes
                    ' and grids into the tables before they are written.
                    Me.Validate()
                    EndGridEdits(Me)
                    dgBanka.EndEdit()
                    dgPosFaiz.EndEdit()
                    ' Accounts are written before rates, so an account exists before the new rates
                    ' that name it.
                    taBanka.Update(dsBanka, "tblBanka")
                    taPosFaiz.Update(dsBanka, "tblPosFaiz")
                    ' New rates get their ids from the database.
                    dsBanka.Tables("tblPosFaiz").Clear()
                    taPosFaiz.Fill(dsBanka, "tblPosFaiz")
                    MsgBox("Bilgiler başarıyla kaydedildi", MsgBoxStyle.Information)
                Catch ex As Exception
                    ' A failed save leaves the tables with their pending changes, so F5 can try
                    ' again.
                    MsgBox(ex.Message)
                End Try
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Toolbar buttons replay their Tag as a key, so a click runs the same code as the key.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub
End Class
