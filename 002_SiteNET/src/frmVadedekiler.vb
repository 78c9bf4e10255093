''' <summary>
''' The cheques and notes not yet collected (spVadedekiler). Enter or a double click opens
''' frmCekSenetSecenek for the chosen one, which reloads this list when it saves. ESC closes.
''' </summary>
Public Class frmVadedekiler
    Private tblVadedekiler As New DataTable

    Private Sub frmVadedekiler_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filled before it is bound, so that the grid's columns find theirs.
        SuckDatas()
        dgVadedekiler.AutoGenerateColumns = False
        dgVadedekiler.DataSource = tblVadedekiler
    End Sub

    Public Sub SuckDatas()
        Dim taVadedekiler As New SqlClient.SqlDataAdapter("spVadedekiler", sConBag)
        taVadedekiler.SelectCommand.CommandType = CommandType.StoredProcedure
        tblVadedekiler.Clear()
        taVadedekiler.Fill(tblVadedekiler)
    End Sub

    Private Sub ShowOptions()
        If IsNothing(dgVadedekiler.CurrentRow) Then Exit Sub
        Dim frmSecenek As New frmCekSenetSecenek
        frmSecenek.ParaID = dgVadedekiler.Item("cParaID", dgVadedekiler.CurrentRow.Index).Value
        frmSecenek.ShowDialog()
        frmSecenek.Dispose()
    End Sub

    Private Sub dgVadedekiler_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVadedekiler.CellDoubleClick
        ShowOptions()
    End Sub

    Private Sub frmVadedekiler_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = True
                ShowOptions()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
End Class
