<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPosKaydet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPosKaydet))
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbYardim = New System.Windows.Forms.ToolStripButton
        Me.gbBelge = New System.Windows.Forms.GroupBox
        Me.txtKesintiOrani = New System.Windows.Forms.TextBox
        Me.txtKesinti = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.mskVade = New System.Windows.Forms.MaskedTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkKomisyonlu = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.nuTaksit = New System.Windows.Forms.NumericUpDown
        Me.txtAciklama = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbBanka = New System.Windows.Forms.ComboBox
        Me.txtEvrakNo = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tsBar.SuspendLayout()
        Me.gbBelge.SuspendLayout()
        CType(Me.nuTaksit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsBar
        '
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbKaydet, Me.tsbKapat, Me.ToolStripSeparator1, Me.tsbYardim})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(316, 38)
        Me.tsBar.TabIndex = 92
        Me.tsBar.Text = "tsBar"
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
        'gbBelge
        '
        Me.gbBelge.Controls.Add(Me.txtKesintiOrani)
        Me.gbBelge.Controls.Add(Me.txtKesinti)
        Me.gbBelge.Controls.Add(Me.Label4)
        Me.gbBelge.Controls.Add(Me.mskVade)
        Me.gbBelge.Controls.Add(Me.Label9)
        Me.gbBelge.Controls.Add(Me.chkKomisyonlu)
        Me.gbBelge.Controls.Add(Me.Label3)
        Me.gbBelge.Controls.Add(Me.nuTaksit)
        Me.gbBelge.Controls.Add(Me.txtAciklama)
        Me.gbBelge.Controls.Add(Me.Label2)
        Me.gbBelge.Controls.Add(Me.Label1)
        Me.gbBelge.Controls.Add(Me.cbBanka)
        Me.gbBelge.Controls.Add(Me.txtEvrakNo)
        Me.gbBelge.Controls.Add(Me.Label15)
        Me.gbBelge.Location = New System.Drawing.Point(12, 50)
        Me.gbBelge.Name = "gbBelge"
        Me.gbBelge.Size = New System.Drawing.Size(293, 188)
        Me.gbBelge.TabIndex = 91
        Me.gbBelge.TabStop = False
        Me.gbBelge.Text = "Kredi Kartı Bilgileri"
        '
        'txtKesintiOrani
        '
        Me.txtKesintiOrani.Location = New System.Drawing.Point(176, 100)
        Me.txtKesintiOrani.Name = "txtKesintiOrani"
        Me.txtKesintiOrani.Size = New System.Drawing.Size(47, 20)
        Me.txtKesintiOrani.TabIndex = 9
        Me.txtKesintiOrani.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKesinti
        '
        Me.txtKesinti.Location = New System.Drawing.Point(120, 100)
        Me.txtKesinti.Name = "txtKesinti"
        Me.txtKesinti.Size = New System.Drawing.Size(50, 20)
        Me.txtKesinti.TabIndex = 8
        Me.txtKesinti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Kesinti Miktarı/Oranı:"
        '
        'mskVade
        '
        Me.mskVade.Location = New System.Drawing.Point(120, 126)
        Me.mskVade.Mask = "00/00/0000"
        Me.mskVade.Name = "mskVade"
        Me.mskVade.Size = New System.Drawing.Size(103, 20)
        Me.mskVade.TabIndex = 11
        Me.mskVade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mskVade.ValidatingType = GetType(Date)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Hesaba Geçiş Tarihi:"
        '
        'chkKomisyonlu
        '
        Me.chkKomisyonlu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkKomisyonlu.Location = New System.Drawing.Point(160, 76)
        Me.chkKomisyonlu.Name = "chkKomisyonlu"
        Me.chkKomisyonlu.Size = New System.Drawing.Size(84, 20)
        Me.chkKomisyonlu.TabIndex = 6
        Me.chkKomisyonlu.Text = "Komisyonlu"
        Me.chkKomisyonlu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkKomisyonlu.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Taksit Sayısı:"
        '
        'nuTaksit
        '
        Me.nuTaksit.Location = New System.Drawing.Point(120, 74)
        Me.nuTaksit.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nuTaksit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nuTaksit.Name = "nuTaksit"
        Me.nuTaksit.Size = New System.Drawing.Size(34, 20)
        Me.nuTaksit.TabIndex = 5
        Me.nuTaksit.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtAciklama
        '
        Me.txtAciklama.Location = New System.Drawing.Point(120, 152)
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(162, 20)
        Me.txtAciklama.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Açıklama:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Banka Adı:"
        '
        'cbBanka
        '
        Me.cbBanka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBanka.FormattingEnabled = True
        Me.cbBanka.Location = New System.Drawing.Point(120, 45)
        Me.cbBanka.Name = "cbBanka"
        Me.cbBanka.Size = New System.Drawing.Size(103, 21)
        Me.cbBanka.TabIndex = 3
        '
        'txtEvrakNo
        '
        Me.txtEvrakNo.Location = New System.Drawing.Point(120, 19)
        Me.txtEvrakNo.Name = "txtEvrakNo"
        Me.txtEvrakNo.Size = New System.Drawing.Size(103, 20)
        Me.txtEvrakNo.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Kredi Kartı No:"
        '
        'frmPosKaydet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(316, 250)
        Me.Controls.Add(Me.tsBar)
        Me.Controls.Add(Me.gbBelge)
        Me.KeyPreview = True
        Me.Name = "frmPosKaydet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pos Kayıt Bilgileri"
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        Me.gbBelge.ResumeLayout(False)
        Me.gbBelge.PerformLayout()
        CType(Me.nuTaksit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbYardim As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbBelge As System.Windows.Forms.GroupBox
    Friend WithEvents txtAciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbBanka As System.Windows.Forms.ComboBox
    Friend WithEvents txtEvrakNo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents nuTaksit As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkKomisyonlu As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mskVade As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtKesinti As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtKesintiOrani As System.Windows.Forms.TextBox
End Class
