<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBelgeKaydet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBelgeKaydet))
        Me.gbBelge = New System.Windows.Forms.GroupBox
        Me.txtAciklama = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbBanka = New System.Windows.Forms.ComboBox
        Me.txtEvrakNo = New System.Windows.Forms.TextBox
        Me.lblEvrakNo = New System.Windows.Forms.Label
        Me.mskVade = New System.Windows.Forms.MaskedTextBox
        Me.lblVadesi = New System.Windows.Forms.Label
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbYardim = New System.Windows.Forms.ToolStripButton
        Me.gbBelge.SuspendLayout()
        Me.tsBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbBelge
        '
        Me.gbBelge.Controls.Add(Me.txtAciklama)
        Me.gbBelge.Controls.Add(Me.Label2)
        Me.gbBelge.Controls.Add(Me.Label1)
        Me.gbBelge.Controls.Add(Me.cbBanka)
        Me.gbBelge.Controls.Add(Me.txtEvrakNo)
        Me.gbBelge.Controls.Add(Me.lblEvrakNo)
        Me.gbBelge.Controls.Add(Me.mskVade)
        Me.gbBelge.Controls.Add(Me.lblVadesi)
        Me.gbBelge.Location = New System.Drawing.Point(12, 40)
        Me.gbBelge.Name = "gbBelge"
        Me.gbBelge.Size = New System.Drawing.Size(293, 135)
        Me.gbBelge.TabIndex = 0
        Me.gbBelge.TabStop = False
        Me.gbBelge.Text = "Çek / Senet Bilgiler"
        '
        'txtAciklama
        '
        Me.txtAciklama.Location = New System.Drawing.Point(99, 98)
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(177, 20)
        Me.txtAciklama.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Açıklama:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Banka Adı:"
        '
        'cbBanka
        '
        Me.cbBanka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBanka.FormattingEnabled = True
        Me.cbBanka.Location = New System.Drawing.Point(99, 71)
        Me.cbBanka.Name = "cbBanka"
        Me.cbBanka.Size = New System.Drawing.Size(103, 21)
        Me.cbBanka.TabIndex = 5
        '
        'txtEvrakNo
        '
        Me.txtEvrakNo.Location = New System.Drawing.Point(99, 19)
        Me.txtEvrakNo.Name = "txtEvrakNo"
        Me.txtEvrakNo.Size = New System.Drawing.Size(103, 20)
        Me.txtEvrakNo.TabIndex = 1
        '
        'lblEvrakNo
        '
        Me.lblEvrakNo.AutoSize = True
        Me.lblEvrakNo.Location = New System.Drawing.Point(8, 22)
        Me.lblEvrakNo.Name = "lblEvrakNo"
        Me.lblEvrakNo.Size = New System.Drawing.Size(85, 13)
        Me.lblEvrakNo.TabIndex = 0
        Me.lblEvrakNo.Text = "Çek / Senet No:"
        '
        'mskVade
        '
        Me.mskVade.Location = New System.Drawing.Point(99, 45)
        Me.mskVade.Mask = "00/00/0000"
        Me.mskVade.Name = "mskVade"
        Me.mskVade.Size = New System.Drawing.Size(103, 20)
        Me.mskVade.TabIndex = 3
        Me.mskVade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mskVade.ValidatingType = GetType(Date)
        '
        'lblVadesi
        '
        Me.lblVadesi.AutoSize = True
        Me.lblVadesi.Location = New System.Drawing.Point(8, 48)
        Me.lblVadesi.Name = "lblVadesi"
        Me.lblVadesi.Size = New System.Drawing.Size(42, 13)
        Me.lblVadesi.TabIndex = 2
        Me.lblVadesi.Text = "Vadesi:"
        '
        'tsBar
        '
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbKaydet, Me.tsbKapat, Me.ToolStripSeparator1, Me.tsbYardim})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(315, 36)
        Me.tsBar.TabIndex = 90
        Me.tsBar.Text = "tsBar"
        '
        'tsbKaydet
        '
        Me.tsbKaydet.Image = CType(resources.GetObject("tsbKaydet.Image"), System.Drawing.Image)
        Me.tsbKaydet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaydet.Name = "tsbKaydet"
        Me.tsbKaydet.Size = New System.Drawing.Size(61, 33)
        Me.tsbKaydet.Tag = "{F5}"
        Me.tsbKaydet.Text = "&Kaydet-F5"
        Me.tsbKaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbKapat
        '
        Me.tsbKapat.Image = Global.Site.NET.My.Resources.Resources.Kapat
        Me.tsbKapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKapat.Name = "tsbKapat"
        Me.tsbKapat.Size = New System.Drawing.Size(65, 33)
        Me.tsbKapat.Tag = "{ESC}"
        Me.tsbKapat.Text = "&Kapat -ESC"
        Me.tsbKapat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'tsbYardim
        '
        Me.tsbYardim.Image = CType(resources.GetObject("tsbYardim.Image"), System.Drawing.Image)
        Me.tsbYardim.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbYardim.Name = "tsbYardim"
        Me.tsbYardim.Size = New System.Drawing.Size(43, 33)
        Me.tsbYardim.Text = "Y&ardım"
        Me.tsbYardim.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmBelgeKaydet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(315, 187)
        Me.Controls.Add(Me.tsBar)
        Me.Controls.Add(Me.gbBelge)
        Me.KeyPreview = True
        Me.Name = "frmBelgeKaydet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evrak Kayıt Bilgiler"
        Me.gbBelge.ResumeLayout(False)
        Me.gbBelge.PerformLayout()
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbBelge As System.Windows.Forms.GroupBox
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbYardim As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtEvrakNo As System.Windows.Forms.TextBox
    Friend WithEvents lblEvrakNo As System.Windows.Forms.Label
    Friend WithEvents mskVade As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblVadesi As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbBanka As System.Windows.Forms.ComboBox
    Friend WithEvents txtAciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
