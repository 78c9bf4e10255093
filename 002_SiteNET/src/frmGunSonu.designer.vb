<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGunSonu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGunSonu))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbYardim = New System.Windows.Forms.ToolStripButton
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.llIslemler = New System.Windows.Forms.LinkLabel
        Me.llIslemTipi = New System.Windows.Forms.LinkLabel
        Me.cbIslemler = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.rbHepsi = New System.Windows.Forms.RadioButton
        Me.rbCikan = New System.Windows.Forms.RadioButton
        Me.rbGiren = New System.Windows.Forms.RadioButton
        Me.dtTarih2 = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtTarih1 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbIslemTipi = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tcKasa = New System.Windows.Forms.TabControl
        Me.tpKasaDetayli = New System.Windows.Forms.TabPage
        Me.dgDetayli = New System.Windows.Forms.DataGridView
        Me.TarihDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CariTipiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IslemDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdiSoyadiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AciklamaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GelirDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GiderDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTableID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIslemID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dvDetayli = New System.Data.DataView
        Me.tblDetayli = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.tpGunSonu = New System.Windows.Forms.TabPage
        Me.tpKasaIslemleri = New System.Windows.Forms.TabPage
        Me.dgKasa = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTableID2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIslemID2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dvKasa = New System.Data.DataView
        Me.tblKasa = New System.Data.DataTable
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.dsSite = New System.Data.DataSet
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblToplamBanka = New System.Windows.Forms.Label
        Me.lblGunlukBanka = New System.Windows.Forms.Label
        Me.lblDevredenBanka = New System.Windows.Forms.Label
        Me.lblGunluk = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblToplamKasa = New System.Windows.Forms.Label
        Me.lblDevredenKasa = New System.Windows.Forms.Label
        Me.lblGunlukKasa = New System.Windows.Forms.Label
        Me.lblGider = New System.Windows.Forms.Label
        Me.lblGelir = New System.Windows.Forms.Label
        Me.lblAciklama = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblVadedekiGider = New System.Windows.Forms.Label
        Me.lblVadedekiGelir = New System.Windows.Forms.Label
        Me.tsBar.SuspendLayout()
        Me.gbCriteria.SuspendLayout()
        Me.tcKasa.SuspendLayout()
        Me.tpKasaDetayli.SuspendLayout()
        CType(Me.dgDetayli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvDetayli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblDetayli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpKasaIslemleri.SuspendLayout()
        CType(Me.dgKasa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvKasa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblKasa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsBar
        '
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton1, Me.tsbKaydet, Me.tsbKapat, Me.ToolStripSeparator1, Me.tsbYardim})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(925, 38)
        Me.tsBar.TabIndex = 91
        Me.tsBar.Text = "tsBar"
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
        'gbCriteria
        '
        Me.gbCriteria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCriteria.Controls.Add(Me.llIslemler)
        Me.gbCriteria.Controls.Add(Me.llIslemTipi)
        Me.gbCriteria.Controls.Add(Me.cbIslemler)
        Me.gbCriteria.Controls.Add(Me.Label4)
        Me.gbCriteria.Controls.Add(Me.rbHepsi)
        Me.gbCriteria.Controls.Add(Me.rbCikan)
        Me.gbCriteria.Controls.Add(Me.rbGiren)
        Me.gbCriteria.Controls.Add(Me.dtTarih2)
        Me.gbCriteria.Controls.Add(Me.Label3)
        Me.gbCriteria.Controls.Add(Me.dtTarih1)
        Me.gbCriteria.Controls.Add(Me.Label2)
        Me.gbCriteria.Controls.Add(Me.cbIslemTipi)
        Me.gbCriteria.Controls.Add(Me.Label1)
        Me.gbCriteria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbCriteria.Location = New System.Drawing.Point(12, 41)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(901, 112)
        Me.gbCriteria.TabIndex = 92
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "Rapor Süzme Kriterleri"
        '
        'llIslemler
        '
        Me.llIslemler.ActiveLinkColor = System.Drawing.Color.Blue
        Me.llIslemler.AutoSize = True
        Me.llIslemler.ForeColor = System.Drawing.Color.Blue
        Me.llIslemler.Location = New System.Drawing.Point(286, 53)
        Me.llIslemler.Name = "llIslemler"
        Me.llIslemler.Size = New System.Drawing.Size(43, 13)
        Me.llIslemler.TabIndex = 21
        Me.llIslemler.TabStop = True
        Me.llIslemler.Text = "Temizle"
        Me.llIslemler.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llIslemTipi
        '
        Me.llIslemTipi.ActiveLinkColor = System.Drawing.Color.Blue
        Me.llIslemTipi.AutoSize = True
        Me.llIslemTipi.ForeColor = System.Drawing.Color.Blue
        Me.llIslemTipi.Location = New System.Drawing.Point(286, 30)
        Me.llIslemTipi.Name = "llIslemTipi"
        Me.llIslemTipi.Size = New System.Drawing.Size(43, 13)
        Me.llIslemTipi.TabIndex = 20
        Me.llIslemTipi.TabStop = True
        Me.llIslemTipi.Text = "Temizle"
        Me.llIslemTipi.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'cbIslemler
        '
        Me.cbIslemler.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIslemler.FormattingEnabled = True
        Me.cbIslemler.Items.AddRange(New Object() {"Site Gelirleri", "Kasa Giderleri"})
        Me.cbIslemler.Location = New System.Drawing.Point(63, 50)
        Me.cbIslemler.Name = "cbIslemler"
        Me.cbIslemler.Size = New System.Drawing.Size(216, 21)
        Me.cbIslemler.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "İşlemler:"
        '
        'rbHepsi
        '
        Me.rbHepsi.AutoSize = True
        Me.rbHepsi.Checked = True
        Me.rbHepsi.ForeColor = System.Drawing.Color.Black
        Me.rbHepsi.Location = New System.Drawing.Point(218, 77)
        Me.rbHepsi.Name = "rbHepsi"
        Me.rbHepsi.Size = New System.Drawing.Size(52, 17)
        Me.rbHepsi.TabIndex = 17
        Me.rbHepsi.TabStop = True
        Me.rbHepsi.Text = "&Hepsi"
        Me.rbHepsi.UseVisualStyleBackColor = True
        '
        'rbCikan
        '
        Me.rbCikan.AutoSize = True
        Me.rbCikan.ForeColor = System.Drawing.Color.Black
        Me.rbCikan.Location = New System.Drawing.Point(139, 77)
        Me.rbCikan.Name = "rbCikan"
        Me.rbCikan.Size = New System.Drawing.Size(63, 17)
        Me.rbCikan.TabIndex = 16
        Me.rbCikan.Text = "&Çıkanlar"
        Me.rbCikan.UseVisualStyleBackColor = True
        '
        'rbGiren
        '
        Me.rbGiren.AutoSize = True
        Me.rbGiren.ForeColor = System.Drawing.Color.Black
        Me.rbGiren.Location = New System.Drawing.Point(63, 77)
        Me.rbGiren.Name = "rbGiren"
        Me.rbGiren.Size = New System.Drawing.Size(61, 17)
        Me.rbGiren.TabIndex = 15
        Me.rbGiren.Text = "&Girenler"
        Me.rbGiren.UseVisualStyleBackColor = True
        '
        'dtTarih2
        '
        Me.dtTarih2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTarih2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTarih2.Location = New System.Drawing.Point(800, 48)
        Me.dtTarih2.Name = "dtTarih2"
        Me.dtTarih2.Size = New System.Drawing.Size(91, 20)
        Me.dtTarih2.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(744, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Son Tarih:"
        '
        'dtTarih1
        '
        Me.dtTarih1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTarih1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTarih1.Location = New System.Drawing.Point(800, 22)
        Me.dtTarih1.Name = "dtTarih1"
        Me.dtTarih1.Size = New System.Drawing.Size(91, 20)
        Me.dtTarih1.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(744, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "İlk Tarih:"
        '
        'cbIslemTipi
        '
        Me.cbIslemTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIslemTipi.FormattingEnabled = True
        Me.cbIslemTipi.Location = New System.Drawing.Point(63, 23)
        Me.cbIslemTipi.Name = "cbIslemTipi"
        Me.cbIslemTipi.Size = New System.Drawing.Size(216, 21)
        Me.cbIslemTipi.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "İşlem Tipi:"
        '
        'tcKasa
        '
        Me.tcKasa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcKasa.Controls.Add(Me.tpKasaDetayli)
        Me.tcKasa.Controls.Add(Me.tpGunSonu)
        Me.tcKasa.Controls.Add(Me.tpKasaIslemleri)
        Me.tcKasa.Location = New System.Drawing.Point(12, 159)
        Me.tcKasa.Name = "tcKasa"
        Me.tcKasa.SelectedIndex = 0
        Me.tcKasa.Size = New System.Drawing.Size(901, 182)
        Me.tcKasa.TabIndex = 93
        '
        'tpKasaDetayli
        '
        Me.tpKasaDetayli.Controls.Add(Me.dgDetayli)
        Me.tpKasaDetayli.Location = New System.Drawing.Point(4, 22)
        Me.tpKasaDetayli.Name = "tpKasaDetayli"
        Me.tpKasaDetayli.Padding = New System.Windows.Forms.Padding(3)
        Me.tpKasaDetayli.Size = New System.Drawing.Size(893, 156)
        Me.tpKasaDetayli.TabIndex = 0
        Me.tpKasaDetayli.Text = "Gün Sonu Raporu -Detaylı"
        Me.tpKasaDetayli.UseVisualStyleBackColor = True
        '
        'dgDetayli
        '
        Me.dgDetayli.AllowUserToAddRows = False
        Me.dgDetayli.AllowUserToDeleteRows = False
        Me.dgDetayli.AllowUserToOrderColumns = True
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgDetayli.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgDetayli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDetayli.AutoGenerateColumns = False
        Me.dgDetayli.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDetayli.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgDetayli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetayli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TarihDataGridViewTextBoxColumn, Me.CariTipiDataGridViewTextBoxColumn, Me.IslemDataGridViewTextBoxColumn, Me.AdiSoyadiDataGridViewTextBoxColumn, Me.AciklamaDataGridViewTextBoxColumn, Me.GelirDataGridViewTextBoxColumn, Me.GiderDataGridViewTextBoxColumn, Me.cTableID, Me.cIslemID})
        Me.dgDetayli.DataSource = Me.dvDetayli
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDetayli.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgDetayli.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgDetayli.Location = New System.Drawing.Point(6, 6)
        Me.dgDetayli.Name = "dgDetayli"
        Me.dgDetayli.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDetayli.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgDetayli.Size = New System.Drawing.Size(881, 144)
        Me.dgDetayli.TabIndex = 0
        '
        'TarihDataGridViewTextBoxColumn
        '
        Me.TarihDataGridViewTextBoxColumn.DataPropertyName = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.HeaderText = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.Name = "TarihDataGridViewTextBoxColumn"
        Me.TarihDataGridViewTextBoxColumn.ReadOnly = True
        Me.TarihDataGridViewTextBoxColumn.Width = 70
        '
        'CariTipiDataGridViewTextBoxColumn
        '
        Me.CariTipiDataGridViewTextBoxColumn.DataPropertyName = "CariTipi"
        Me.CariTipiDataGridViewTextBoxColumn.HeaderText = "Cari Tipi"
        Me.CariTipiDataGridViewTextBoxColumn.Name = "CariTipiDataGridViewTextBoxColumn"
        Me.CariTipiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'IslemDataGridViewTextBoxColumn
        '
        Me.IslemDataGridViewTextBoxColumn.DataPropertyName = "Islem"
        Me.IslemDataGridViewTextBoxColumn.HeaderText = "İşlem"
        Me.IslemDataGridViewTextBoxColumn.Name = "IslemDataGridViewTextBoxColumn"
        Me.IslemDataGridViewTextBoxColumn.ReadOnly = True
        Me.IslemDataGridViewTextBoxColumn.Width = 140
        '
        'AdiSoyadiDataGridViewTextBoxColumn
        '
        Me.AdiSoyadiDataGridViewTextBoxColumn.DataPropertyName = "AdiSoyadi"
        Me.AdiSoyadiDataGridViewTextBoxColumn.HeaderText = "Cari Adı"
        Me.AdiSoyadiDataGridViewTextBoxColumn.Name = "AdiSoyadiDataGridViewTextBoxColumn"
        Me.AdiSoyadiDataGridViewTextBoxColumn.ReadOnly = True
        Me.AdiSoyadiDataGridViewTextBoxColumn.Width = 140
        '
        'AciklamaDataGridViewTextBoxColumn
        '
        Me.AciklamaDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AciklamaDataGridViewTextBoxColumn.DataPropertyName = "Aciklama"
        Me.AciklamaDataGridViewTextBoxColumn.HeaderText = "Açıklama"
        Me.AciklamaDataGridViewTextBoxColumn.Name = "AciklamaDataGridViewTextBoxColumn"
        Me.AciklamaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'GelirDataGridViewTextBoxColumn
        '
        Me.GelirDataGridViewTextBoxColumn.DataPropertyName = "Gelir"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        Me.GelirDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle26
        Me.GelirDataGridViewTextBoxColumn.HeaderText = "Gelir"
        Me.GelirDataGridViewTextBoxColumn.Name = "GelirDataGridViewTextBoxColumn"
        Me.GelirDataGridViewTextBoxColumn.ReadOnly = True
        Me.GelirDataGridViewTextBoxColumn.Width = 65
        '
        'GiderDataGridViewTextBoxColumn
        '
        Me.GiderDataGridViewTextBoxColumn.DataPropertyName = "Gider"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.GiderDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.GiderDataGridViewTextBoxColumn.HeaderText = "Gider"
        Me.GiderDataGridViewTextBoxColumn.Name = "GiderDataGridViewTextBoxColumn"
        Me.GiderDataGridViewTextBoxColumn.ReadOnly = True
        Me.GiderDataGridViewTextBoxColumn.Width = 65
        '
        'cTableID
        '
        Me.cTableID.DataPropertyName = "TableID"
        Me.cTableID.HeaderText = "TipID"
        Me.cTableID.Name = "cTableID"
        Me.cTableID.ReadOnly = True
        Me.cTableID.Visible = False
        '
        'cIslemID
        '
        Me.cIslemID.DataPropertyName = "IslemID"
        Me.cIslemID.HeaderText = "IslemID"
        Me.cIslemID.Name = "cIslemID"
        Me.cIslemID.ReadOnly = True
        Me.cIslemID.Visible = False
        '
        'dvDetayli
        '
        Me.dvDetayli.AllowDelete = False
        Me.dvDetayli.AllowEdit = False
        Me.dvDetayli.AllowNew = False
        Me.dvDetayli.Table = Me.tblDetayli
        '
        'tblDetayli
        '
        Me.tblDetayli.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn19})
        Me.tblDetayli.TableName = "tblDetayli"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Tarih"
        Me.DataColumn1.DataType = GetType(Date)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "AdiSoyadi"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Islem"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Aciklama"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Gelir"
        Me.DataColumn5.DataType = GetType(Decimal)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Gider"
        Me.DataColumn6.DataType = GetType(Decimal)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "TipID"
        Me.DataColumn7.DataType = GetType(Byte)
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "IslemID"
        Me.DataColumn8.ColumnName = "IslemID"
        Me.DataColumn8.DataType = GetType(Long)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "CariTipi"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "TableID"
        Me.DataColumn19.DataType = GetType(Byte)
        '
        'tpGunSonu
        '
        Me.tpGunSonu.Location = New System.Drawing.Point(4, 22)
        Me.tpGunSonu.Name = "tpGunSonu"
        Me.tpGunSonu.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGunSonu.Size = New System.Drawing.Size(893, 156)
        Me.tpGunSonu.TabIndex = 2
        Me.tpGunSonu.Text = "Gün Sonu Raporu-Kalemli"
        Me.tpGunSonu.UseVisualStyleBackColor = True
        '
        'tpKasaIslemleri
        '
        Me.tpKasaIslemleri.Controls.Add(Me.dgKasa)
        Me.tpKasaIslemleri.Location = New System.Drawing.Point(4, 22)
        Me.tpKasaIslemleri.Name = "tpKasaIslemleri"
        Me.tpKasaIslemleri.Padding = New System.Windows.Forms.Padding(3)
        Me.tpKasaIslemleri.Size = New System.Drawing.Size(893, 156)
        Me.tpKasaIslemleri.TabIndex = 1
        Me.tpKasaIslemleri.Text = "Kasa İşlemleri Raporu"
        Me.tpKasaIslemleri.UseVisualStyleBackColor = True
        '
        'dgKasa
        '
        Me.dgKasa.AllowUserToAddRows = False
        Me.dgKasa.AllowUserToDeleteRows = False
        Me.dgKasa.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgKasa.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgKasa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgKasa.AutoGenerateColumns = False
        Me.dgKasa.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgKasa.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgKasa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgKasa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.cTableID2, Me.cIslemID2})
        Me.dgKasa.DataSource = Me.dvKasa
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgKasa.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgKasa.GridColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgKasa.Location = New System.Drawing.Point(6, 6)
        Me.dgKasa.Name = "dgKasa"
        Me.dgKasa.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgKasa.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgKasa.Size = New System.Drawing.Size(881, 144)
        Me.dgKasa.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Tarih"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Tarih"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CariTipi"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cari Tipi"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Islem"
        Me.DataGridViewTextBoxColumn3.HeaderText = "İşlem"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 140
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "AdiSoyadi"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cari Adı"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 140
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Aciklama"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Açıklama"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Gelir"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "Gelir"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 65
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Gider"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn7.HeaderText = "Gider"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 65
        '
        'cTableID2
        '
        Me.cTableID2.DataPropertyName = "TableID"
        Me.cTableID2.HeaderText = "TipiID"
        Me.cTableID2.Name = "cTableID2"
        Me.cTableID2.ReadOnly = True
        Me.cTableID2.Visible = False
        '
        'cIslemID2
        '
        Me.cIslemID2.DataPropertyName = "IslemID"
        Me.cIslemID2.HeaderText = "IslemID"
        Me.cIslemID2.Name = "cIslemID2"
        Me.cIslemID2.ReadOnly = True
        Me.cIslemID2.Visible = False
        '
        'dvKasa
        '
        Me.dvKasa.AllowDelete = False
        Me.dvKasa.AllowEdit = False
        Me.dvKasa.AllowNew = False
        Me.dvKasa.Table = Me.tblKasa
        '
        'tblKasa
        '
        Me.tblKasa.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn20})
        Me.tblKasa.TableName = "tblKasa"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Tarih"
        Me.DataColumn10.DataType = GetType(Date)
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "CariTipi"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "Islem"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "AdiSoyadi"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Aciklama"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Gelir"
        Me.DataColumn15.DataType = GetType(Decimal)
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "Gider"
        Me.DataColumn16.DataType = GetType(Decimal)
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "TipiID"
        Me.DataColumn17.DataType = GetType(Integer)
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "IslemID"
        Me.DataColumn18.DataType = GetType(Integer)
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "TableID"
        Me.DataColumn20.DataType = GetType(Byte)
        '
        'dsSite
        '
        Me.dsSite.DataSetName = "NewDataSet"
        Me.dsSite.Tables.AddRange(New System.Data.DataTable() {Me.tblDetayli, Me.tblKasa})
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(826, 396)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 107
        Me.Label11.Text = "Banka"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(746, 396)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Kasa"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblToplamBanka
        '
        Me.lblToplamBanka.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblToplamBanka.BackColor = System.Drawing.Color.White
        Me.lblToplamBanka.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblToplamBanka.Location = New System.Drawing.Point(829, 464)
        Me.lblToplamBanka.Name = "lblToplamBanka"
        Me.lblToplamBanka.Size = New System.Drawing.Size(74, 20)
        Me.lblToplamBanka.TabIndex = 105
        Me.lblToplamBanka.Text = "0,00"
        Me.lblToplamBanka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGunlukBanka
        '
        Me.lblGunlukBanka.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGunlukBanka.BackColor = System.Drawing.Color.White
        Me.lblGunlukBanka.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGunlukBanka.Location = New System.Drawing.Point(829, 439)
        Me.lblGunlukBanka.Name = "lblGunlukBanka"
        Me.lblGunlukBanka.Size = New System.Drawing.Size(74, 20)
        Me.lblGunlukBanka.TabIndex = 104
        Me.lblGunlukBanka.Text = "0,00"
        Me.lblGunlukBanka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDevredenBanka
        '
        Me.lblDevredenBanka.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevredenBanka.BackColor = System.Drawing.Color.White
        Me.lblDevredenBanka.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDevredenBanka.Location = New System.Drawing.Point(829, 414)
        Me.lblDevredenBanka.Name = "lblDevredenBanka"
        Me.lblDevredenBanka.Size = New System.Drawing.Size(74, 20)
        Me.lblDevredenBanka.TabIndex = 103
        Me.lblDevredenBanka.Text = "0,00"
        Me.lblDevredenBanka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGunluk
        '
        Me.lblGunluk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGunluk.AutoSize = True
        Me.lblGunluk.Location = New System.Drawing.Point(677, 348)
        Me.lblGunluk.Name = "lblGunluk"
        Me.lblGunluk.Size = New System.Drawing.Size(58, 13)
        Me.lblGunluk.TabIndex = 102
        Me.lblGunluk.Text = "Gün Sonu:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(677, 468)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "Toplam:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(677, 418)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "Devreden"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(677, 443)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "Günlük:"
        '
        'lblToplamKasa
        '
        Me.lblToplamKasa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblToplamKasa.BackColor = System.Drawing.Color.White
        Me.lblToplamKasa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblToplamKasa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblToplamKasa.ForeColor = System.Drawing.Color.Maroon
        Me.lblToplamKasa.Location = New System.Drawing.Point(749, 464)
        Me.lblToplamKasa.Name = "lblToplamKasa"
        Me.lblToplamKasa.Size = New System.Drawing.Size(74, 20)
        Me.lblToplamKasa.TabIndex = 98
        Me.lblToplamKasa.Text = "0,00"
        Me.lblToplamKasa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDevredenKasa
        '
        Me.lblDevredenKasa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevredenKasa.BackColor = System.Drawing.Color.White
        Me.lblDevredenKasa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDevredenKasa.Location = New System.Drawing.Point(749, 414)
        Me.lblDevredenKasa.Name = "lblDevredenKasa"
        Me.lblDevredenKasa.Size = New System.Drawing.Size(74, 20)
        Me.lblDevredenKasa.TabIndex = 97
        Me.lblDevredenKasa.Text = "0,00"
        Me.lblDevredenKasa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGunlukKasa
        '
        Me.lblGunlukKasa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGunlukKasa.BackColor = System.Drawing.Color.White
        Me.lblGunlukKasa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGunlukKasa.Location = New System.Drawing.Point(749, 439)
        Me.lblGunlukKasa.Name = "lblGunlukKasa"
        Me.lblGunlukKasa.Size = New System.Drawing.Size(74, 20)
        Me.lblGunlukKasa.TabIndex = 96
        Me.lblGunlukKasa.Text = "0,00"
        Me.lblGunlukKasa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGider
        '
        Me.lblGider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGider.BackColor = System.Drawing.Color.White
        Me.lblGider.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGider.Location = New System.Drawing.Point(829, 344)
        Me.lblGider.Name = "lblGider"
        Me.lblGider.Size = New System.Drawing.Size(74, 20)
        Me.lblGider.TabIndex = 95
        Me.lblGider.Text = "0,00"
        Me.lblGider.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGelir
        '
        Me.lblGelir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGelir.BackColor = System.Drawing.Color.White
        Me.lblGelir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGelir.Location = New System.Drawing.Point(749, 344)
        Me.lblGelir.Name = "lblGelir"
        Me.lblGelir.Size = New System.Drawing.Size(74, 20)
        Me.lblGelir.TabIndex = 94
        Me.lblGelir.Text = "0,00"
        Me.lblGelir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAciklama
        '
        Me.lblAciklama.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAciklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAciklama.ForeColor = System.Drawing.Color.DarkRed
        Me.lblAciklama.Location = New System.Drawing.Point(328, 348)
        Me.lblAciklama.Name = "lblAciklama"
        Me.lblAciklama.Size = New System.Drawing.Size(253, 13)
        Me.lblAciklama.TabIndex = 110
        Me.lblAciklama.Text = "Tarihler arası gelir gider farkı 0,00 YTL'dir"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(677, 372)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 113
        Me.Label5.Text = "Vadedekiler:"
        '
        'lblVadedekiGider
        '
        Me.lblVadedekiGider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVadedekiGider.BackColor = System.Drawing.Color.White
        Me.lblVadedekiGider.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVadedekiGider.Location = New System.Drawing.Point(829, 368)
        Me.lblVadedekiGider.Name = "lblVadedekiGider"
        Me.lblVadedekiGider.Size = New System.Drawing.Size(74, 20)
        Me.lblVadedekiGider.TabIndex = 112
        Me.lblVadedekiGider.Text = "0,00"
        Me.lblVadedekiGider.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVadedekiGelir
        '
        Me.lblVadedekiGelir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVadedekiGelir.BackColor = System.Drawing.Color.White
        Me.lblVadedekiGelir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVadedekiGelir.Location = New System.Drawing.Point(749, 368)
        Me.lblVadedekiGelir.Name = "lblVadedekiGelir"
        Me.lblVadedekiGelir.Size = New System.Drawing.Size(74, 20)
        Me.lblVadedekiGelir.TabIndex = 111
        Me.lblVadedekiGelir.Text = "0,00"
        Me.lblVadedekiGelir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmGunSonu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 493)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblVadedekiGider)
        Me.Controls.Add(Me.lblVadedekiGelir)
        Me.Controls.Add(Me.lblAciklama)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblToplamBanka)
        Me.Controls.Add(Me.lblGunlukBanka)
        Me.Controls.Add(Me.lblDevredenBanka)
        Me.Controls.Add(Me.lblGunluk)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblToplamKasa)
        Me.Controls.Add(Me.lblDevredenKasa)
        Me.Controls.Add(Me.lblGunlukKasa)
        Me.Controls.Add(Me.lblGider)
        Me.Controls.Add(Me.lblGelir)
        Me.Controls.Add(Me.tcKasa)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.tsBar)
        Me.KeyPreview = True
        Me.Name = "frmGunSonu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gün Sonu Raporu"
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.tcKasa.ResumeLayout(False)
        Me.tpKasaDetayli.ResumeLayout(False)
        CType(Me.dgDetayli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvDetayli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblDetayli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpKasaIslemleri.ResumeLayout(False)
        CType(Me.dgKasa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvKasa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblKasa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbYardim As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents tcKasa As System.Windows.Forms.TabControl
    Friend WithEvents tpKasaDetayli As System.Windows.Forms.TabPage
    Friend WithEvents tpKasaIslemleri As System.Windows.Forms.TabPage
    Friend WithEvents tpGunSonu As System.Windows.Forms.TabPage
    Friend WithEvents rbHepsi As System.Windows.Forms.RadioButton
    Friend WithEvents rbCikan As System.Windows.Forms.RadioButton
    Friend WithEvents rbGiren As System.Windows.Forms.RadioButton
    Friend WithEvents dtTarih2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtTarih1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbIslemTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dsSite As System.Data.DataSet
    Friend WithEvents tblDetayli As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblToplamBanka As System.Windows.Forms.Label
    Friend WithEvents lblGunlukBanka As System.Windows.Forms.Label
    Friend WithEvents lblDevredenBanka As System.Windows.Forms.Label
    Friend WithEvents lblGunluk As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblToplamKasa As System.Windows.Forms.Label
    Friend WithEvents lblDevredenKasa As System.Windows.Forms.Label
    Friend WithEvents lblGunlukKasa As System.Windows.Forms.Label
    Friend WithEvents lblGider As System.Windows.Forms.Label
    Friend WithEvents lblGelir As System.Windows.Forms.Label
    Friend WithEvents tblKasa As System.Data.DataTable
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Private WithEvents dgKasa As System.Windows.Forms.DataGridView
    Private WithEvents dvKasa As System.Data.DataView
    Private WithEvents tsBar As System.Windows.Forms.ToolStrip
    Private WithEvents dgDetayli As System.Windows.Forms.DataGridView
    Private WithEvents dvDetayli As System.Data.DataView
    Private WithEvents lblAciklama As System.Windows.Forms.Label
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblVadedekiGider As System.Windows.Forms.Label
    Friend WithEvents lblVadedekiGelir As System.Windows.Forms.Label
    Friend WithEvents llIslemTipi As System.Windows.Forms.LinkLabel
    Friend WithEvents llIslemler As System.Windows.Forms.LinkLabel
    Friend WithEvents TarihDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CariTipiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IslemDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdiSoyadiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AciklamaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GelirDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GiderDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTableID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIslemID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTableID2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIslemID2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cbIslemler As System.Windows.Forms.ComboBox
End Class
