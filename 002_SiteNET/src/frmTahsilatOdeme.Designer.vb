<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTahsilatOdeme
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTahsilatOdeme))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.chkGelir = New System.Windows.Forms.CheckedListBox
        Me.chkOdemeTipi = New System.Windows.Forms.CheckedListBox
        Me.rbHepsi = New System.Windows.Forms.RadioButton
        Me.rbCikan = New System.Windows.Forms.RadioButton
        Me.rbGiren = New System.Windows.Forms.RadioButton
        Me.dtTarih2 = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtTarih1 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.tssMain = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbYardim = New System.Windows.Forms.ToolStripButton
        Me.ssStript = New System.Windows.Forms.StatusStrip
        Me.tssAciklama = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssMiktar = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssIskonto = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.dsTahsilat = New System.Data.DataSet
        Me.tblTahsilat = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.tblGelir = New System.Data.DataTable
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.dvTahsilat = New System.Data.DataView
        Me.dgTahsilat = New System.Windows.Forms.DataGridView
        Me.cParaID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TarihDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IslemDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MiktarDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IskontoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AciklamaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OdemeTipiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BorcTipiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TahakkukIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmMakbuzKes = New System.Windows.Forms.ToolStripMenuItem
        Me.gbCriteria.SuspendLayout()
        Me.tssMain.SuspendLayout()
        Me.ssStript.SuspendLayout()
        CType(Me.dsTahsilat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblTahsilat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblGelir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvTahsilat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTahsilat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCriteria.Controls.Add(Me.chkGelir)
        Me.gbCriteria.Controls.Add(Me.chkOdemeTipi)
        Me.gbCriteria.Controls.Add(Me.rbHepsi)
        Me.gbCriteria.Controls.Add(Me.rbCikan)
        Me.gbCriteria.Controls.Add(Me.rbGiren)
        Me.gbCriteria.Controls.Add(Me.dtTarih2)
        Me.gbCriteria.Controls.Add(Me.Label3)
        Me.gbCriteria.Controls.Add(Me.dtTarih1)
        Me.gbCriteria.Controls.Add(Me.Label2)
        Me.gbCriteria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbCriteria.Location = New System.Drawing.Point(12, 41)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(889, 146)
        Me.gbCriteria.TabIndex = 94
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "Rapor Süzme Kriterleri"
        '
        'chkGelir
        '
        Me.chkGelir.CheckOnClick = True
        Me.chkGelir.FormattingEnabled = True
        Me.chkGelir.Location = New System.Drawing.Point(6, 16)
        Me.chkGelir.Name = "chkGelir"
        Me.chkGelir.Size = New System.Drawing.Size(170, 124)
        Me.chkGelir.TabIndex = 22
        Me.chkGelir.ThreeDCheckBoxes = True
        '
        'chkOdemeTipi
        '
        Me.chkOdemeTipi.CheckOnClick = True
        Me.chkOdemeTipi.FormattingEnabled = True
        Me.chkOdemeTipi.Location = New System.Drawing.Point(182, 16)
        Me.chkOdemeTipi.Name = "chkOdemeTipi"
        Me.chkOdemeTipi.Size = New System.Drawing.Size(170, 124)
        Me.chkOdemeTipi.TabIndex = 21
        Me.chkOdemeTipi.ThreeDCheckBoxes = True
        '
        'rbHepsi
        '
        Me.rbHepsi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbHepsi.AutoSize = True
        Me.rbHepsi.Checked = True
        Me.rbHepsi.ForeColor = System.Drawing.Color.Black
        Me.rbHepsi.Location = New System.Drawing.Point(827, 74)
        Me.rbHepsi.Name = "rbHepsi"
        Me.rbHepsi.Size = New System.Drawing.Size(52, 17)
        Me.rbHepsi.TabIndex = 17
        Me.rbHepsi.TabStop = True
        Me.rbHepsi.Text = "&Hepsi"
        Me.rbHepsi.UseVisualStyleBackColor = True
        '
        'rbCikan
        '
        Me.rbCikan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbCikan.AutoSize = True
        Me.rbCikan.Enabled = False
        Me.rbCikan.ForeColor = System.Drawing.Color.Black
        Me.rbCikan.Location = New System.Drawing.Point(751, 74)
        Me.rbCikan.Name = "rbCikan"
        Me.rbCikan.Size = New System.Drawing.Size(70, 17)
        Me.rbCikan.TabIndex = 16
        Me.rbCikan.Text = "&Ödemeler"
        Me.rbCikan.UseVisualStyleBackColor = True
        '
        'rbGiren
        '
        Me.rbGiren.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbGiren.AutoSize = True
        Me.rbGiren.Enabled = False
        Me.rbGiren.ForeColor = System.Drawing.Color.Black
        Me.rbGiren.Location = New System.Drawing.Point(672, 74)
        Me.rbGiren.Name = "rbGiren"
        Me.rbGiren.Size = New System.Drawing.Size(73, 17)
        Me.rbGiren.TabIndex = 15
        Me.rbGiren.Text = "&Tahsilatlar"
        Me.rbGiren.UseVisualStyleBackColor = True
        '
        'dtTarih2
        '
        Me.dtTarih2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTarih2.Checked = False
        Me.dtTarih2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTarih2.Location = New System.Drawing.Point(764, 48)
        Me.dtTarih2.Name = "dtTarih2"
        Me.dtTarih2.ShowCheckBox = True
        Me.dtTarih2.Size = New System.Drawing.Size(115, 20)
        Me.dtTarih2.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(710, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Son Tarih:"
        '
        'dtTarih1
        '
        Me.dtTarih1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTarih1.Checked = False
        Me.dtTarih1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTarih1.Location = New System.Drawing.Point(764, 22)
        Me.dtTarih1.Name = "dtTarih1"
        Me.dtTarih1.ShowCheckBox = True
        Me.dtTarih1.Size = New System.Drawing.Size(115, 20)
        Me.dtTarih1.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(710, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "İlk Tarih:"
        '
        'tssMain
        '
        Me.tssMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton1, Me.tsbKaydet, Me.tsbKapat, Me.ToolStripSeparator1, Me.tsbYardim})
        Me.tssMain.Location = New System.Drawing.Point(0, 0)
        Me.tssMain.Name = "tssMain"
        Me.tssMain.Size = New System.Drawing.Size(913, 38)
        Me.tssMain.TabIndex = 93
        Me.tssMain.Text = "tsBar"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.add_16_hot
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(51, 35)
        Me.ToolStripButton2.Tag = "{F3}"
        Me.ToolStripButton2.Text = "&Yeni-F3"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        '
        'tsbKaydet
        '
        Me.tsbKaydet.Image = My.Resources.Resources.GunSonu_Raporu
        Me.tsbKaydet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaydet.Name = "tsbKaydet"
        Me.tsbKaydet.Size = New System.Drawing.Size(59, 35)
        Me.tsbKaydet.Tag = "{F9}"
        Me.tsbKaydet.Text = "&Rapor-F9"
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
        'ssStript
        '
        Me.ssStript.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAciklama, Me.tssMiktar, Me.tssIskonto, Me.tssStatus})
        Me.ssStript.Location = New System.Drawing.Point(0, 489)
        Me.ssStript.Name = "ssStript"
        Me.ssStript.Size = New System.Drawing.Size(913, 22)
        Me.ssStript.TabIndex = 95
        Me.ssStript.Text = "StatusStrip1"
        '
        'tssAciklama
        '
        Me.tssAciklama.AutoSize = False
        Me.tssAciklama.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssAciklama.Name = "tssAciklama"
        Me.tssAciklama.Size = New System.Drawing.Size(450, 17)
        '
        'tssMiktar
        '
        Me.tssMiktar.AutoSize = False
        Me.tssMiktar.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssMiktar.Name = "tssMiktar"
        Me.tssMiktar.Size = New System.Drawing.Size(90, 17)
        Me.tssMiktar.Text = "0,00"
        Me.tssMiktar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssIskonto
        '
        Me.tssIskonto.AutoSize = False
        Me.tssIskonto.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssIskonto.Name = "tssIskonto"
        Me.tssIskonto.Size = New System.Drawing.Size(90, 17)
        Me.tssIskonto.Text = "0,00"
        Me.tssIskonto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssStatus
        '
        Me.tssStatus.AutoSize = False
        Me.tssStatus.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssStatus.Name = "tssStatus"
        Me.tssStatus.Size = New System.Drawing.Size(268, 17)
        Me.tssStatus.Spring = True
        '
        'dsTahsilat
        '
        Me.dsTahsilat.DataSetName = "NewDataSet"
        Me.dsTahsilat.Tables.AddRange(New System.Data.DataTable() {Me.tblTahsilat, Me.tblGelir})
        '
        'tblTahsilat
        '
        Me.tblTahsilat.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10})
        Me.tblTahsilat.TableName = "tblTahsilar"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "ParaID"
        Me.DataColumn1.DataType = GetType(Long)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Tarih"
        Me.DataColumn2.DataType = GetType(Date)
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Tipi"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Islem"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Miktar"
        Me.DataColumn5.DataType = GetType(Decimal)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Iskonto"
        Me.DataColumn6.DataType = GetType(Decimal)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Aciklama"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "OdemeTipi"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "BorcTipi"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "TahakkukID"
        Me.DataColumn10.DataType = GetType(Long)
        '
        'tblGelir
        '
        Me.tblGelir.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn11, Me.DataColumn12})
        Me.tblGelir.TableName = "tblGelir"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "GelirID"
        Me.DataColumn11.DataType = GetType(Byte)
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "Gelir"
        '
        'dvTahsilat
        '
        Me.dvTahsilat.AllowDelete = False
        Me.dvTahsilat.AllowEdit = False
        Me.dvTahsilat.AllowNew = False
        Me.dvTahsilat.Table = Me.tblTahsilat
        '
        'dgTahsilat
        '
        Me.dgTahsilat.AllowUserToAddRows = False
        Me.dgTahsilat.AllowUserToDeleteRows = False
        Me.dgTahsilat.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgTahsilat.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgTahsilat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTahsilat.AutoGenerateColumns = False
        Me.dgTahsilat.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgTahsilat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTahsilat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cParaID, Me.TarihDataGridViewTextBoxColumn, Me.TipiDataGridViewTextBoxColumn, Me.IslemDataGridViewTextBoxColumn, Me.MiktarDataGridViewTextBoxColumn, Me.IskontoDataGridViewTextBoxColumn, Me.AciklamaDataGridViewTextBoxColumn, Me.OdemeTipiDataGridViewTextBoxColumn, Me.BorcTipiDataGridViewTextBoxColumn, Me.TahakkukIDDataGridViewTextBoxColumn})
        Me.dgTahsilat.DataSource = Me.dvTahsilat
        Me.dgTahsilat.Location = New System.Drawing.Point(12, 193)
        Me.dgTahsilat.Name = "dgTahsilat"
        Me.dgTahsilat.ReadOnly = True
        Me.dgTahsilat.Size = New System.Drawing.Size(889, 293)
        Me.dgTahsilat.TabIndex = 96
        '
        'cParaID
        '
        Me.cParaID.DataPropertyName = "ParaID"
        Me.cParaID.HeaderText = "ParaID"
        Me.cParaID.Name = "cParaID"
        Me.cParaID.ReadOnly = True
        Me.cParaID.Visible = False
        '
        'TarihDataGridViewTextBoxColumn
        '
        Me.TarihDataGridViewTextBoxColumn.DataPropertyName = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.HeaderText = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.Name = "TarihDataGridViewTextBoxColumn"
        Me.TarihDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TipiDataGridViewTextBoxColumn
        '
        Me.TipiDataGridViewTextBoxColumn.DataPropertyName = "Tipi"
        Me.TipiDataGridViewTextBoxColumn.HeaderText = "İşlem Tipi"
        Me.TipiDataGridViewTextBoxColumn.Name = "TipiDataGridViewTextBoxColumn"
        Me.TipiDataGridViewTextBoxColumn.ReadOnly = True
        Me.TipiDataGridViewTextBoxColumn.Width = 140
        '
        'IslemDataGridViewTextBoxColumn
        '
        Me.IslemDataGridViewTextBoxColumn.DataPropertyName = "Islem"
        Me.IslemDataGridViewTextBoxColumn.HeaderText = "Üye Adı"
        Me.IslemDataGridViewTextBoxColumn.Name = "IslemDataGridViewTextBoxColumn"
        Me.IslemDataGridViewTextBoxColumn.ReadOnly = True
        Me.IslemDataGridViewTextBoxColumn.Width = 150
        '
        'MiktarDataGridViewTextBoxColumn
        '
        Me.MiktarDataGridViewTextBoxColumn.DataPropertyName = "Miktar"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.MiktarDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.MiktarDataGridViewTextBoxColumn.HeaderText = "Miktar"
        Me.MiktarDataGridViewTextBoxColumn.Name = "MiktarDataGridViewTextBoxColumn"
        Me.MiktarDataGridViewTextBoxColumn.ReadOnly = True
        Me.MiktarDataGridViewTextBoxColumn.Width = 80
        '
        'IskontoDataGridViewTextBoxColumn
        '
        Me.IskontoDataGridViewTextBoxColumn.DataPropertyName = "Iskonto"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.IskontoDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.IskontoDataGridViewTextBoxColumn.HeaderText = "İskonto"
        Me.IskontoDataGridViewTextBoxColumn.Name = "IskontoDataGridViewTextBoxColumn"
        Me.IskontoDataGridViewTextBoxColumn.ReadOnly = True
        Me.IskontoDataGridViewTextBoxColumn.Width = 80
        '
        'AciklamaDataGridViewTextBoxColumn
        '
        Me.AciklamaDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AciklamaDataGridViewTextBoxColumn.DataPropertyName = "Aciklama"
        Me.AciklamaDataGridViewTextBoxColumn.HeaderText = "Açıklama"
        Me.AciklamaDataGridViewTextBoxColumn.Name = "AciklamaDataGridViewTextBoxColumn"
        Me.AciklamaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OdemeTipiDataGridViewTextBoxColumn
        '
        Me.OdemeTipiDataGridViewTextBoxColumn.DataPropertyName = "OdemeTipi"
        Me.OdemeTipiDataGridViewTextBoxColumn.HeaderText = "Öd.Tipi"
        Me.OdemeTipiDataGridViewTextBoxColumn.Name = "OdemeTipiDataGridViewTextBoxColumn"
        Me.OdemeTipiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'BorcTipiDataGridViewTextBoxColumn
        '
        Me.BorcTipiDataGridViewTextBoxColumn.DataPropertyName = "BorcTipi"
        Me.BorcTipiDataGridViewTextBoxColumn.HeaderText = "Gelir"
        Me.BorcTipiDataGridViewTextBoxColumn.Name = "BorcTipiDataGridViewTextBoxColumn"
        Me.BorcTipiDataGridViewTextBoxColumn.ReadOnly = True
        Me.BorcTipiDataGridViewTextBoxColumn.Width = 80
        '
        'TahakkukIDDataGridViewTextBoxColumn
        '
        Me.TahakkukIDDataGridViewTextBoxColumn.DataPropertyName = "TahakkukID"
        Me.TahakkukIDDataGridViewTextBoxColumn.HeaderText = "TahakkukID"
        Me.TahakkukIDDataGridViewTextBoxColumn.Name = "TahakkukIDDataGridViewTextBoxColumn"
        Me.TahakkukIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.TahakkukIDDataGridViewTextBoxColumn.Visible = False
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmMakbuzKes})
        Me.cmsMenu.Name = "cmsMenu"
        Me.cmsMenu.Size = New System.Drawing.Size(191, 26)
        '
        'tsmMakbuzKes
        '
        Me.tsmMakbuzKes.Image = My.Resources.Resources.CariHesapDefteri
        Me.tsmMakbuzKes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmMakbuzKes.Name = "tsmMakbuzKes"
        Me.tsmMakbuzKes.Size = New System.Drawing.Size(190, 22)
        Me.tsmMakbuzKes.Text = "Makbuzu Yeniden Kes"
        '
        'frmTahsilatOdeme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(913, 511)
        Me.Controls.Add(Me.dgTahsilat)
        Me.Controls.Add(Me.ssStript)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.tssMain)
        Me.KeyPreview = True
        Me.Name = "frmTahsilatOdeme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ödeme ve Tahsilatlar Raporu"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.tssMain.ResumeLayout(False)
        Me.tssMain.PerformLayout()
        Me.ssStript.ResumeLayout(False)
        Me.ssStript.PerformLayout()
        CType(Me.dsTahsilat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblTahsilat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblGelir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvTahsilat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTahsilat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents rbHepsi As System.Windows.Forms.RadioButton
    Friend WithEvents rbCikan As System.Windows.Forms.RadioButton
    Friend WithEvents rbGiren As System.Windows.Forms.RadioButton
    Friend WithEvents dtTarih2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtTarih1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tssMain As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbYardim As System.Windows.Forms.ToolStripButton
    Friend WithEvents ssStript As System.Windows.Forms.StatusStrip
    Friend WithEvents dsTahsilat As System.Data.DataSet
    Friend WithEvents tblTahsilat As System.Data.DataTable
    Friend WithEvents dvTahsilat As System.Data.DataView
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents dgTahsilat As System.Windows.Forms.DataGridView
    Friend WithEvents chkOdemeTipi As System.Windows.Forms.CheckedListBox
    Friend WithEvents tblGelir As System.Data.DataTable
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents chkGelir As System.Windows.Forms.CheckedListBox
    Friend WithEvents tssAciklama As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssMiktar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssIskonto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cParaID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TarihDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IslemDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiktarDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IskontoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AciklamaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OdemeTipiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BorcTipiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TahakkukIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmMakbuzKes As System.Windows.Forms.ToolStripMenuItem
End Class
