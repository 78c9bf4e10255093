''' <summary>
''' Collects a block's name, floor count, first floor, flats per floor, starting door number and two
''' flags, and on save appends them as one new row to frmSiteIslemleri.tblBlok before disposing the
''' form. Enter advances focus like Tab, Escape closes, and cancel disposes without adding a row.
''' </summary>
Public Class frmBlokTanitimi

    Private Sub btnKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKaydet.Click
        ' NewRow only gives a row with the table's columns; it joins the table at Rows.Add below.
        Dim yeniSatir As DataRow = frmSiteIslemleri.tblBlok.NewRow
        With yeniSatir
            .Item("BlokAdi") = txtBlokAdi.Text
            .Item("KatSayisi") = nudKatSayisi.Value
            .Item("IlkKat") = nudIlkKat.Value
            .Item("KatBasiDaire") = nudKatBasiDaire.Value
            .Item("BaslangicKapiNo") = nudIlkKapiNo.Value
            .Item("TekKat") = chkTekKatli.Checked
            .Item("Dukkan") = chkDukkan.Checked
        End With
        frmSiteIslemleri.tblBlok.Rows.Add(yeniSatir)
        Me.Dispose()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        BindControlsToAdress(gbBlok)
    End Sub

    Private Sub frmBlokTanitimi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmBlokTanitimi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' The KeyDown handler already turns Enter into a Tab, so the Enter character itself is
        ' marked handled.
        If e.KeyChar = Chr(Keys.Enter) Then e.Handled = True
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.Dispose()
    End Sub
End Class
