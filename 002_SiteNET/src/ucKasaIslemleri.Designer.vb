<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucKasaIslemleri
    Inherits System.Windows.Forms.UserControl

    'UserControl, bileşen listesini temizlemek için Dispose'ı geçersiz kılar.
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

    'Windows Form Tasarımcısı için gereklidir
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.llKasaGelirGider = New System.Windows.Forms.LinkLabel()
        Me.llGunSonu = New System.Windows.Forms.LinkLabel()
        Me.llBankaHesabi = New System.Windows.Forms.LinkLabel()
        Me.llBankalar = New System.Windows.Forms.LinkLabel()
        Me.llBankaDefteri = New System.Windows.Forms.LinkLabel()
        Me.lblBankaHareketi = New System.Windows.Forms.LinkLabel()
        Me.lblVadedekiler = New System.Windows.Forms.LinkLabel()
        Me.lblSiteGelirleri = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'llKasaGelirGider
        '
        Me.llKasaGelirGider.AutoSize = True
        Me.llKasaGelirGider.Location = New System.Drawing.Point(23, 11)
        Me.llKasaGelirGider.Name = "llKasaGelirGider"
        Me.llKasaGelirGider.Size = New System.Drawing.Size(118, 13)
        Me.llKasaGelirGider.TabIndex = 0
        Me.llKasaGelirGider.TabStop = True
        Me.llKasaGelirGider.Text = "Kasa Gerlir Gider  Kaydı"
        '
        'llGunSonu
        '
        Me.llGunSonu.AutoSize = True
        Me.llGunSonu.Location = New System.Drawing.Point(23, 38)
        Me.llGunSonu.Name = "llGunSonu"
        Me.llGunSonu.Size = New System.Drawing.Size(93, 13)
        Me.llGunSonu.TabIndex = 1
        Me.llGunSonu.TabStop = True
        Me.llGunSonu.Text = "Gün Sonu Raporu"
        '
        'llBankaHesabi
        '
        Me.llBankaHesabi.AutoSize = True
        Me.llBankaHesabi.Location = New System.Drawing.Point(23, 141)
        Me.llBankaHesabi.Name = "llBankaHesabi"
        Me.llBankaHesabi.Size = New System.Drawing.Size(113, 13)
        Me.llBankaHesabi.TabIndex = 2
        Me.llBankaHesabi.TabStop = True
        Me.llBankaHesabi.Text = "Banka Hesabı Tanıtımı"
        '
        'llBankalar
        '
        Me.llBankalar.AutoSize = True
        Me.llBankalar.Location = New System.Drawing.Point(23, 171)
        Me.llBankalar.Name = "llBankalar"
        Me.llBankalar.Size = New System.Drawing.Size(81, 13)
        Me.llBankalar.TabIndex = 3
        Me.llBankalar.TabStop = True
        Me.llBankalar.Text = "Bankalar Listesi"
        '
        'llBankaDefteri
        '
        Me.llBankaDefteri.AutoSize = True
        Me.llBankaDefteri.Location = New System.Drawing.Point(23, 230)
        Me.llBankaDefteri.Name = "llBankaDefteri"
        Me.llBankaDefteri.Size = New System.Drawing.Size(106, 13)
        Me.llBankaDefteri.TabIndex = 4
        Me.llBankaDefteri.TabStop = True
        Me.llBankaDefteri.Text = "Banka Hesap Defteri"
        '
        'lblBankaHareketi
        '
        Me.lblBankaHareketi.AutoSize = True
        Me.lblBankaHareketi.Location = New System.Drawing.Point(23, 200)
        Me.lblBankaHareketi.Name = "lblBankaHareketi"
        Me.lblBankaHareketi.Size = New System.Drawing.Size(105, 13)
        Me.lblBankaHareketi.TabIndex = 5
        Me.lblBankaHareketi.TabStop = True
        Me.lblBankaHareketi.Text = "Yeni Banka Hareketi"
        '
        'lblVadedekiler
        '
        Me.lblVadedekiler.AutoSize = True
        Me.lblVadedekiler.Location = New System.Drawing.Point(23, 68)
        Me.lblVadedekiler.Name = "lblVadedekiler"
        Me.lblVadedekiler.Size = New System.Drawing.Size(101, 13)
        Me.lblVadedekiler.TabIndex = 6
        Me.lblVadedekiler.TabStop = True
        Me.lblVadedekiler.Text = "Vadedekiler Raporu"
        '
        'lblSiteGelirleri
        '
        Me.lblSiteGelirleri.AutoSize = True
        Me.lblSiteGelirleri.Enabled = False
        Me.lblSiteGelirleri.Location = New System.Drawing.Point(23, 99)
        Me.lblSiteGelirleri.Name = "lblSiteGelirleri"
        Me.lblSiteGelirleri.Size = New System.Drawing.Size(100, 13)
        Me.lblSiteGelirleri.TabIndex = 7
        Me.lblSiteGelirleri.TabStop = True
        Me.lblSiteGelirleri.Text = "Site Gelirleri Raporu"
        '
        'ucKasaIslemleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblSiteGelirleri)
        Me.Controls.Add(Me.lblVadedekiler)
        Me.Controls.Add(Me.lblBankaHareketi)
        Me.Controls.Add(Me.llBankaDefteri)
        Me.Controls.Add(Me.llBankalar)
        Me.Controls.Add(Me.llBankaHesabi)
        Me.Controls.Add(Me.llGunSonu)
        Me.Controls.Add(Me.llKasaGelirGider)
        Me.Name = "ucKasaIslemleri"
        Me.Size = New System.Drawing.Size(150, 297)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents llKasaGelirGider As System.Windows.Forms.LinkLabel
    Friend WithEvents llGunSonu As System.Windows.Forms.LinkLabel
    Friend WithEvents llBankaHesabi As System.Windows.Forms.LinkLabel
    Friend WithEvents llBankalar As System.Windows.Forms.LinkLabel
    Friend WithEvents llBankaDefteri As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBankaHareketi As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVadedekiler As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSiteGelirleri As System.Windows.Forms.LinkLabel

End Class
