''' <summary>
''' Reads the form's inputs into a new row and adds it to frmSiteIslemleri.tblDaire, then disposes
''' the form; the cancel button disposes it without adding anything. On key down, Enter moves focus
''' on as Tab would, and Escape closes the form.
''' </summary>
Public Class frmDaireTanitimi
    Private Sub btnKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKaydet.Click
        ' NewRow gives a row with tblDaire's columns, but the row is detached until Rows.Add
        ' below, so nothing reaches the table if a column assignment throws first.
        Dim newRow As DataRow = frmSiteIslemleri.tblDaire.NewRow
        With newRow
            .Item("BlokID") = Me.txtBlokKodu.Text
            .Item("Kat") = Me.nudKat.Value
            .Item("KapiNo") = Me.txtKapiNo.Text
            .Item("IlkBakiye") = Me.nudIlkBakiye.Value
            .Item("Aciklama") = txtAciklama.Text
            .Item("Dukkan") = Me.chkDukkan.Checked
            ' These columns have no input control, so every new row starts with Avukatta False and
            ' IslemMiktari 0.
            .Item("Avukatta") = False
            .Item("IslemMiktari") = 0
        End With
        frmSiteIslemleri.tblDaire.Rows.Add(newRow)
        Me.Dispose()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BindControlsToAdress(gbDaire)
    End Sub

    Private Sub frmDaireTanitimi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                ' Sending TAB lets Enter advance through the input controls in tab order.
                SendKeys.Send("{TAB}")
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmDaireTanitimi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Chr(Keys.Enter) is a carriage return. Marking it handled keeps the Enter character,
        ' already turned into TAB at key down, from also being processed as a key press.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.Dispose()
    End Sub
End Class
