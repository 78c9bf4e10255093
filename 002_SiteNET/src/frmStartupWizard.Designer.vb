<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartupWizard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartupWizard))
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblSubTitle = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.pbImage = New System.Windows.Forms.PictureBox()
        Me.pnlLabels = New System.Windows.Forms.Panel()
        Me.lblSite = New System.Windows.Forms.Label()
        Me.llNorvidex = New System.Windows.Forms.LinkLabel()
        Me.label1 = New System.Windows.Forms.Label()
        Me.lblSon = New System.Windows.Forms.Label()
        Me.lblOzet = New System.Windows.Forms.Label()
        Me.lblSecenekler = New System.Windows.Forms.Label()
        Me.lblElektrik = New System.Windows.Forms.Label()
        Me.lblAidat = New System.Windows.Forms.Label()
        Me.lblBlok = New System.Windows.Forms.Label()
        Me.lblGenel = New System.Windows.Forms.Label()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.pnlContent = New System.Windows.Forms.Panel()
        Me.UcOzet = New Site.NET.ucOzet()
        Me.UcSecenekler = New Site.NET.ucSecenekler()
        Me.UcElektrik = New Site.NET.ucElektrik()
        Me.UcAidat = New Site.NET.ucAidat()
        Me.UcBlok = New Site.NET.ucBlok()
        Me.UcGenelBakis = New Site.NET.ucGenelBakis()
        Me.UcSiteBilgileri = New Site.NET.ucSiteBilgileri()
        Me.panel6 = New System.Windows.Forms.Panel()
        Me.UcSon = New Site.NET.ucSon()
        Me.pnlTop.SuspendLayout()
        CType(Me.pbImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLabels.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        Me.pnlContent.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.White
        Me.pnlTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop.Controls.Add(Me.lblSubTitle)
        Me.pnlTop.Controls.Add(Me.lblTitle)
        Me.pnlTop.Controls.Add(Me.pbImage)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(620, 75)
        Me.pnlTop.TabIndex = 0
        '
        'lblSubTitle
        '
        Me.lblSubTitle.Location = New System.Drawing.Point(46, 28)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Size = New System.Drawing.Size(456, 38)
        Me.lblSubTitle.TabIndex = 3
        Me.lblSubTitle.Text = resources.GetString("lblSubTitle.Text")
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(12, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(412, 16)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "NORVIDEX Site.NET3 Site Kurulum Sihirbazına Hoşgeldiniz"
        '
        'pbImage
        '
        Me.pbImage.Image = My.Resources.Resources.buildingk
        Me.pbImage.Location = New System.Drawing.Point(554, 12)
        Me.pbImage.Name = "pbImage"
        Me.pbImage.Size = New System.Drawing.Size(54, 48)
        Me.pbImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbImage.TabIndex = 0
        Me.pbImage.TabStop = False
        '
        'pnlLabels
        '
        Me.pnlLabels.BackColor = System.Drawing.Color.RoyalBlue
        Me.pnlLabels.Controls.Add(Me.lblSite)
        Me.pnlLabels.Controls.Add(Me.llNorvidex)
        Me.pnlLabels.Controls.Add(Me.label1)
        Me.pnlLabels.Controls.Add(Me.lblSon)
        Me.pnlLabels.Controls.Add(Me.lblOzet)
        Me.pnlLabels.Controls.Add(Me.lblSecenekler)
        Me.pnlLabels.Controls.Add(Me.lblElektrik)
        Me.pnlLabels.Controls.Add(Me.lblAidat)
        Me.pnlLabels.Controls.Add(Me.lblBlok)
        Me.pnlLabels.Controls.Add(Me.lblGenel)
        Me.pnlLabels.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLabels.Location = New System.Drawing.Point(0, 75)
        Me.pnlLabels.Name = "pnlLabels"
        Me.pnlLabels.Size = New System.Drawing.Size(200, 346)
        Me.pnlLabels.TabIndex = 1
        '
        'lblSite
        '
        Me.lblSite.BackColor = System.Drawing.Color.Transparent
        Me.lblSite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSite.ForeColor = System.Drawing.Color.White
        Me.lblSite.Location = New System.Drawing.Point(17, 48)
        Me.lblSite.Name = "lblSite"
        Me.lblSite.Size = New System.Drawing.Size(183, 23)
        Me.lblSite.TabIndex = 14
        Me.lblSite.Text = "Site Bilgileri"
        Me.lblSite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'llNorvidex
        '
        Me.llNorvidex.AutoSize = True
        Me.llNorvidex.LinkColor = System.Drawing.Color.Cyan
        Me.llNorvidex.Location = New System.Drawing.Point(20, 323)
        Me.llNorvidex.Name = "llNorvidex"
        Me.llNorvidex.Size = New System.Drawing.Size(135, 13)
        Me.llNorvidex.TabIndex = 13
        Me.llNorvidex.TabStop = True
        Me.llNorvidex.Text = "http://www.norvidex.example"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.ForeColor = System.Drawing.Color.White
        Me.label1.Location = New System.Drawing.Point(17, 308)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(63, 13)
        Me.label1.TabIndex = 12
        Me.label1.Text = "Destek için;"
        '
        'lblSon
        '
        Me.lblSon.BackColor = System.Drawing.Color.Transparent
        Me.lblSon.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSon.ForeColor = System.Drawing.Color.White
        Me.lblSon.Location = New System.Drawing.Point(17, 245)
        Me.lblSon.Name = "lblSon"
        Me.lblSon.Size = New System.Drawing.Size(183, 23)
        Me.lblSon.TabIndex = 11
        Me.lblSon.Text = "Son"
        Me.lblSon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOzet
        '
        Me.lblOzet.BackColor = System.Drawing.Color.Transparent
        Me.lblOzet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOzet.ForeColor = System.Drawing.Color.White
        Me.lblOzet.Location = New System.Drawing.Point(17, 212)
        Me.lblOzet.Name = "lblOzet"
        Me.lblOzet.Size = New System.Drawing.Size(183, 23)
        Me.lblOzet.TabIndex = 10
        Me.lblOzet.Text = "Özet && Kontrol"
        Me.lblOzet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecenekler
        '
        Me.lblSecenekler.BackColor = System.Drawing.Color.Transparent
        Me.lblSecenekler.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecenekler.ForeColor = System.Drawing.Color.White
        Me.lblSecenekler.Location = New System.Drawing.Point(17, 179)
        Me.lblSecenekler.Name = "lblSecenekler"
        Me.lblSecenekler.Size = New System.Drawing.Size(183, 23)
        Me.lblSecenekler.TabIndex = 9
        Me.lblSecenekler.Text = "Seçenekler"
        Me.lblSecenekler.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblElektrik
        '
        Me.lblElektrik.BackColor = System.Drawing.Color.Transparent
        Me.lblElektrik.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElektrik.ForeColor = System.Drawing.Color.White
        Me.lblElektrik.Location = New System.Drawing.Point(17, 146)
        Me.lblElektrik.Name = "lblElektrik"
        Me.lblElektrik.Size = New System.Drawing.Size(183, 23)
        Me.lblElektrik.TabIndex = 8
        Me.lblElektrik.Text = "Elektrik Tahakkuk Tanımları"
        Me.lblElektrik.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAidat
        '
        Me.lblAidat.BackColor = System.Drawing.Color.Transparent
        Me.lblAidat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAidat.ForeColor = System.Drawing.Color.White
        Me.lblAidat.Location = New System.Drawing.Point(17, 114)
        Me.lblAidat.Name = "lblAidat"
        Me.lblAidat.Size = New System.Drawing.Size(183, 23)
        Me.lblAidat.TabIndex = 7
        Me.lblAidat.Text = "Aidat ve Borç Bilgileri"
        Me.lblAidat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBlok
        '
        Me.lblBlok.BackColor = System.Drawing.Color.Transparent
        Me.lblBlok.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlok.ForeColor = System.Drawing.Color.White
        Me.lblBlok.Location = New System.Drawing.Point(17, 81)
        Me.lblBlok.Name = "lblBlok"
        Me.lblBlok.Size = New System.Drawing.Size(183, 23)
        Me.lblBlok.TabIndex = 6
        Me.lblBlok.Text = "Blok Bilgileri"
        Me.lblBlok.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGenel
        '
        Me.lblGenel.BackColor = System.Drawing.SystemColors.Control
        Me.lblGenel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenel.ForeColor = System.Drawing.Color.Black
        Me.lblGenel.Location = New System.Drawing.Point(17, 15)
        Me.lblGenel.Name = "lblGenel"
        Me.lblGenel.Size = New System.Drawing.Size(183, 23)
        Me.lblGenel.TabIndex = 5
        Me.lblGenel.Text = "Genel Bakış"
        Me.lblGenel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnBack)
        Me.pnBottom.Controls.Add(Me.btnNext)
        Me.pnBottom.Controls.Add(Me.btnCancel)
        Me.pnBottom.Controls.Add(Me.btnHelp)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(200, 366)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(420, 55)
        Me.pnBottom.TabIndex = 3
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(66, 17)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 3
        Me.btnBack.Text = "< Geri"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(147, 17)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "İleri >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(228, 17)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "İptal"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(309, 17)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 23)
        Me.btnHelp.TabIndex = 0
        Me.btnHelp.Text = "Yardım"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'pnlContent
        '
        Me.pnlContent.Controls.Add(Me.UcSon)
        Me.pnlContent.Controls.Add(Me.UcOzet)
        Me.pnlContent.Controls.Add(Me.UcSecenekler)
        Me.pnlContent.Controls.Add(Me.UcElektrik)
        Me.pnlContent.Controls.Add(Me.UcAidat)
        Me.pnlContent.Controls.Add(Me.UcBlok)
        Me.pnlContent.Controls.Add(Me.UcGenelBakis)
        Me.pnlContent.Controls.Add(Me.UcSiteBilgileri)
        Me.pnlContent.Controls.Add(Me.panel6)
        Me.pnlContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContent.Location = New System.Drawing.Point(200, 75)
        Me.pnlContent.Name = "pnlContent"
        Me.pnlContent.Size = New System.Drawing.Size(420, 291)
        Me.pnlContent.TabIndex = 4
        '
        'UcOzet
        '
        Me.UcOzet.Location = New System.Drawing.Point(359, 4)
        Me.UcOzet.Name = "UcOzet"
        Me.UcOzet.Size = New System.Drawing.Size(58, 34)
        Me.UcOzet.TabIndex = 8
        '
        'UcSecenekler
        '
        Me.UcSecenekler.Location = New System.Drawing.Point(309, 6)
        Me.UcSecenekler.Name = "UcSecenekler"
        Me.UcSecenekler.Size = New System.Drawing.Size(44, 37)
        Me.UcSecenekler.TabIndex = 7
        '
        'UcElektrik
        '
        Me.UcElektrik.Location = New System.Drawing.Point(238, 6)
        Me.UcElektrik.Name = "UcElektrik"
        Me.UcElektrik.Size = New System.Drawing.Size(65, 57)
        Me.UcElektrik.TabIndex = 6
        '
        'UcAidat
        '
        Me.UcAidat.Location = New System.Drawing.Point(162, 6)
        Me.UcAidat.Name = "UcAidat"
        Me.UcAidat.Size = New System.Drawing.Size(67, 57)
        Me.UcAidat.TabIndex = 5
        '
        'UcBlok
        '
        Me.UcBlok.Location = New System.Drawing.Point(102, 3)
        Me.UcBlok.Name = "UcBlok"
        Me.UcBlok.Size = New System.Drawing.Size(54, 48)
        Me.UcBlok.TabIndex = 4
        '
        'UcGenelBakis
        '
        Me.UcGenelBakis.Location = New System.Drawing.Point(66, 6)
        Me.UcGenelBakis.Name = "UcGenelBakis"
        Me.UcGenelBakis.Size = New System.Drawing.Size(30, 32)
        Me.UcGenelBakis.TabIndex = 3
        '
        'UcSiteBilgileri
        '
        Me.UcSiteBilgileri.Location = New System.Drawing.Point(0, 0)
        Me.UcSiteBilgileri.Name = "UcSiteBilgileri"
        Me.UcSiteBilgileri.Size = New System.Drawing.Size(81, 38)
        Me.UcSiteBilgileri.TabIndex = 2
        '
        'panel6
        '
        Me.panel6.BackColor = System.Drawing.Color.Gray
        Me.panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel6.Location = New System.Drawing.Point(0, 290)
        Me.panel6.Name = "panel6"
        Me.panel6.Size = New System.Drawing.Size(420, 1)
        Me.panel6.TabIndex = 1
        '
        'UcSon
        '
        Me.UcSon.Location = New System.Drawing.Point(16, 44)
        Me.UcSon.Name = "UcSon"
        Me.UcSon.Size = New System.Drawing.Size(42, 33)
        Me.UcSon.TabIndex = 9
        '
        'frmStartupWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 421)
        Me.Controls.Add(Me.pnlContent)
        Me.Controls.Add(Me.pnBottom)
        Me.Controls.Add(Me.pnlLabels)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmStartupWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NORVIDEX Site.NET3 Site Tanımlama Sihirbazı"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.pbImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLabels.ResumeLayout(False)
        Me.pnlLabels.PerformLayout()
        Me.pnBottom.ResumeLayout(False)
        Me.pnlContent.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pbImage As System.Windows.Forms.PictureBox
    Friend WithEvents pnlLabels As System.Windows.Forms.Panel
    Private WithEvents lblSecenekler As System.Windows.Forms.Label
    Private WithEvents lblElektrik As System.Windows.Forms.Label
    Private WithEvents lblAidat As System.Windows.Forms.Label
    Private WithEvents lblBlok As System.Windows.Forms.Label
    Private WithEvents lblGenel As System.Windows.Forms.Label
    Private WithEvents lblSon As System.Windows.Forms.Label
    Private WithEvents lblOzet As System.Windows.Forms.Label
    Private WithEvents pnBottom As System.Windows.Forms.Panel
    Private WithEvents btnBack As System.Windows.Forms.Button
    Private WithEvents btnNext As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents pnlContent As System.Windows.Forms.Panel
    Private WithEvents lblTitle As System.Windows.Forms.Label
    Private WithEvents lblSubTitle As System.Windows.Forms.Label
    Private WithEvents panel6 As System.Windows.Forms.Panel
    Private WithEvents llNorvidex As System.Windows.Forms.LinkLabel
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents lblSite As System.Windows.Forms.Label
    Friend WithEvents UcSiteBilgileri As ucSiteBilgileri
    Friend WithEvents UcGenelBakis As ucGenelBakis
    Friend WithEvents UcBlok As ucBlok
    Friend WithEvents UcAidat As ucAidat
    Friend WithEvents UcElektrik As ucElektrik
    Friend WithEvents UcSecenekler As ucSecenekler
    Friend WithEvents UcOzet As ucOzet
    Friend WithEvents UcSon As ucSon
End Class
