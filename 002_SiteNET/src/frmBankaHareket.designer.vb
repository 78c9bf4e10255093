<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBankaHareket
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBankaHareket))
        Me.ssStript = New System.Windows.Forms.StatusStrip
        Me.gbBanka = New System.Windows.Forms.GroupBox
        Me.txtAciklama = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtKesinti = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCekilen = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtYatan = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbBanka2 = New System.Windows.Forms.ComboBox
        Me.lblComboBaslik = New System.Windows.Forms.Label
        Me.cbBanka = New System.Windows.Forms.ComboBox
        Me.lblBankaBaslik = New System.Windows.Forms.Label
        Me.cbIslem = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.mskTarih = New System.Windows.Forms.MaskedTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.gbBanka.SuspendLayout()
        Me.tsBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssStript
        '
        Me.ssStript.Location = New System.Drawing.Point(0, 290)
        Me.ssStript.Name = "ssStript"
        Me.ssStript.Size = New System.Drawing.Size(335, 22)
        Me.ssStript.TabIndex = 54
        Me.ssStript.Text = "StatusStrip1"
        '
        'gbBanka
        '
        Me.gbBanka.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBanka.Controls.Add(Me.txtAciklama)
        Me.gbBanka.Controls.Add(Me.Label9)
        Me.gbBanka.Controls.Add(Me.txtKesinti)
        Me.gbBanka.Controls.Add(Me.Label8)
        Me.gbBanka.Controls.Add(Me.txtCekilen)
        Me.gbBanka.Controls.Add(Me.Label7)
        Me.gbBanka.Controls.Add(Me.txtYatan)
        Me.gbBanka.Controls.Add(Me.Label6)
        Me.gbBanka.Controls.Add(Me.cbBanka2)
        Me.gbBanka.Controls.Add(Me.lblComboBaslik)
        Me.gbBanka.Controls.Add(Me.cbBanka)
        Me.gbBanka.Controls.Add(Me.lblBankaBaslik)
        Me.gbBanka.Controls.Add(Me.cbIslem)
        Me.gbBanka.Controls.Add(Me.Label2)
        Me.gbBanka.Controls.Add(Me.mskTarih)
        Me.gbBanka.Controls.Add(Me.Label1)
        Me.gbBanka.Location = New System.Drawing.Point(12, 39)
        Me.gbBanka.Name = "gbBanka"
        Me.gbBanka.Size = New System.Drawing.Size(311, 248)
        Me.gbBanka.TabIndex = 55
        Me.gbBanka.TabStop = False
        Me.gbBanka.Text = "Hareket Bilgileri"
        '
        'txtAciklama
        '
        Me.txtAciklama.Location = New System.Drawing.Point(106, 209)
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(193, 20)
        Me.txtAciklama.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 212)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Açıklama:"
        '
        'txtKesinti
        '
        Me.txtKesinti.Location = New System.Drawing.Point(106, 183)
        Me.txtKesinti.Name = "txtKesinti"
        Me.txtKesinti.Size = New System.Drawing.Size(100, 20)
        Me.txtKesinti.TabIndex = 15
        Me.txtKesinti.Text = "0,00"
        Me.txtKesinti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 186)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Kesinti Miktarı:"
        '
        'txtCekilen
        '
        Me.txtCekilen.Location = New System.Drawing.Point(106, 157)
        Me.txtCekilen.Name = "txtCekilen"
        Me.txtCekilen.Size = New System.Drawing.Size(100, 20)
        Me.txtCekilen.TabIndex = 13
        Me.txtCekilen.Text = "0,00"
        Me.txtCekilen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(6, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Hesaptan Çekilen:"
        '
        'txtYatan
        '
        Me.txtYatan.Location = New System.Drawing.Point(106, 131)
        Me.txtYatan.Name = "txtYatan"
        Me.txtYatan.Size = New System.Drawing.Size(100, 20)
        Me.txtYatan.TabIndex = 11
        Me.txtYatan.Text = "0,00"
        Me.txtYatan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(6, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Hesaba Yatan:"
        '
        'cbBanka2
        '
        Me.cbBanka2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBanka2.Enabled = False
        Me.cbBanka2.FormattingEnabled = True
        Me.cbBanka2.Location = New System.Drawing.Point(106, 104)
        Me.cbBanka2.Name = "cbBanka2"
        Me.cbBanka2.Size = New System.Drawing.Size(193, 21)
        Me.cbBanka2.TabIndex = 7
        '
        'lblComboBaslik
        '
        Me.lblComboBaslik.AutoSize = True
        Me.lblComboBaslik.Location = New System.Drawing.Point(6, 107)
        Me.lblComboBaslik.Name = "lblComboBaslik"
        Me.lblComboBaslik.Size = New System.Drawing.Size(80, 13)
        Me.lblComboBaslik.TabIndex = 6
        Me.lblComboBaslik.Text = "Kaynak Banka:"
        '
        'cbBanka
        '
        Me.cbBanka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBanka.FormattingEnabled = True
        Me.cbBanka.Location = New System.Drawing.Point(106, 78)
        Me.cbBanka.Name = "cbBanka"
        Me.cbBanka.Size = New System.Drawing.Size(193, 21)
        Me.cbBanka.TabIndex = 5
        '
        'lblBankaBaslik
        '
        Me.lblBankaBaslik.AutoSize = True
        Me.lblBankaBaslik.ForeColor = System.Drawing.Color.Maroon
        Me.lblBankaBaslik.Location = New System.Drawing.Point(6, 81)
        Me.lblBankaBaslik.Name = "lblBankaBaslik"
        Me.lblBankaBaslik.Size = New System.Drawing.Size(77, 13)
        Me.lblBankaBaslik.TabIndex = 4
        Me.lblBankaBaslik.Text = "Banka Hesabı:"
        '
        'cbIslem
        '
        Me.cbIslem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIslem.FormattingEnabled = True
        Me.cbIslem.Location = New System.Drawing.Point(106, 51)
        Me.cbIslem.Name = "cbIslem"
        Me.cbIslem.Size = New System.Drawing.Size(193, 21)
        Me.cbIslem.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(6, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "İşlem Tipi:"
        '
        'mskTarih
        '
        Me.mskTarih.Location = New System.Drawing.Point(106, 25)
        Me.mskTarih.Mask = "00/00/0000"
        Me.mskTarih.Name = "mskTarih"
        Me.mskTarih.Size = New System.Drawing.Size(87, 20)
        Me.mskTarih.TabIndex = 1
        Me.mskTarih.ValidatingType = GetType(Date)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "İşlem Tarihi:"
        '
        'tsBar
        '
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripButton, Me.tsbKapat, Me.ToolStripSeparator1, Me.HelpToolStripButton})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(335, 38)
        Me.tsBar.TabIndex = 90
        Me.tsBar.Text = "tsBar"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(64, 35)
        Me.SaveToolStripButton.Tag = "{F5}"
        Me.SaveToolStripButton.Text = "&Kaydet-F5"
        Me.SaveToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbKapat
        '
        Me.tsbKapat.Image = Global.Site.NET.My.Resources.Resources.Kapat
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
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(49, 35)
        Me.HelpToolStripButton.Text = "&Yardım"
        Me.HelpToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmBankaHareket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(335, 312)
        Me.Controls.Add(Me.tsBar)
        Me.Controls.Add(Me.gbBanka)
        Me.Controls.Add(Me.ssStript)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmBankaHareket"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banka Hareketi"
        Me.gbBanka.ResumeLayout(False)
        Me.gbBanka.PerformLayout()
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ssStript As System.Windows.Forms.StatusStrip
    Friend WithEvents gbBanka As System.Windows.Forms.GroupBox
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents mskTarih As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbIslem As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbBanka2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblComboBaslik As System.Windows.Forms.Label
    Friend WithEvents cbBanka As System.Windows.Forms.ComboBox
    Friend WithEvents lblBankaBaslik As System.Windows.Forms.Label
    Friend WithEvents txtAciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtKesinti As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCekilen As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtYatan As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
