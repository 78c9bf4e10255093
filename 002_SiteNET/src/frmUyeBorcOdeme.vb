''' <summary>
''' Each flat's debts from its ledger with what was paid against them: once a debt is covered, the
''' ledger's interest on it (what was paid above it, up to that interest) counts as paid. ESC closes.
''' </summary>
Public Class frmUyeBorcOdeme
    Private tblUyeBorcOdeme As New dsSite.tblUyeBorcOdemeDataTable

    Private Sub frmUyeBorcOdeme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim taUyeBorcOdeme As New SqlClient.SqlDataAdapter("Select u.Tarih, d.DaireSahibi, u.BorcTipi, u.Miktar as Borc, u.Faiz, u.Toplam, u.Odenen, Case When u.Odenen > u.Miktar Then u.Faiz Else 0 End as OdenenFaiz, u.IslemID from tblUyeDefteri u inner join tblDaire d on u.DaireID = d.DaireID Order by d.DaireID, u.Tarih", sConBag)
        tblUyeBorcOdeme.Clear()
        taUyeBorcOdeme.Fill(tblUyeBorcOdeme)
        dgUyeBorcOdeme.DataSource = tblUyeBorcOdeme
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub frmUyeBorcOdeme_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
