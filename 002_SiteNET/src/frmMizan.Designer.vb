<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMizan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMizan))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.Gelir7 = New System.Windows.Forms.CheckBox
        Me.Gelir6 = New System.Windows.Forms.CheckBox
        Me.Gelir5 = New System.Windows.Forms.CheckBox
        Me.Gelir4 = New System.Windows.Forms.CheckBox
        Me.Gelir3 = New System.Windows.Forms.CheckBox
        Me.Gelir2 = New System.Windows.Forms.CheckBox
        Me.Gelir1 = New System.Windows.Forms.CheckBox
        Me.Gelir0 = New System.Windows.Forms.CheckBox
        Me.llTemizle = New System.Windows.Forms.LinkLabel
        Me.cbBlok = New System.Windows.Forms.ComboBox
        Me.dsMizan = New System.Data.DataSet
        Me.tblMizan = New System.Data.DataTable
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
        Me.tssMain = New System.Windows.Forms.ToolStrip
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbYardim = New System.Windows.Forms.ToolStripButton
        Me.dgMizan = New System.Windows.Forms.DataGridView
        Me.BlokAdiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KapiNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DaireSahibiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MiktarDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaizDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToplamDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OdenenDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KalanDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dvMizan = New System.Data.DataView
        Me.ssStript = New System.Windows.Forms.StatusStrip
        Me.tssStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssFaiz = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssOdenen = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssKalan = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssToplam = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssBorc = New System.Windows.Forms.ToolStripStatusLabel
        Me.rbBorclular = New System.Windows.Forms.RadioButton
        Me.rbTumu = New System.Windows.Forms.RadioButton
        Me.gbCriteria.SuspendLayout()
        CType(Me.dsMizan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblMizan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tssMain.SuspendLayout()
        CType(Me.dgMizan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvMizan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ssStript.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCriteria.Controls.Add(Me.rbTumu)
        Me.gbCriteria.Controls.Add(Me.rbBorclular)
        Me.gbCriteria.Controls.Add(Me.Gelir7)
        Me.gbCriteria.Controls.Add(Me.Gelir6)
        Me.gbCriteria.Controls.Add(Me.Gelir5)
        Me.gbCriteria.Controls.Add(Me.Gelir4)
        Me.gbCriteria.Controls.Add(Me.Gelir3)
        Me.gbCriteria.Controls.Add(Me.Gelir2)
        Me.gbCriteria.Controls.Add(Me.Gelir1)
        Me.gbCriteria.Controls.Add(Me.Gelir0)
        Me.gbCriteria.Controls.Add(Me.llTemizle)
        Me.gbCriteria.Controls.Add(Me.cbBlok)
        Me.gbCriteria.Controls.Add(Me.Label1)
        Me.gbCriteria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbCriteria.Location = New System.Drawing.Point(12, 41)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(785, 121)
        Me.gbCriteria.TabIndex = 96
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "Rapor Süzme Kriterleri"
        '
        'Gelir7
        '
        Me.Gelir7.AutoSize = True
        Me.Gelir7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gelir7.Location = New System.Drawing.Point(500, 94)
        Me.Gelir7.Name = "Gelir7"
        Me.Gelir7.Size = New System.Drawing.Size(86, 17)
        Me.Gelir7.TabIndex = 34
        Me.Gelir7.Text = "Diğer Gelirler"
        Me.Gelir7.UseVisualStyleBackColor = True
        Me.Gelir7.Visible = False
        '
        'Gelir6
        '
        Me.Gelir6.AutoSize = True
        Me.Gelir6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gelir6.Location = New System.Drawing.Point(500, 71)
        Me.Gelir6.Name = "Gelir6"
        Me.Gelir6.Size = New System.Drawing.Size(106, 17)
        Me.Gelir6.TabIndex = 33
        Me.Gelir6.Text = "Önceki Bakiyeler"
        Me.Gelir6.UseVisualStyleBackColor = True
        Me.Gelir6.Visible = False
        '
        'Gelir5
        '
        Me.Gelir5.AutoSize = True
        Me.Gelir5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gelir5.Location = New System.Drawing.Point(500, 48)
        Me.Gelir5.Name = "Gelir5"
        Me.Gelir5.Size = New System.Drawing.Size(86, 17)
        Me.Gelir5.TabIndex = 32
        Me.Gelir5.Text = "Tahakkuklar"
        Me.Gelir5.UseVisualStyleBackColor = True
        Me.Gelir5.Visible = False
        '
        'Gelir4
        '
        Me.Gelir4.AutoSize = True
        Me.Gelir4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gelir4.Location = New System.Drawing.Point(500, 25)
        Me.Gelir4.Name = "Gelir4"
        Me.Gelir4.Size = New System.Drawing.Size(61, 17)
        Me.Gelir4.TabIndex = 31
        Me.Gelir4.Text = "Aidatlar"
        Me.Gelir4.UseVisualStyleBackColor = True
        Me.Gelir4.Visible = False
        '
        'Gelir3
        '
        Me.Gelir3.AutoSize = True
        Me.Gelir3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gelir3.Location = New System.Drawing.Point(364, 94)
        Me.Gelir3.Name = "Gelir3"
        Me.Gelir3.Size = New System.Drawing.Size(86, 17)
        Me.Gelir3.TabIndex = 30
        Me.Gelir3.Text = "Diğer Gelirler"
        Me.Gelir3.UseVisualStyleBackColor = True
        Me.Gelir3.Visible = False
        '
        'Gelir2
        '
        Me.Gelir2.AutoSize = True
        Me.Gelir2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gelir2.Location = New System.Drawing.Point(364, 71)
        Me.Gelir2.Name = "Gelir2"
        Me.Gelir2.Size = New System.Drawing.Size(106, 17)
        Me.Gelir2.TabIndex = 29
        Me.Gelir2.Text = "Önceki Bakiyeler"
        Me.Gelir2.UseVisualStyleBackColor = True
        Me.Gelir2.Visible = False
        '
        'Gelir1
        '
        Me.Gelir1.AutoSize = True
        Me.Gelir1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gelir1.Location = New System.Drawing.Point(364, 48)
        Me.Gelir1.Name = "Gelir1"
        Me.Gelir1.Size = New System.Drawing.Size(86, 17)
        Me.Gelir1.TabIndex = 28
        Me.Gelir1.Text = "Tahakkuklar"
        Me.Gelir1.UseVisualStyleBackColor = True
        Me.Gelir1.Visible = False
        '
        'Gelir0
        '
        Me.Gelir0.AutoSize = True
        Me.Gelir0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gelir0.Location = New System.Drawing.Point(364, 25)
        Me.Gelir0.Name = "Gelir0"
        Me.Gelir0.Size = New System.Drawing.Size(61, 17)
        Me.Gelir0.TabIndex = 27
        Me.Gelir0.Text = "Aidatlar"
        Me.Gelir0.UseVisualStyleBackColor = True
        Me.Gelir0.Visible = False
        '
        'llTemizle
        '
        Me.llTemizle.AutoSize = True
        Me.llTemizle.Location = New System.Drawing.Point(276, 26)
        Me.llTemizle.Name = "llTemizle"
        Me.llTemizle.Size = New System.Drawing.Size(43, 13)
        Me.llTemizle.TabIndex = 26
        Me.llTemizle.TabStop = True
        Me.llTemizle.Text = "Temizle"
        '
        'cbBlok
        '
        Me.cbBlok.DataSource = Me.dsMizan
        Me.cbBlok.FormattingEnabled = True
        Me.cbBlok.Location = New System.Drawing.Point(70, 23)
        Me.cbBlok.Name = "cbBlok"
        Me.cbBlok.Size = New System.Drawing.Size(199, 21)
        Me.cbBlok.TabIndex = 24
        '
        'dsMizan
        '
        Me.dsMizan.DataSetName = "NewDataSet"
        Me.dsMizan.Tables.AddRange(New System.Data.DataTable() {Me.tblMizan})
        '
        'tblMizan
        '
        Me.tblMizan.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9})
        Me.tblMizan.TableName = "tblMizan"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "BlokAdi"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Kat"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "KapiNo"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "DaireSahibi"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Miktar"
        Me.DataColumn5.DataType = GetType(Decimal)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Faiz"
        Me.DataColumn6.DataType = GetType(Decimal)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Toplam"
        Me.DataColumn7.DataType = GetType(Decimal)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Odenen"
        Me.DataColumn8.DataType = GetType(Decimal)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Kalan"
        Me.DataColumn9.DataType = GetType(Decimal)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Blok Adı:"
        '
        'tssMain
        '
        Me.tssMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbKaydet, Me.tsbKapat, Me.ToolStripSeparator1, Me.tsbYardim})
        Me.tssMain.Location = New System.Drawing.Point(0, 0)
        Me.tssMain.Name = "tssMain"
        Me.tssMain.Size = New System.Drawing.Size(809, 38)
        Me.tssMain.TabIndex = 95
        Me.tssMain.Text = "tsBar"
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
        'dgMizan
        '
        Me.dgMizan.AllowUserToAddRows = False
        Me.dgMizan.AllowUserToDeleteRows = False
        Me.dgMizan.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgMizan.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMizan.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMizan.AutoGenerateColumns = False
        Me.dgMizan.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgMizan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMizan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BlokAdiDataGridViewTextBoxColumn, Me.KatDataGridViewTextBoxColumn, Me.KapiNoDataGridViewTextBoxColumn, Me.DaireSahibiDataGridViewTextBoxColumn, Me.MiktarDataGridViewTextBoxColumn, Me.FaizDataGridViewTextBoxColumn, Me.ToplamDataGridViewTextBoxColumn, Me.OdenenDataGridViewTextBoxColumn, Me.KalanDataGridViewTextBoxColumn})
        Me.dgMizan.DataSource = Me.dvMizan
        Me.dgMizan.Location = New System.Drawing.Point(12, 168)
        Me.dgMizan.Name = "dgMizan"
        Me.dgMizan.ReadOnly = True
        Me.dgMizan.Size = New System.Drawing.Size(785, 347)
        Me.dgMizan.TabIndex = 97
        '
        'BlokAdiDataGridViewTextBoxColumn
        '
        Me.BlokAdiDataGridViewTextBoxColumn.DataPropertyName = "BlokAdi"
        Me.BlokAdiDataGridViewTextBoxColumn.HeaderText = "Blok Adı"
        Me.BlokAdiDataGridViewTextBoxColumn.Name = "BlokAdiDataGridViewTextBoxColumn"
        Me.BlokAdiDataGridViewTextBoxColumn.ReadOnly = True
        Me.BlokAdiDataGridViewTextBoxColumn.Width = 150
        '
        'KatDataGridViewTextBoxColumn
        '
        Me.KatDataGridViewTextBoxColumn.DataPropertyName = "Kat"
        Me.KatDataGridViewTextBoxColumn.HeaderText = "Kat"
        Me.KatDataGridViewTextBoxColumn.Name = "KatDataGridViewTextBoxColumn"
        Me.KatDataGridViewTextBoxColumn.ReadOnly = True
        Me.KatDataGridViewTextBoxColumn.Width = 50
        '
        'KapiNoDataGridViewTextBoxColumn
        '
        Me.KapiNoDataGridViewTextBoxColumn.DataPropertyName = "KapiNo"
        Me.KapiNoDataGridViewTextBoxColumn.HeaderText = "No"
        Me.KapiNoDataGridViewTextBoxColumn.Name = "KapiNoDataGridViewTextBoxColumn"
        Me.KapiNoDataGridViewTextBoxColumn.ReadOnly = True
        Me.KapiNoDataGridViewTextBoxColumn.Width = 50
        '
        'DaireSahibiDataGridViewTextBoxColumn
        '
        Me.DaireSahibiDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DaireSahibiDataGridViewTextBoxColumn.DataPropertyName = "DaireSahibi"
        Me.DaireSahibiDataGridViewTextBoxColumn.HeaderText = "Üye Adı"
        Me.DaireSahibiDataGridViewTextBoxColumn.Name = "DaireSahibiDataGridViewTextBoxColumn"
        Me.DaireSahibiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MiktarDataGridViewTextBoxColumn
        '
        Me.MiktarDataGridViewTextBoxColumn.DataPropertyName = "Miktar"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.MiktarDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.MiktarDataGridViewTextBoxColumn.HeaderText = "Borç"
        Me.MiktarDataGridViewTextBoxColumn.Name = "MiktarDataGridViewTextBoxColumn"
        Me.MiktarDataGridViewTextBoxColumn.ReadOnly = True
        Me.MiktarDataGridViewTextBoxColumn.Width = 80
        '
        'FaizDataGridViewTextBoxColumn
        '
        Me.FaizDataGridViewTextBoxColumn.DataPropertyName = "Faiz"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.FaizDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.FaizDataGridViewTextBoxColumn.HeaderText = "Faiz"
        Me.FaizDataGridViewTextBoxColumn.Name = "FaizDataGridViewTextBoxColumn"
        Me.FaizDataGridViewTextBoxColumn.ReadOnly = True
        Me.FaizDataGridViewTextBoxColumn.Width = 80
        '
        'ToplamDataGridViewTextBoxColumn
        '
        Me.ToplamDataGridViewTextBoxColumn.DataPropertyName = "Toplam"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.ToplamDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.ToplamDataGridViewTextBoxColumn.HeaderText = "Toplam"
        Me.ToplamDataGridViewTextBoxColumn.Name = "ToplamDataGridViewTextBoxColumn"
        Me.ToplamDataGridViewTextBoxColumn.ReadOnly = True
        Me.ToplamDataGridViewTextBoxColumn.Width = 80
        '
        'OdenenDataGridViewTextBoxColumn
        '
        Me.OdenenDataGridViewTextBoxColumn.DataPropertyName = "Odenen"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        Me.OdenenDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.OdenenDataGridViewTextBoxColumn.HeaderText = "Ödenen"
        Me.OdenenDataGridViewTextBoxColumn.Name = "OdenenDataGridViewTextBoxColumn"
        Me.OdenenDataGridViewTextBoxColumn.ReadOnly = True
        Me.OdenenDataGridViewTextBoxColumn.Width = 80
        '
        'KalanDataGridViewTextBoxColumn
        '
        Me.KalanDataGridViewTextBoxColumn.DataPropertyName = "Kalan"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.KalanDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.KalanDataGridViewTextBoxColumn.HeaderText = "Kalan"
        Me.KalanDataGridViewTextBoxColumn.Name = "KalanDataGridViewTextBoxColumn"
        Me.KalanDataGridViewTextBoxColumn.ReadOnly = True
        Me.KalanDataGridViewTextBoxColumn.Width = 80
        '
        'dvMizan
        '
        Me.dvMizan.Table = Me.tblMizan
        '
        'ssStript
        '
        Me.ssStript.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssStatus, Me.tssBorc, Me.tssFaiz, Me.tssToplam, Me.tssOdenen, Me.tssKalan})
        Me.ssStript.Location = New System.Drawing.Point(0, 518)
        Me.ssStript.Name = "ssStript"
        Me.ssStript.Size = New System.Drawing.Size(809, 22)
        Me.ssStript.TabIndex = 98
        Me.ssStript.Text = "StatusStrip1"
        '
        'tssStatus
        '
        Me.tssStatus.AutoSize = False
        Me.tssStatus.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssStatus.Name = "tssStatus"
        Me.tssStatus.Size = New System.Drawing.Size(384, 17)
        Me.tssStatus.Spring = True
        '
        'tssFaiz
        '
        Me.tssFaiz.AutoSize = False
        Me.tssFaiz.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssFaiz.Name = "tssFaiz"
        Me.tssFaiz.Size = New System.Drawing.Size(80, 17)
        Me.tssFaiz.Text = "0,00"
        Me.tssFaiz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssOdenen
        '
        Me.tssOdenen.AutoSize = False
        Me.tssOdenen.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssOdenen.Name = "tssOdenen"
        Me.tssOdenen.Size = New System.Drawing.Size(80, 17)
        Me.tssOdenen.Text = "0,00"
        Me.tssOdenen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssKalan
        '
        Me.tssKalan.AutoSize = False
        Me.tssKalan.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssKalan.Name = "tssKalan"
        Me.tssKalan.Size = New System.Drawing.Size(90, 17)
        Me.tssKalan.Text = "0,00"
        Me.tssKalan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssToplam
        '
        Me.tssToplam.AutoSize = False
        Me.tssToplam.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssToplam.Name = "tssToplam"
        Me.tssToplam.Size = New System.Drawing.Size(80, 17)
        Me.tssToplam.Text = "0,00"
        Me.tssToplam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssBorc
        '
        Me.tssBorc.AutoSize = False
        Me.tssBorc.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssBorc.Name = "tssBorc"
        Me.tssBorc.Size = New System.Drawing.Size(80, 17)
        Me.tssBorc.Text = "0,00"
        Me.tssBorc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbBorclular
        '
        Me.rbBorclular.AutoSize = True
        Me.rbBorclular.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbBorclular.Location = New System.Drawing.Point(70, 50)
        Me.rbBorclular.Name = "rbBorclular"
        Me.rbBorclular.Size = New System.Drawing.Size(168, 17)
        Me.rbBorclular.TabIndex = 35
        Me.rbBorclular.Text = "Borcu olmayanlar listelenmesin"
        Me.rbBorclular.UseVisualStyleBackColor = True
        '
        'rbTumu
        '
        Me.rbTumu.AutoSize = True
        Me.rbTumu.Checked = True
        Me.rbTumu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTumu.Location = New System.Drawing.Point(70, 73)
        Me.rbTumu.Name = "rbTumu"
        Me.rbTumu.Size = New System.Drawing.Size(125, 17)
        Me.rbTumu.TabIndex = 36
        Me.rbTumu.TabStop = True
        Me.rbTumu.Text = "Tüm üyeler listelensin"
        Me.rbTumu.UseVisualStyleBackColor = True
        '
        'frmMizan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 540)
        Me.Controls.Add(Me.ssStript)
        Me.Controls.Add(Me.dgMizan)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.tssMain)
        Me.KeyPreview = True
        Me.Name = "frmMizan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Üye Mizanı"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        CType(Me.dsMizan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblMizan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tssMain.ResumeLayout(False)
        Me.tssMain.PerformLayout()
        CType(Me.dgMizan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvMizan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ssStript.ResumeLayout(False)
        Me.ssStript.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents tssMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbYardim As System.Windows.Forms.ToolStripButton
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbBlok As System.Windows.Forms.ComboBox
    Private WithEvents dsMizan As System.Data.DataSet
    Private WithEvents tblMizan As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Private WithEvents dvMizan As System.Data.DataView
    Private WithEvents dgMizan As System.Windows.Forms.DataGridView
    Friend WithEvents BlokAdiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KapiNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DaireSahibiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiktarDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaizDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToplamDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OdenenDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KalanDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ssStript As System.Windows.Forms.StatusStrip
    Friend WithEvents llTemizle As System.Windows.Forms.LinkLabel
    Private WithEvents Gelir0 As System.Windows.Forms.CheckBox
    Private WithEvents Gelir1 As System.Windows.Forms.CheckBox
    Private WithEvents Gelir2 As System.Windows.Forms.CheckBox
    Private WithEvents Gelir3 As System.Windows.Forms.CheckBox
    Private WithEvents Gelir7 As System.Windows.Forms.CheckBox
    Private WithEvents Gelir6 As System.Windows.Forms.CheckBox
    Private WithEvents Gelir5 As System.Windows.Forms.CheckBox
    Private WithEvents Gelir4 As System.Windows.Forms.CheckBox
    Private WithEvents tssToplam As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tssStatus As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tssOdenen As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tssKalan As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tssFaiz As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tssBorc As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents rbTumu As System.Windows.Forms.RadioButton
    Private WithEvents rbBorclular As System.Windows.Forms.RadioButton
End Class
