<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucUyeIslemleri
    Inherits System.Windows.Forms.UserControl

    'UserControl, bileşen listesini temizlemek için Dispose'u geçersiz kılar.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.llUyeTahsilat = New System.Windows.Forms.LinkLabel()
        Me.llTahakkukOlustur = New System.Windows.Forms.LinkLabel()
        Me.llTahsilatlarRaporu = New System.Windows.Forms.LinkLabel()
        Me.llMizan = New System.Windows.Forms.LinkLabel()
        Me.llUyeBorcOdeme = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'llUyeTahsilat
        '
        Me.llUyeTahsilat.AutoSize = True
        Me.llUyeTahsilat.Location = New System.Drawing.Point(23, 13)
        Me.llUyeTahsilat.Name = "llUyeTahsilat"
        Me.llUyeTahsilat.Size = New System.Drawing.Size(95, 13)
        Me.llUyeTahsilat.TabIndex = 0
        Me.llUyeTahsilat.TabStop = True
        Me.llUyeTahsilat.Text = "Üye Tahsilat Kaydı"
        '
        'llTahakkukOlustur
        '
        Me.llTahakkukOlustur.AutoSize = True
        Me.llTahakkukOlustur.Location = New System.Drawing.Point(23, 41)
        Me.llTahakkukOlustur.Name = "llTahakkukOlustur"
        Me.llTahakkukOlustur.Size = New System.Drawing.Size(110, 13)
        Me.llTahakkukOlustur.TabIndex = 1
        Me.llTahakkukOlustur.TabStop = True
        Me.llTahakkukOlustur.Text = "Tahakkuk Fişi Oluştur"
        '
        'llTahsilatlarRaporu
        '
        Me.llTahsilatlarRaporu.AutoSize = True
        Me.llTahsilatlarRaporu.Location = New System.Drawing.Point(23, 69)
        Me.llTahsilatlarRaporu.Name = "llTahsilatlarRaporu"
        Me.llTahsilatlarRaporu.Size = New System.Drawing.Size(93, 13)
        Me.llTahsilatlarRaporu.TabIndex = 2
        Me.llTahsilatlarRaporu.TabStop = True
        Me.llTahsilatlarRaporu.Text = "Tahsilatlar Raporu"
        '
        'llMizan
        '
        Me.llMizan.AutoSize = True
        Me.llMizan.Location = New System.Drawing.Point(25, 125)
        Me.llMizan.Name = "llMizan"
        Me.llMizan.Size = New System.Drawing.Size(59, 13)
        Me.llMizan.TabIndex = 3
        Me.llMizan.TabStop = True
        Me.llMizan.Text = "Üye Mizanı"
        '
        'llUyeBorcOdeme
        '
        Me.llUyeBorcOdeme.AutoSize = True
        Me.llUyeBorcOdeme.Location = New System.Drawing.Point(25, 97)
        Me.llUyeBorcOdeme.Name = "llUyeBorcOdeme"
        Me.llUyeBorcOdeme.Size = New System.Drawing.Size(126, 13)
        Me.llUyeBorcOdeme.TabIndex = 4
        Me.llUyeBorcOdeme.TabStop = True
        Me.llUyeBorcOdeme.Text = "Üye Borç Ödeme Raporu"
        '
        'ucUyeIslemleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.llUyeBorcOdeme)
        Me.Controls.Add(Me.llMizan)
        Me.Controls.Add(Me.llTahsilatlarRaporu)
        Me.Controls.Add(Me.llTahakkukOlustur)
        Me.Controls.Add(Me.llUyeTahsilat)
        Me.Name = "ucUyeIslemleri"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents llUyeTahsilat As System.Windows.Forms.LinkLabel
    Private WithEvents llTahakkukOlustur As System.Windows.Forms.LinkLabel
    Private WithEvents llTahsilatlarRaporu As System.Windows.Forms.LinkLabel
    Private WithEvents llMizan As System.Windows.Forms.LinkLabel
    Private WithEvents llUyeBorcOdeme As System.Windows.Forms.LinkLabel

End Class
