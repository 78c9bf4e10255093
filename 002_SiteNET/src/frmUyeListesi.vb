''' <summary>
''' The list of flats with their blocks and owners. Choosing one (Enter or a double click) puts
''' its id into the source form and loads it there as Enter does.
''' </summary>
Public Class frmUyeListesi
    Friend SourceForm As String = ""
    Private tblUyeler As New DataTable

    Private Sub frmUyeListesi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim taUyeler As New SqlClient.SqlDataAdapter("Select d.DaireID, b.BlokAdi, d.Kat, d.KapiNo, d.DaireSahibi from tblDaire d inner join tblBlok b on d.BlokID = b.BlokID Order by b.BlokAdi, d.DaireID", sConBag)
        tblUyeler.Clear()
        taUyeler.Fill(tblUyeler)
        dgUyeler.DataSource = tblUyeler
    End Sub

    Private Sub SelectMember()
        If IsNothing(dgUyeler.CurrentRow) Then Exit Sub
        If SourceForm = "frmCariHareket" Then
            frmCariHareket.txtDaireKodu.Text = dgUyeler.CurrentRow.Cells("DaireID").Value.ToString
            frmCariHareket.txtDaireKodu_KeyDown(Me, New KeyEventArgs(Keys.Enter))
        End If
        Me.Close()
    End Sub

    Private Sub dgUyeler_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUyeler.CellDoubleClick
        SelectMember()
    End Sub

    Private Sub frmUyeListesi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = True
                SelectMember()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

End Class
