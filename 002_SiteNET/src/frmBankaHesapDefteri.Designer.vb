<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBankaHesapDefteri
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBankaHesapDefteri))
        Me.gbBanka = New System.Windows.Forms.GroupBox
        Me.rbHepsi = New System.Windows.Forms.RadioButton
        Me.rbCekilenler = New System.Windows.Forms.RadioButton
        Me.rbYatanlar = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtTarih2 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtTarih1 = New System.Windows.Forms.DateTimePicker
        Me.cbBanka = New System.Windows.Forms.ComboBox
        Me.dsBanka = New System.Data.DataSet
        Me.tblBanka = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.dgBanka = New System.Windows.Forms.DataGridView
        Me.TarihDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GunDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IslemDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cYatan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCekilen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMasraf = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAciklama = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTipi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cHareketID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dvBanka = New System.Data.DataView
        Me.lblBaslikDetay = New System.Windows.Forms.Label
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbYardim = New System.Windows.Forms.ToolStripButton
        Me.ssStript = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssYatan = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssCekilen = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssMasraf = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssNet = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.gbBanka.SuspendLayout()
        CType(Me.dsBanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblBanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgBanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvBanka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsBar.SuspendLayout()
        Me.ssStript.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbBanka
        '
        Me.gbBanka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBanka.Controls.Add(Me.rbHepsi)
        Me.gbBanka.Controls.Add(Me.rbCekilenler)
        Me.gbBanka.Controls.Add(Me.rbYatanlar)
        Me.gbBanka.Controls.Add(Me.Label3)
        Me.gbBanka.Controls.Add(Me.dtTarih2)
        Me.gbBanka.Controls.Add(Me.Label2)
        Me.gbBanka.Controls.Add(Me.dtTarih1)
        Me.gbBanka.Controls.Add(Me.cbBanka)
        Me.gbBanka.Controls.Add(Me.Label1)
        Me.gbBanka.Location = New System.Drawing.Point(12, 39)
        Me.gbBanka.Name = "gbBanka"
        Me.gbBanka.Size = New System.Drawing.Size(642, 100)
        Me.gbBanka.TabIndex = 0
        Me.gbBanka.TabStop = False
        Me.gbBanka.Text = "Banka Hesabı İşlemleri"
        '
        'rbHepsi
        '
        Me.rbHepsi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbHepsi.AutoSize = True
        Me.rbHepsi.Checked = True
        Me.rbHepsi.Location = New System.Drawing.Point(569, 73)
        Me.rbHepsi.Name = "rbHepsi"
        Me.rbHepsi.Size = New System.Drawing.Size(52, 17)
        Me.rbHepsi.TabIndex = 8
        Me.rbHepsi.TabStop = True
        Me.rbHepsi.Text = "&Hepsi"
        Me.rbHepsi.UseVisualStyleBackColor = True
        '
        'rbCekilenler
        '
        Me.rbCekilenler.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbCekilenler.AutoSize = True
        Me.rbCekilenler.Location = New System.Drawing.Point(492, 73)
        Me.rbCekilenler.Name = "rbCekilenler"
        Me.rbCekilenler.Size = New System.Drawing.Size(71, 17)
        Me.rbCekilenler.TabIndex = 7
        Me.rbCekilenler.Text = "&Çekilenler"
        Me.rbCekilenler.UseVisualStyleBackColor = True
        '
        'rbYatanlar
        '
        Me.rbYatanlar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbYatanlar.AutoSize = True
        Me.rbYatanlar.Location = New System.Drawing.Point(422, 73)
        Me.rbYatanlar.Name = "rbYatanlar"
        Me.rbYatanlar.Size = New System.Drawing.Size(64, 17)
        Me.rbYatanlar.TabIndex = 6
        Me.rbYatanlar.Text = "&Yatanlar"
        Me.rbYatanlar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(451, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Son Tarih:"
        '
        'dtTarih2
        '
        Me.dtTarih2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTarih2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTarih2.Location = New System.Drawing.Point(513, 47)
        Me.dtTarih2.Name = "dtTarih2"
        Me.dtTarih2.ShowCheckBox = True
        Me.dtTarih2.Size = New System.Drawing.Size(108, 20)
        Me.dtTarih2.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(451, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "İlk Tarih:"
        '
        'dtTarih1
        '
        Me.dtTarih1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTarih1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTarih1.Location = New System.Drawing.Point(513, 21)
        Me.dtTarih1.Name = "dtTarih1"
        Me.dtTarih1.ShowCheckBox = True
        Me.dtTarih1.Size = New System.Drawing.Size(108, 20)
        Me.dtTarih1.TabIndex = 2
        '
        'cbBanka
        '
        Me.cbBanka.DataSource = Me.dsBanka
        Me.cbBanka.FormattingEnabled = True
        Me.cbBanka.Location = New System.Drawing.Point(89, 25)
        Me.cbBanka.Name = "cbBanka"
        Me.cbBanka.Size = New System.Drawing.Size(197, 21)
        Me.cbBanka.TabIndex = 1
        '
        'dsBanka
        '
        Me.dsBanka.DataSetName = "NewDataSet"
        Me.dsBanka.Tables.AddRange(New System.Data.DataTable() {Me.tblBanka})
        '
        'tblBanka
        '
        Me.tblBanka.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9})
        Me.tblBanka.TableName = "tblBanka"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Tarih"
        Me.DataColumn1.DataType = GetType(Date)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Gun"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Islem"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Yatan"
        Me.DataColumn4.DataType = GetType(Decimal)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Cekilen"
        Me.DataColumn5.DataType = GetType(Decimal)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Aciklama"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Masraf"
        Me.DataColumn7.DataType = GetType(Decimal)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "HareketID"
        Me.DataColumn8.DataType = GetType(Long)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Tipi"
        Me.DataColumn9.DataType = GetType(Byte)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Banka Hesabı:"
        '
        'dgBanka
        '
        Me.dgBanka.AllowUserToAddRows = False
        Me.dgBanka.AllowUserToDeleteRows = False
        Me.dgBanka.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgBanka.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgBanka.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgBanka.AutoGenerateColumns = False
        Me.dgBanka.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgBanka.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgBanka.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TarihDataGridViewTextBoxColumn, Me.GunDataGridViewTextBoxColumn, Me.IslemDataGridViewTextBoxColumn, Me.cYatan, Me.cCekilen, Me.cMasraf, Me.cAciklama, Me.cTipi, Me.cHareketID})
        Me.dgBanka.DataSource = Me.dvBanka
        Me.dgBanka.Location = New System.Drawing.Point(12, 166)
        Me.dgBanka.Name = "dgBanka"
        Me.dgBanka.Size = New System.Drawing.Size(642, 274)
        Me.dgBanka.TabIndex = 2
        '
        'TarihDataGridViewTextBoxColumn
        '
        Me.TarihDataGridViewTextBoxColumn.DataPropertyName = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.HeaderText = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.Name = "TarihDataGridViewTextBoxColumn"
        Me.TarihDataGridViewTextBoxColumn.Width = 70
        '
        'GunDataGridViewTextBoxColumn
        '
        Me.GunDataGridViewTextBoxColumn.DataPropertyName = "Gun"
        Me.GunDataGridViewTextBoxColumn.HeaderText = "Gün"
        Me.GunDataGridViewTextBoxColumn.Name = "GunDataGridViewTextBoxColumn"
        Me.GunDataGridViewTextBoxColumn.Width = 90
        '
        'IslemDataGridViewTextBoxColumn
        '
        Me.IslemDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.IslemDataGridViewTextBoxColumn.DataPropertyName = "Islem"
        Me.IslemDataGridViewTextBoxColumn.HeaderText = "İşlem"
        Me.IslemDataGridViewTextBoxColumn.Name = "IslemDataGridViewTextBoxColumn"
        '
        'cYatan
        '
        Me.cYatan.DataPropertyName = "Yatan"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.cYatan.DefaultCellStyle = DataGridViewCellStyle2
        Me.cYatan.HeaderText = "Yatan"
        Me.cYatan.Name = "cYatan"
        Me.cYatan.Width = 80
        '
        'cCekilen
        '
        Me.cCekilen.DataPropertyName = "Cekilen"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.cCekilen.DefaultCellStyle = DataGridViewCellStyle3
        Me.cCekilen.HeaderText = "Çekilen"
        Me.cCekilen.Name = "cCekilen"
        Me.cCekilen.Width = 80
        '
        'cMasraf
        '
        Me.cMasraf.DataPropertyName = "Masraf"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.cMasraf.DefaultCellStyle = DataGridViewCellStyle4
        Me.cMasraf.HeaderText = "Masraf"
        Me.cMasraf.Name = "cMasraf"
        Me.cMasraf.Width = 70
        '
        'cAciklama
        '
        Me.cAciklama.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cAciklama.DataPropertyName = "Aciklama"
        Me.cAciklama.HeaderText = "Açıklama"
        Me.cAciklama.Name = "cAciklama"
        '
        'cTipi
        '
        Me.cTipi.DataPropertyName = "Tipi"
        Me.cTipi.HeaderText = "Tipi"
        Me.cTipi.Name = "cTipi"
        Me.cTipi.Visible = False
        '
        'cHareketID
        '
        Me.cHareketID.DataPropertyName = "HareketID"
        Me.cHareketID.HeaderText = "HareketID"
        Me.cHareketID.Name = "cHareketID"
        Me.cHareketID.Visible = False
        '
        'dvBanka
        '
        Me.dvBanka.Table = Me.tblBanka
        '
        'lblBaslikDetay
        '
        Me.lblBaslikDetay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBaslikDetay.BackColor = System.Drawing.Color.Maroon
        Me.lblBaslikDetay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslikDetay.ForeColor = System.Drawing.Color.White
        Me.lblBaslikDetay.Location = New System.Drawing.Point(12, 142)
        Me.lblBaslikDetay.Name = "lblBaslikDetay"
        Me.lblBaslikDetay.Size = New System.Drawing.Size(642, 21)
        Me.lblBaslikDetay.TabIndex = 97
        Me.lblBaslikDetay.Text = "Cari Hesap Defteri - Detaylı"
        Me.lblBaslikDetay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsBar
        '
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbKaydet, Me.ToolStripButton1, Me.ToolStripButton2, Me.tsbKapat, Me.ToolStripSeparator1, Me.tsbYardim})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(666, 38)
        Me.tsBar.TabIndex = 98
        Me.tsBar.Text = "tsBar"
        '
        'tsbKaydet
        '
        Me.tsbKaydet.Image = My.Resources.Resources.add_16_hot
        Me.tsbKaydet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaydet.Name = "tsbKaydet"
        Me.tsbKaydet.Size = New System.Drawing.Size(51, 35)
        Me.tsbKaydet.Tag = "{F3}"
        Me.tsbKaydet.Text = "&Yeni-F3"
        Me.tsbKaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.Sil
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(40, 35)
        Me.ToolStripButton1.Tag = "{F4}"
        Me.ToolStripButton1.Text = "&Sil-F4"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "Sil-F4"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.CariHesapDefteri
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(59, 35)
        Me.ToolStripButton2.Tag = "{F9}"
        Me.ToolStripButton2.Text = "Ekstre-F9"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'ssStript
        '
        Me.ssStript.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tssYatan, Me.tssCekilen, Me.tssMasraf, Me.tssNet, Me.tssLabel})
        Me.ssStript.Location = New System.Drawing.Point(0, 443)
        Me.ssStript.Name = "ssStript"
        Me.ssStript.Size = New System.Drawing.Size(666, 22)
        Me.ssStript.TabIndex = 99
        Me.ssStript.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(166, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'tssYatan
        '
        Me.tssYatan.AutoSize = False
        Me.tssYatan.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssYatan.Name = "tssYatan"
        Me.tssYatan.Size = New System.Drawing.Size(80, 17)
        '
        'tssCekilen
        '
        Me.tssCekilen.AutoSize = False
        Me.tssCekilen.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssCekilen.Name = "tssCekilen"
        Me.tssCekilen.Size = New System.Drawing.Size(80, 17)
        '
        'tssMasraf
        '
        Me.tssMasraf.AutoSize = False
        Me.tssMasraf.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssMasraf.Name = "tssMasraf"
        Me.tssMasraf.Size = New System.Drawing.Size(80, 17)
        '
        'tssNet
        '
        Me.tssNet.AutoSize = False
        Me.tssNet.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssNet.Name = "tssNet"
        Me.tssNet.Size = New System.Drawing.Size(80, 17)
        '
        'tssLabel
        '
        Me.tssLabel.AutoSize = False
        Me.tssLabel.Name = "tssLabel"
        Me.tssLabel.Size = New System.Drawing.Size(165, 17)
        '
        'frmBankaHesapDefteri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 465)
        Me.Controls.Add(Me.ssStript)
        Me.Controls.Add(Me.tsBar)
        Me.Controls.Add(Me.lblBaslikDetay)
        Me.Controls.Add(Me.dgBanka)
        Me.Controls.Add(Me.gbBanka)
        Me.KeyPreview = True
        Me.Name = "frmBankaHesapDefteri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banka Hesap Defteri"
        Me.gbBanka.ResumeLayout(False)
        Me.gbBanka.PerformLayout()
        CType(Me.dsBanka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblBanka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgBanka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvBanka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        Me.ssStript.ResumeLayout(False)
        Me.ssStript.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbBanka As System.Windows.Forms.GroupBox
    Friend WithEvents dgBanka As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblBaslikDetay As System.Windows.Forms.Label
    Friend WithEvents cbBanka As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtTarih2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtTarih1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbHepsi As System.Windows.Forms.RadioButton
    Friend WithEvents rbCekilenler As System.Windows.Forms.RadioButton
    Friend WithEvents rbYatanlar As System.Windows.Forms.RadioButton
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbYardim As System.Windows.Forms.ToolStripButton
    Friend WithEvents dsBanka As System.Data.DataSet
    Friend WithEvents tblBanka As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents dvBanka As System.Data.DataView
    Friend WithEvents ssStript As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssCekilen As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssMasraf As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents tssYatan As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssNet As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents TarihDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GunDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IslemDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cYatan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCekilen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMasraf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAciklama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHareketID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
