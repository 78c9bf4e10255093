<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCariHareket
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCariHareket))
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.tsbIsimAra = New System.Windows.Forms.ToolStripButton
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbYardim = New System.Windows.Forms.ToolStripButton
        Me.gbCariHesap = New System.Windows.Forms.GroupBox
        Me.lblResim = New System.Windows.Forms.Label
        Me.lblMobil = New System.Windows.Forms.Label
        Me.lblTelefonu = New System.Windows.Forms.Label
        Me.lblAdresi = New System.Windows.Forms.Label
        Me.lblKimlikNo = New System.Windows.Forms.Label
        Me.lblDaireSahibi = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblBakiye = New System.Windows.Forms.Label
        Me.lblBakiyeBaslik = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDaireKodu = New System.Windows.Forms.TextBox
        Me.gbIslem = New System.Windows.Forms.GroupBox
        Me.lblBorcBakiye = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkKasasiz = New System.Windows.Forms.CheckBox
        Me.cbBorc = New System.Windows.Forms.ComboBox
        Me.lblBorcAdi = New System.Windows.Forms.Label
        Me.chkYazici = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtAciklama = New System.Windows.Forms.TextBox
        Me.cbOdemeTipi = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.mskTarih = New System.Windows.Forms.MaskedTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtIskonto = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtIslemMiktari = New System.Windows.Forms.TextBox
        Me.ssStrip = New System.Windows.Forms.StatusStrip
        Me.tssLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssBar = New System.Windows.Forms.ToolStripProgressBar
        Me.tmrLoad = New System.Windows.Forms.Timer(Me.components)
        Me.tsBar.SuspendLayout()
        Me.gbCariHesap.SuspendLayout()
        Me.gbIslem.SuspendLayout()
        Me.ssStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsBar
        '
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbIsimAra, Me.tsbKaydet, Me.ToolStripButton1, Me.tsbKapat, Me.ToolStripSeparator1, Me.tsbYardim})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(524, 38)
        Me.tsBar.TabIndex = 88
        Me.tsBar.Text = "tsBar"
        '
        'tsbIsimAra
        '
        Me.tsbIsimAra.Image = My.Resources.Resources.cab
        Me.tsbIsimAra.ImageTransparentColor = System.Drawing.Color.White
        Me.tsbIsimAra.Name = "tsbIsimAra"
        Me.tsbIsimAra.Size = New System.Drawing.Size(71, 35)
        Me.tsbIsimAra.Tag = "{F1}"
        Me.tsbIsimAra.Text = "İsim Ara-F1"
        Me.tsbIsimAra.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbKaydet
        '
        Me.tsbKaydet.Image = CType(resources.GetObject("tsbKaydet.Image"), System.Drawing.Image)
        Me.tsbKaydet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaydet.Name = "tsbKaydet"
        Me.tsbKaydet.Size = New System.Drawing.Size(64, 35)
        Me.tsbKaydet.Tag = "{F5}"
        Me.tsbKaydet.Text = "&Kaydet-F5"
        Me.tsbKaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.PrintHS
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(73, 35)
        Me.ToolStripButton1.Tag = "{F9}"
        Me.ToolStripButton1.Text = "&Makbuz -F9"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbKapat
        '
        Me.tsbKapat.Image = My.Resources.Resources.Kapat
        Me.tsbKapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKapat.Name = "tsbKapat"
        Me.tsbKapat.Size = New System.Drawing.Size(69, 35)
        Me.tsbKapat.Tag = "{ESC}"
        Me.tsbKapat.Text = "&Kapat -ESC"
        Me.tsbKapat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'tsbYardim
        '
        Me.tsbYardim.Image = CType(resources.GetObject("tsbYardim.Image"), System.Drawing.Image)
        Me.tsbYardim.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbYardim.Name = "tsbYardim"
        Me.tsbYardim.Size = New System.Drawing.Size(49, 35)
        Me.tsbYardim.Text = "Y&ardım"
        Me.tsbYardim.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'gbCariHesap
        '
        Me.gbCariHesap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCariHesap.Controls.Add(Me.lblResim)
        Me.gbCariHesap.Controls.Add(Me.lblMobil)
        Me.gbCariHesap.Controls.Add(Me.lblTelefonu)
        Me.gbCariHesap.Controls.Add(Me.lblAdresi)
        Me.gbCariHesap.Controls.Add(Me.lblKimlikNo)
        Me.gbCariHesap.Controls.Add(Me.lblDaireSahibi)
        Me.gbCariHesap.Controls.Add(Me.Label4)
        Me.gbCariHesap.Controls.Add(Me.Label8)
        Me.gbCariHesap.Controls.Add(Me.Label7)
        Me.gbCariHesap.Controls.Add(Me.Label6)
        Me.gbCariHesap.Controls.Add(Me.lblBakiye)
        Me.gbCariHesap.Controls.Add(Me.lblBakiyeBaslik)
        Me.gbCariHesap.Controls.Add(Me.Label2)
        Me.gbCariHesap.Controls.Add(Me.Label1)
        Me.gbCariHesap.Controls.Add(Me.txtDaireKodu)
        Me.gbCariHesap.Location = New System.Drawing.Point(12, 43)
        Me.gbCariHesap.Name = "gbCariHesap"
        Me.gbCariHesap.Size = New System.Drawing.Size(500, 126)
        Me.gbCariHesap.TabIndex = 89
        Me.gbCariHesap.TabStop = False
        Me.gbCariHesap.Text = "Üye Bilgileri"
        '
        'lblResim
        '
        Me.lblResim.AutoSize = True
        Me.lblResim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblResim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblResim.ForeColor = System.Drawing.Color.Blue
        Me.lblResim.Location = New System.Drawing.Point(206, 22)
        Me.lblResim.Name = "lblResim"
        Me.lblResim.Size = New System.Drawing.Size(70, 13)
        Me.lblResim.TabIndex = 47
        Me.lblResim.Text = "Resmi Göster"
        '
        'lblMobil
        '
        Me.lblMobil.BackColor = System.Drawing.Color.White
        Me.lblMobil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMobil.Location = New System.Drawing.Point(382, 70)
        Me.lblMobil.Name = "lblMobil"
        Me.lblMobil.Size = New System.Drawing.Size(99, 20)
        Me.lblMobil.TabIndex = 34
        Me.lblMobil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefonu
        '
        Me.lblTelefonu.BackColor = System.Drawing.Color.White
        Me.lblTelefonu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTelefonu.Location = New System.Drawing.Point(382, 44)
        Me.lblTelefonu.Name = "lblTelefonu"
        Me.lblTelefonu.Size = New System.Drawing.Size(99, 20)
        Me.lblTelefonu.TabIndex = 33
        Me.lblTelefonu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdresi
        '
        Me.lblAdresi.BackColor = System.Drawing.Color.White
        Me.lblAdresi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdresi.Location = New System.Drawing.Point(106, 95)
        Me.lblAdresi.Name = "lblAdresi"
        Me.lblAdresi.Size = New System.Drawing.Size(375, 20)
        Me.lblAdresi.TabIndex = 32
        Me.lblAdresi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKimlikNo
        '
        Me.lblKimlikNo.BackColor = System.Drawing.Color.White
        Me.lblKimlikNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKimlikNo.Location = New System.Drawing.Point(106, 70)
        Me.lblKimlikNo.Name = "lblKimlikNo"
        Me.lblKimlikNo.Size = New System.Drawing.Size(180, 20)
        Me.lblKimlikNo.TabIndex = 31
        Me.lblKimlikNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDaireSahibi
        '
        Me.lblDaireSahibi.BackColor = System.Drawing.Color.White
        Me.lblDaireSahibi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDaireSahibi.Location = New System.Drawing.Point(106, 45)
        Me.lblDaireSahibi.Name = "lblDaireSahibi"
        Me.lblDaireSahibi.Size = New System.Drawing.Size(180, 20)
        Me.lblDaireSahibi.TabIndex = 30
        Me.lblDaireSahibi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "T.C. Kimlik No:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Adresi:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(313, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Mobil:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(313, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Telefonu:"
        '
        'lblBakiye
        '
        Me.lblBakiye.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBakiye.Location = New System.Drawing.Point(410, 18)
        Me.lblBakiye.Name = "lblBakiye"
        Me.lblBakiye.Size = New System.Drawing.Size(71, 20)
        Me.lblBakiye.TabIndex = 21
        Me.lblBakiye.Text = "0,00"
        Me.lblBakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBakiyeBaslik
        '
        Me.lblBakiyeBaslik.AutoSize = True
        Me.lblBakiyeBaslik.Location = New System.Drawing.Point(313, 22)
        Me.lblBakiyeBaslik.Name = "lblBakiyeBaslik"
        Me.lblBakiyeBaslik.Size = New System.Drawing.Size(49, 13)
        Me.lblBakiyeBaslik.TabIndex = 20
        Me.lblBakiyeBaslik.Text = "Bakiyesi:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Daire Sahibi:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Daire Kodu:"
        '
        'txtDaireKodu
        '
        Me.txtDaireKodu.Location = New System.Drawing.Point(106, 19)
        Me.txtDaireKodu.Name = "txtDaireKodu"
        Me.txtDaireKodu.Size = New System.Drawing.Size(94, 20)
        Me.txtDaireKodu.TabIndex = 18
        '
        'gbIslem
        '
        Me.gbIslem.Controls.Add(Me.lblBorcBakiye)
        Me.gbIslem.Controls.Add(Me.Label5)
        Me.gbIslem.Controls.Add(Me.chkKasasiz)
        Me.gbIslem.Controls.Add(Me.cbBorc)
        Me.gbIslem.Controls.Add(Me.lblBorcAdi)
        Me.gbIslem.Controls.Add(Me.chkYazici)
        Me.gbIslem.Controls.Add(Me.Label17)
        Me.gbIslem.Controls.Add(Me.txtAciklama)
        Me.gbIslem.Controls.Add(Me.cbOdemeTipi)
        Me.gbIslem.Controls.Add(Me.Label15)
        Me.gbIslem.Controls.Add(Me.mskTarih)
        Me.gbIslem.Controls.Add(Me.Label14)
        Me.gbIslem.Controls.Add(Me.Label13)
        Me.gbIslem.Controls.Add(Me.txtIskonto)
        Me.gbIslem.Controls.Add(Me.Label12)
        Me.gbIslem.Controls.Add(Me.txtIslemMiktari)
        Me.gbIslem.Location = New System.Drawing.Point(12, 175)
        Me.gbIslem.Name = "gbIslem"
        Me.gbIslem.Size = New System.Drawing.Size(500, 154)
        Me.gbIslem.TabIndex = 90
        Me.gbIslem.TabStop = False
        Me.gbIslem.Text = "Ödeme/Tahsilat Bilgileri"
        '
        'lblBorcBakiye
        '
        Me.lblBorcBakiye.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBorcBakiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBorcBakiye.Location = New System.Drawing.Point(333, 18)
        Me.lblBorcBakiye.Name = "lblBorcBakiye"
        Me.lblBorcBakiye.Size = New System.Drawing.Size(71, 20)
        Me.lblBorcBakiye.TabIndex = 11
        Me.lblBorcBakiye.Text = "0,00"
        Me.lblBorcBakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(261, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Borç Miktarı:"
        '
        'chkKasasiz
        '
        Me.chkKasasiz.AutoSize = True
        Me.chkKasasiz.Location = New System.Drawing.Point(264, 122)
        Me.chkKasasiz.Name = "chkKasasiz"
        Me.chkKasasiz.Size = New System.Drawing.Size(89, 17)
        Me.chkKasasiz.TabIndex = 15
        Me.chkKasasiz.Text = "&Kasasız İşlem"
        Me.chkKasasiz.UseVisualStyleBackColor = True
        '
        'cbBorc
        '
        Me.cbBorc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBorc.DropDownWidth = 190
        Me.cbBorc.FormattingEnabled = True
        Me.cbBorc.Location = New System.Drawing.Point(106, 19)
        Me.cbBorc.MaxDropDownItems = 12
        Me.cbBorc.Name = "cbBorc"
        Me.cbBorc.Size = New System.Drawing.Size(127, 21)
        Me.cbBorc.TabIndex = 1
        '
        'lblBorcAdi
        '
        Me.lblBorcAdi.AutoSize = True
        Me.lblBorcAdi.Location = New System.Drawing.Point(14, 22)
        Me.lblBorcAdi.Name = "lblBorcAdi"
        Me.lblBorcAdi.Size = New System.Drawing.Size(50, 13)
        Me.lblBorcAdi.TabIndex = 0
        Me.lblBorcAdi.Text = "Borç Adı:"
        '
        'chkYazici
        '
        Me.chkYazici.AutoSize = True
        Me.chkYazici.Checked = True
        Me.chkYazici.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkYazici.Enabled = False
        Me.chkYazici.Location = New System.Drawing.Point(264, 97)
        Me.chkYazici.Name = "chkYazici"
        Me.chkYazici.Size = New System.Drawing.Size(208, 17)
        Me.chkYazici.TabIndex = 14
        Me.chkYazici.Text = "&Tahsilat / Tediye Fişini Yazıcıdan Çıkar"
        Me.chkYazici.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(261, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Açıklama:"
        '
        'txtAciklama
        '
        Me.txtAciklama.Location = New System.Drawing.Point(333, 44)
        Me.txtAciklama.Multiline = True
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(148, 47)
        Me.txtAciklama.TabIndex = 13
        '
        'cbOdemeTipi
        '
        Me.cbOdemeTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOdemeTipi.FormattingEnabled = True
        Me.cbOdemeTipi.Location = New System.Drawing.Point(106, 120)
        Me.cbOdemeTipi.Name = "cbOdemeTipi"
        Me.cbOdemeTipi.Size = New System.Drawing.Size(127, 21)
        Me.cbOdemeTipi.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Ödeme Tipi:"
        '
        'mskTarih
        '
        Me.mskTarih.Location = New System.Drawing.Point(106, 44)
        Me.mskTarih.Mask = "00/00/0000"
        Me.mskTarih.Name = "mskTarih"
        Me.mskTarih.Size = New System.Drawing.Size(127, 20)
        Me.mskTarih.TabIndex = 3
        Me.mskTarih.ValidatingType = GetType(Date)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(14, 47)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "İşlem Tarihi:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "İskonto Miktarı:"
        '
        'txtIskonto
        '
        Me.txtIskonto.Location = New System.Drawing.Point(106, 94)
        Me.txtIskonto.Name = "txtIskonto"
        Me.txtIskonto.Size = New System.Drawing.Size(127, 20)
        Me.txtIskonto.TabIndex = 7
        Me.txtIskonto.Text = "0,00"
        Me.txtIskonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 71)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "İşlem Miktarı:"
        '
        'txtIslemMiktari
        '
        Me.txtIslemMiktari.Location = New System.Drawing.Point(106, 68)
        Me.txtIslemMiktari.Name = "txtIslemMiktari"
        Me.txtIslemMiktari.Size = New System.Drawing.Size(127, 20)
        Me.txtIslemMiktari.TabIndex = 5
        Me.txtIslemMiktari.Text = "0,00"
        Me.txtIslemMiktari.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ssStrip
        '
        Me.ssStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssLabel, Me.tssBar})
        Me.ssStrip.Location = New System.Drawing.Point(0, 339)
        Me.ssStrip.Name = "ssStrip"
        Me.ssStrip.Size = New System.Drawing.Size(524, 22)
        Me.ssStrip.TabIndex = 91
        Me.ssStrip.Text = "StatusStrip1"
        '
        'tssLabel
        '
        Me.tssLabel.Name = "tssLabel"
        Me.tssLabel.Size = New System.Drawing.Size(407, 17)
        Me.tssLabel.Spring = True
        '
        'tssBar
        '
        Me.tssBar.Name = "tssBar"
        Me.tssBar.Size = New System.Drawing.Size(100, 16)
        '
        'tmrLoad
        '
        Me.tmrLoad.Interval = 500
        '
        'frmCariHareket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 361)
        Me.Controls.Add(Me.ssStrip)
        Me.Controls.Add(Me.gbIslem)
        Me.Controls.Add(Me.gbCariHesap)
        Me.Controls.Add(Me.tsBar)
        Me.KeyPreview = True
        Me.Name = "frmCariHareket"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ödeme / Tahsilat Kaydet"
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        Me.gbCariHesap.ResumeLayout(False)
        Me.gbCariHesap.PerformLayout()
        Me.gbIslem.ResumeLayout(False)
        Me.gbIslem.PerformLayout()
        Me.ssStrip.ResumeLayout(False)
        Me.ssStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbIsimAra As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbYardim As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbCariHesap As System.Windows.Forms.GroupBox
    Friend WithEvents lblAdresi As System.Windows.Forms.Label
    Friend WithEvents lblKimlikNo As System.Windows.Forms.Label
    Friend WithEvents lblDaireSahibi As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblBakiye As System.Windows.Forms.Label
    Friend WithEvents lblBakiyeBaslik As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtDaireKodu As System.Windows.Forms.TextBox
    Friend WithEvents gbIslem As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents txtIslemMiktari As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents txtIskonto As System.Windows.Forms.TextBox
    Friend WithEvents mskTarih As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cbOdemeTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents txtAciklama As System.Windows.Forms.TextBox
    Friend WithEvents chkYazici As System.Windows.Forms.CheckBox
    Friend WithEvents cbBorc As System.Windows.Forms.ComboBox
    Friend WithEvents lblBorcAdi As System.Windows.Forms.Label
    Friend WithEvents lblMobil As System.Windows.Forms.Label
    Friend WithEvents lblTelefonu As System.Windows.Forms.Label
    Friend WithEvents chkKasasiz As System.Windows.Forms.CheckBox
    Friend WithEvents ssStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents tssLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssBar As System.Windows.Forms.ToolStripProgressBar
    Private WithEvents tmrLoad As System.Windows.Forms.Timer
    Friend WithEvents lblResim As System.Windows.Forms.Label
    Friend WithEvents lblBorcBakiye As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
