<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKasaGelirGider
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKasaGelirGider))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton()
        Me.gbOdeme = New System.Windows.Forms.GroupBox()
        Me.cbOdemeTipi = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.mskTarih = New System.Windows.Forms.MaskedTextBox()
        Me.cbIslem = New System.Windows.Forms.ComboBox()
        Me.txtTahsilat = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOdenen = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAciklama = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pdDialog = New System.Windows.Forms.PrintDialog()
        Me.ssStript = New System.Windows.Forms.StatusStrip()
        Me.tssLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip.SuspendLayout()
        Me.gbOdeme.SuspendLayout()
        Me.ssStript.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.AutoSize = False
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.SaveToolStripButton, Me.ToolStripSeparator17, Me.tsbKapat, Me.ToolStripSeparator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(343, 39)
        Me.ToolStrip.TabIndex = 12
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 39)
        '
        'tsbKapat
        '
        Me.tsbKapat.Image = My.Resources.Resources.Kapat
        Me.tsbKapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKapat.Name = "tsbKapat"
        Me.tsbKapat.Size = New System.Drawing.Size(66, 36)
        Me.tsbKapat.Tag = "{ESC}"
        Me.tsbKapat.Text = "Kapat-ESC"
        Me.tsbKapat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'gbOdeme
        '
        Me.gbOdeme.Controls.Add(Me.cbOdemeTipi)
        Me.gbOdeme.Controls.Add(Me.Label9)
        Me.gbOdeme.Controls.Add(Me.mskTarih)
        Me.gbOdeme.Controls.Add(Me.cbIslem)
        Me.gbOdeme.Controls.Add(Me.txtTahsilat)
        Me.gbOdeme.Controls.Add(Me.Label1)
        Me.gbOdeme.Controls.Add(Me.txtOdenen)
        Me.gbOdeme.Controls.Add(Me.Label3)
        Me.gbOdeme.Controls.Add(Me.txtAciklama)
        Me.gbOdeme.Controls.Add(Me.Label6)
        Me.gbOdeme.Controls.Add(Me.Label7)
        Me.gbOdeme.Controls.Add(Me.Label8)
        Me.gbOdeme.Location = New System.Drawing.Point(12, 42)
        Me.gbOdeme.Name = "gbOdeme"
        Me.gbOdeme.Size = New System.Drawing.Size(321, 187)
        Me.gbOdeme.TabIndex = 22
        Me.gbOdeme.TabStop = False
        Me.gbOdeme.Text = "Ödeme Bilgileri"
        '
        'cbOdemeTipi
        '
        Me.cbOdemeTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOdemeTipi.FormattingEnabled = True
        Me.cbOdemeTipi.Location = New System.Drawing.Point(83, 106)
        Me.cbOdemeTipi.Name = "cbOdemeTipi"
        Me.cbOdemeTipi.Size = New System.Drawing.Size(107, 21)
        Me.cbOdemeTipi.TabIndex = 24
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 109)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Ödeme Tipi:"
        '
        'mskTarih
        '
        Me.mskTarih.Location = New System.Drawing.Point(83, 27)
        Me.mskTarih.Mask = "00/00/0000"
        Me.mskTarih.Name = "mskTarih"
        Me.mskTarih.Size = New System.Drawing.Size(87, 20)
        Me.mskTarih.TabIndex = 26
        Me.mskTarih.ValidatingType = GetType(Date)
        '
        'cbIslem
        '
        Me.cbIslem.FormattingEnabled = True
        Me.cbIslem.Location = New System.Drawing.Point(83, 53)
        Me.cbIslem.Name = "cbIslem"
        Me.cbIslem.Size = New System.Drawing.Size(210, 21)
        Me.cbIslem.Sorted = True
        Me.cbIslem.TabIndex = 21
        '
        'txtTahsilat
        '
        Me.txtTahsilat.Location = New System.Drawing.Point(83, 159)
        Me.txtTahsilat.Name = "txtTahsilat"
        Me.txtTahsilat.Size = New System.Drawing.Size(64, 20)
        Me.txtTahsilat.TabIndex = 25
        Me.txtTahsilat.Text = "0,00"
        Me.txtTahsilat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Tahsilat"
        '
        'txtOdenen
        '
        Me.txtOdenen.Location = New System.Drawing.Point(83, 133)
        Me.txtOdenen.Name = "txtOdenen"
        Me.txtOdenen.Size = New System.Drawing.Size(64, 20)
        Me.txtOdenen.TabIndex = 24
        Me.txtOdenen.Text = "0,00"
        Me.txtOdenen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Ödenen"
        '
        'txtAciklama
        '
        Me.txtAciklama.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAciklama.Location = New System.Drawing.Point(83, 80)
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(210, 20)
        Me.txtAciklama.TabIndex = 22
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Açıklama"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "İşlem Tipi"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "İşlem Tarihi"
        '
        'pdDialog
        '
        Me.pdDialog.UseEXDialog = True
        '
        'ssStript
        '
        Me.ssStript.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssLabel, Me.tssBar})
        Me.ssStript.Location = New System.Drawing.Point(0, 253)
        Me.ssStript.Name = "ssStript"
        Me.ssStript.Size = New System.Drawing.Size(343, 22)
        Me.ssStript.TabIndex = 23
        Me.ssStript.Text = "StatusStrip1"
        '
        'tssLabel
        '
        Me.tssLabel.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssLabel.Name = "tssLabel"
        Me.tssLabel.Size = New System.Drawing.Size(226, 17)
        Me.tssLabel.Spring = True
        '
        'tssBar
        '
        Me.tssBar.Name = "tssBar"
        Me.tssBar.Size = New System.Drawing.Size(100, 16)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(49, 36)
        Me.HelpToolStripButton.Text = "Yardım"
        Me.HelpToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(64, 36)
        Me.SaveToolStripButton.Tag = "{F5}"
        Me.SaveToolStripButton.Text = "Kaydet-F5"
        Me.SaveToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'frmKasaGelirGider
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 275)
        Me.Controls.Add(Me.ssStript)
        Me.Controls.Add(Me.gbOdeme)
        Me.Controls.Add(Me.ToolStrip)
        Me.KeyPreview = True
        Me.Name = "frmKasaGelirGider"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kasa Gelir Giderleri"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.gbOdeme.ResumeLayout(False)
        Me.gbOdeme.PerformLayout()
        Me.ssStript.ResumeLayout(False)
        Me.ssStript.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbOdeme As System.Windows.Forms.GroupBox
    Friend WithEvents mskTarih As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cbIslem As System.Windows.Forms.ComboBox
    Friend WithEvents txtTahsilat As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOdenen As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbOdemeTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pdDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents ssStript As System.Windows.Forms.StatusStrip
    Friend WithEvents tssLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
End Class
