<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSiteBilgileri
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.gbSiteBilgileri = New System.Windows.Forms.GroupBox
        Me.bsSite = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblSiteAdi = New System.Windows.Forms.Label
        Me.txtSiteAdi = New System.Windows.Forms.TextBox
        Me.lblAdres = New System.Windows.Forms.Label
        Me.txtAdres = New System.Windows.Forms.TextBox
        Me.lblIlIlce = New System.Windows.Forms.Label
        Me.txtIlIlce = New System.Windows.Forms.TextBox
        Me.lblMahalleKoy = New System.Windows.Forms.Label
        Me.txtMahalleKoy = New System.Windows.Forms.TextBox
        Me.lblCaddeSokak = New System.Windows.Forms.Label
        Me.txtCaddeSokak = New System.Windows.Forms.TextBox
        Me.lblTelefon = New System.Windows.Forms.Label
        Me.txtTelefon = New System.Windows.Forms.TextBox
        Me.lblFax = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.lblYonetici = New System.Windows.Forms.Label
        Me.txtYonetici = New System.Windows.Forms.TextBox
        Me.gbSiteBilgileri.SuspendLayout()
        CType(Me.bsSite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSiteBilgileri
        '
        Me.gbSiteBilgileri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbSiteBilgileri.Controls.Add(Me.lblSiteAdi)
        Me.gbSiteBilgileri.Controls.Add(Me.txtSiteAdi)
        Me.gbSiteBilgileri.Controls.Add(Me.lblAdres)
        Me.gbSiteBilgileri.Controls.Add(Me.txtAdres)
        Me.gbSiteBilgileri.Controls.Add(Me.lblIlIlce)
        Me.gbSiteBilgileri.Controls.Add(Me.txtIlIlce)
        Me.gbSiteBilgileri.Controls.Add(Me.lblMahalleKoy)
        Me.gbSiteBilgileri.Controls.Add(Me.txtMahalleKoy)
        Me.gbSiteBilgileri.Controls.Add(Me.lblCaddeSokak)
        Me.gbSiteBilgileri.Controls.Add(Me.txtCaddeSokak)
        Me.gbSiteBilgileri.Controls.Add(Me.lblTelefon)
        Me.gbSiteBilgileri.Controls.Add(Me.txtTelefon)
        Me.gbSiteBilgileri.Controls.Add(Me.lblFax)
        Me.gbSiteBilgileri.Controls.Add(Me.txtFax)
        Me.gbSiteBilgileri.Controls.Add(Me.lblYonetici)
        Me.gbSiteBilgileri.Controls.Add(Me.txtYonetici)
        Me.gbSiteBilgileri.Location = New System.Drawing.Point(12, 12)
        Me.gbSiteBilgileri.Name = "gbSiteBilgileri"
        Me.gbSiteBilgileri.Size = New System.Drawing.Size(390, 238)
        Me.gbSiteBilgileri.TabIndex = 0
        Me.gbSiteBilgileri.TabStop = False
        Me.gbSiteBilgileri.Text = "Site Bilgileri"
        '
        'lblSiteAdi
        '
        Me.lblSiteAdi.AutoSize = True
        Me.lblSiteAdi.Location = New System.Drawing.Point(12, 27)
        Me.lblSiteAdi.Name = "lblSiteAdi"
        Me.lblSiteAdi.Text = "Site Adı:"
        '
        'txtSiteAdi
        '
        Me.txtSiteAdi.Location = New System.Drawing.Point(120, 24)
        Me.txtSiteAdi.Name = "txtSiteAdi"
        Me.txtSiteAdi.Size = New System.Drawing.Size(250, 20)
        Me.txtSiteAdi.TabIndex = 0
        '
        'lblAdres
        '
        Me.lblAdres.AutoSize = True
        Me.lblAdres.Location = New System.Drawing.Point(12, 53)
        Me.lblAdres.Name = "lblAdres"
        Me.lblAdres.Text = "Adres:"
        '
        'txtAdres
        '
        Me.txtAdres.Location = New System.Drawing.Point(120, 50)
        Me.txtAdres.Name = "txtAdres"
        Me.txtAdres.Size = New System.Drawing.Size(250, 20)
        Me.txtAdres.TabIndex = 1
        '
        'lblIlIlce
        '
        Me.lblIlIlce.AutoSize = True
        Me.lblIlIlce.Location = New System.Drawing.Point(12, 79)
        Me.lblIlIlce.Name = "lblIlIlce"
        Me.lblIlIlce.Text = "İl / İlçe:"
        '
        'txtIlIlce
        '
        Me.txtIlIlce.Location = New System.Drawing.Point(120, 76)
        Me.txtIlIlce.Name = "txtIlIlce"
        Me.txtIlIlce.Size = New System.Drawing.Size(250, 20)
        Me.txtIlIlce.TabIndex = 2
        '
        'lblMahalleKoy
        '
        Me.lblMahalleKoy.AutoSize = True
        Me.lblMahalleKoy.Location = New System.Drawing.Point(12, 105)
        Me.lblMahalleKoy.Name = "lblMahalleKoy"
        Me.lblMahalleKoy.Text = "Mahalle / Köy:"
        '
        'txtMahalleKoy
        '
        Me.txtMahalleKoy.Location = New System.Drawing.Point(120, 102)
        Me.txtMahalleKoy.Name = "txtMahalleKoy"
        Me.txtMahalleKoy.Size = New System.Drawing.Size(250, 20)
        Me.txtMahalleKoy.TabIndex = 3
        '
        'lblCaddeSokak
        '
        Me.lblCaddeSokak.AutoSize = True
        Me.lblCaddeSokak.Location = New System.Drawing.Point(12, 131)
        Me.lblCaddeSokak.Name = "lblCaddeSokak"
        Me.lblCaddeSokak.Text = "Cadde / Sokak:"
        '
        'txtCaddeSokak
        '
        Me.txtCaddeSokak.Location = New System.Drawing.Point(120, 128)
        Me.txtCaddeSokak.Name = "txtCaddeSokak"
        Me.txtCaddeSokak.Size = New System.Drawing.Size(250, 20)
        Me.txtCaddeSokak.TabIndex = 4
        '
        'lblTelefon
        '
        Me.lblTelefon.AutoSize = True
        Me.lblTelefon.Location = New System.Drawing.Point(12, 157)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Text = "Telefon:"
        '
        'txtTelefon
        '
        Me.txtTelefon.Location = New System.Drawing.Point(120, 154)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(250, 20)
        Me.txtTelefon.TabIndex = 5
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(12, 183)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Text = "Faks:"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(120, 180)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(250, 20)
        Me.txtFax.TabIndex = 6
        '
        'lblYonetici
        '
        Me.lblYonetici.AutoSize = True
        Me.lblYonetici.Location = New System.Drawing.Point(12, 209)
        Me.lblYonetici.Name = "lblYonetici"
        Me.lblYonetici.Text = "Yönetici:"
        '
        'txtYonetici
        '
        Me.txtYonetici.Location = New System.Drawing.Point(120, 206)
        Me.txtYonetici.Name = "txtYonetici"
        Me.txtYonetici.Size = New System.Drawing.Size(250, 20)
        Me.txtYonetici.TabIndex = 7
        '
        'ucSiteBilgileri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbSiteBilgileri)
        Me.Name = "ucSiteBilgileri"
        Me.Size = New System.Drawing.Size(444, 270)
        Me.gbSiteBilgileri.ResumeLayout(False)
        Me.gbSiteBilgileri.PerformLayout()
        CType(Me.bsSite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSiteBilgileri As System.Windows.Forms.GroupBox
    Friend WithEvents bsSite As System.Windows.Forms.BindingSource
    Friend WithEvents lblSiteAdi As System.Windows.Forms.Label
    Friend WithEvents txtSiteAdi As System.Windows.Forms.TextBox
    Friend WithEvents lblAdres As System.Windows.Forms.Label
    Friend WithEvents txtAdres As System.Windows.Forms.TextBox
    Friend WithEvents lblIlIlce As System.Windows.Forms.Label
    Friend WithEvents txtIlIlce As System.Windows.Forms.TextBox
    Friend WithEvents lblMahalleKoy As System.Windows.Forms.Label
    Friend WithEvents txtMahalleKoy As System.Windows.Forms.TextBox
    Friend WithEvents lblCaddeSokak As System.Windows.Forms.Label
    Friend WithEvents txtCaddeSokak As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefon As System.Windows.Forms.Label
    Friend WithEvents txtTelefon As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents lblYonetici As System.Windows.Forms.Label
    Friend WithEvents txtYonetici As System.Windows.Forms.TextBox

End Class
