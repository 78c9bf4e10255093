''' <summary>
''' Shows a report inside the main window.
''' </summary>
Public Class frmReportViewer

    Private Sub frmReportViewer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
