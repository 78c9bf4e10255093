<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTahakkukOlustur
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTahakkukOlustur))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgTahakkuk = New System.Windows.Forms.DataGridView
        Me.dsTahakkuk = New System.Data.DataSet
        Me.tblEndex = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tssMain = New System.Windows.Forms.ToolStrip
        Me.tsbSil = New System.Windows.Forms.ToolStripButton
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.txtBirimFiyat = New System.Windows.Forms.TextBox
        Me.mtTarih = New System.Windows.Forms.MaskedTextBox
        Me.cbTahakkuk = New System.Windows.Forms.ComboBox
        Me.cbBlok = New System.Windows.Forms.ComboBox
        Me.pdDialog = New System.Windows.Forms.PrintDialog
        Me.ssStatus = New System.Windows.Forms.StatusStrip
        Me.tsbMain = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsbBar = New System.Windows.Forms.ToolStripProgressBar
        Me.tsbIlkEndex = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsbSonEndex = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsbFark = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsbTutar = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsbSatir = New System.Windows.Forms.ToolStripStatusLabel
        Me.nudGun = New System.Windows.Forms.NumericUpDown
        Me.cDaireSahibi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KapiNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTarih = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIlkEndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cSonEndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTutar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cSonOdeme = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Yazdir = New System.Windows.Forms.DataGridViewCheckBoxColumn
        CType(Me.dgTahakkuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsTahakkuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblEndex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tssMain.SuspendLayout()
        Me.ssStatus.SuspendLayout()
        CType(Me.nudGun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgTahakkuk
        '
        Me.dgTahakkuk.AllowUserToAddRows = False
        Me.dgTahakkuk.AllowUserToDeleteRows = False
        Me.dgTahakkuk.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.dgTahakkuk.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgTahakkuk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgTahakkuk.AutoGenerateColumns = False
        Me.dgTahakkuk.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgTahakkuk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTahakkuk.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cDaireSahibi, Me.cKat, Me.KapiNoDataGridViewTextBoxColumn, Me.cTarih, Me.cIlkEndex, Me.cSonEndex, Me.cFark, Me.cTutar, Me.cSonOdeme, Me.Yazdir})
        Me.dgTahakkuk.DataMember = "tblEndex"
        Me.dgTahakkuk.DataSource = Me.dsTahakkuk
        Me.dgTahakkuk.Location = New System.Drawing.Point(12, 68)
        Me.dgTahakkuk.Name = "dgTahakkuk"
        Me.dgTahakkuk.Size = New System.Drawing.Size(895, 409)
        Me.dgTahakkuk.TabIndex = 0
        '
        'dsTahakkuk
        '
        Me.dsTahakkuk.DataSetName = "NewDataSet"
        Me.dsTahakkuk.Tables.AddRange(New System.Data.DataTable() {Me.tblEndex})
        '
        'tblEndex
        '
        Me.tblEndex.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn7, Me.DataColumn6, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12})
        Me.tblEndex.TableName = "tblEndex"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "KatNo"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "KapiNo"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "IlkEndex"
        Me.DataColumn3.DataType = GetType(Long)
        Me.DataColumn3.DefaultValue = CType(0, Long)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "SonEndex"
        Me.DataColumn4.DataType = GetType(Long)
        Me.DataColumn4.DefaultValue = CType(0, Long)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Fark"
        Me.DataColumn5.DataType = GetType(Decimal)
        Me.DataColumn5.DefaultValue = CType(0, Decimal)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Tutar"
        Me.DataColumn7.DataType = GetType(Decimal)
        Me.DataColumn7.DefaultValue = CType(0, Decimal)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Tarih"
        Me.DataColumn6.DataType = GetType(Date)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "DaireID"
        Me.DataColumn8.DataType = GetType(Integer)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "BirimFiyat"
        Me.DataColumn9.DataType = GetType(Decimal)
        Me.DataColumn9.DefaultValue = CType(0, Decimal)
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Yazdir"
        Me.DataColumn10.DataType = GetType(Boolean)
        Me.DataColumn10.DefaultValue = True
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "SonOdeme"
        Me.DataColumn11.DataType = GetType(Date)
        Me.DataColumn11.DateTimeMode = System.Data.DataSetDateTime.Local
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "DaireSahibi"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Blok Adı"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(346, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Tahakkuk Türü"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(662, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Son Öd. Günü"
        '
        'tssMain
        '
        Me.tssMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSil, Me.tsbKaydet, Me.toolStripSeparator1, Me.ToolStripButton1, Me.ToolStripSeparator2, Me.ToolStripButton2, Me.ToolStripSeparator3, Me.CloseToolStripButton, Me.ToolStripSeparator4, Me.HelpToolStripButton})
        Me.tssMain.Location = New System.Drawing.Point(0, 0)
        Me.tssMain.Name = "tssMain"
        Me.tssMain.Size = New System.Drawing.Size(919, 38)
        Me.tssMain.TabIndex = 15
        Me.tssMain.Text = "ToolStrip1"
        '
        'tsbSil
        '
        Me.tsbSil.Image = My.Resources.Resources.Sil
        Me.tsbSil.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSil.Name = "tsbSil"
        Me.tsbSil.Size = New System.Drawing.Size(40, 35)
        Me.tsbSil.Tag = "{F4}"
        Me.tsbSil.Text = "&Sil-F4"
        Me.tsbSil.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbKaydet
        '
        Me.tsbKaydet.Enabled = False
        Me.tsbKaydet.Image = CType(resources.GetObject("tsbKaydet.Image"), System.Drawing.Image)
        Me.tsbKaydet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaydet.Name = "tsbKaydet"
        Me.tsbKaydet.Size = New System.Drawing.Size(64, 35)
        Me.tsbKaydet.Tag = "{F5}"
        Me.tsbKaydet.Text = "&Kaydet-F5"
        Me.tsbKaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.GunSonu_Raporu
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(101, 35)
        Me.ToolStripButton1.Tag = "{F11}"
        Me.ToolStripButton1.Text = "Tümünü Seç-F11"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.KarsiliksizCekSenet
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(102, 35)
        Me.ToolStripButton2.Tag = "{F12}"
        Me.ToolStripButton2.Text = "Seçimi Kaldır-F12"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 38)
        '
        'CloseToolStripButton
        '
        Me.CloseToolStripButton.Image = My.Resources.Resources.Kapat
        Me.CloseToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CloseToolStripButton.Name = "CloseToolStripButton"
        Me.CloseToolStripButton.Size = New System.Drawing.Size(66, 35)
        Me.CloseToolStripButton.Tag = "{ESC}"
        Me.CloseToolStripButton.Text = "K&apat-ESC"
        Me.CloseToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 38)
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
        'txtBirimFiyat
        '
        Me.txtBirimFiyat.Location = New System.Drawing.Point(574, 41)
        Me.txtBirimFiyat.Name = "txtBirimFiyat"
        Me.txtBirimFiyat.Size = New System.Drawing.Size(60, 20)
        Me.txtBirimFiyat.TabIndex = 17
        Me.txtBirimFiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtTarih
        '
        Me.mtTarih.Location = New System.Drawing.Point(231, 41)
        Me.mtTarih.Mask = "00/00/0000"
        Me.mtTarih.Name = "mtTarih"
        Me.mtTarih.Size = New System.Drawing.Size(63, 20)
        Me.mtTarih.TabIndex = 18
        Me.mtTarih.ValidatingType = GetType(Date)
        '
        'cbTahakkuk
        '
        Me.cbTahakkuk.DisplayMember = "tblTahakkuk.TahakkukID"
        Me.cbTahakkuk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTahakkuk.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbTahakkuk.FormattingEnabled = True
        Me.cbTahakkuk.Location = New System.Drawing.Point(433, 41)
        Me.cbTahakkuk.MaxDropDownItems = 14
        Me.cbTahakkuk.Name = "cbTahakkuk"
        Me.cbTahakkuk.Size = New System.Drawing.Size(135, 21)
        Me.cbTahakkuk.TabIndex = 5
        Me.cbTahakkuk.ValueMember = "tblTahakkuk.TahakkukID"
        '
        'cbBlok
        '
        Me.cbBlok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBlok.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbBlok.FormattingEnabled = True
        Me.cbBlok.Location = New System.Drawing.Point(64, 41)
        Me.cbBlok.MaxDropDownItems = 14
        Me.cbBlok.Name = "cbBlok"
        Me.cbBlok.Size = New System.Drawing.Size(161, 21)
        Me.cbBlok.TabIndex = 1
        '
        'pdDialog
        '
        Me.pdDialog.UseEXDialog = True
        '
        'ssStatus
        '
        Me.ssStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbMain, Me.tsbBar, Me.tsbIlkEndex, Me.tsbSonEndex, Me.tsbFark, Me.tsbTutar, Me.tsbSatir})
        Me.ssStatus.Location = New System.Drawing.Point(0, 480)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(919, 22)
        Me.ssStatus.TabIndex = 19
        Me.ssStatus.Text = "StatusStrip1"
        '
        'tsbMain
        '
        Me.tsbMain.AutoSize = False
        Me.tsbMain.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsbMain.Name = "tsbMain"
        Me.tsbMain.Size = New System.Drawing.Size(317, 17)
        Me.tsbMain.Spring = True
        '
        'tsbBar
        '
        Me.tsbBar.Name = "tsbBar"
        Me.tsbBar.Size = New System.Drawing.Size(120, 16)
        '
        'tsbIlkEndex
        '
        Me.tsbIlkEndex.AutoSize = False
        Me.tsbIlkEndex.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsbIlkEndex.Name = "tsbIlkEndex"
        Me.tsbIlkEndex.Size = New System.Drawing.Size(85, 17)
        Me.tsbIlkEndex.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbSonEndex
        '
        Me.tsbSonEndex.AutoSize = False
        Me.tsbSonEndex.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsbSonEndex.Name = "tsbSonEndex"
        Me.tsbSonEndex.Size = New System.Drawing.Size(85, 17)
        Me.tsbSonEndex.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbFark
        '
        Me.tsbFark.AutoSize = False
        Me.tsbFark.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsbFark.Name = "tsbFark"
        Me.tsbFark.Size = New System.Drawing.Size(80, 17)
        Me.tsbFark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbTutar
        '
        Me.tsbTutar.AutoSize = False
        Me.tsbTutar.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsbTutar.Name = "tsbTutar"
        Me.tsbTutar.Size = New System.Drawing.Size(80, 17)
        Me.tsbTutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbSatir
        '
        Me.tsbSatir.AutoSize = False
        Me.tsbSatir.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsbSatir.Name = "tsbSatir"
        Me.tsbSatir.Size = New System.Drawing.Size(135, 17)
        '
        'nudGun
        '
        Me.nudGun.Location = New System.Drawing.Point(743, 42)
        Me.nudGun.Name = "nudGun"
        Me.nudGun.Size = New System.Drawing.Size(48, 20)
        Me.nudGun.TabIndex = 20
        Me.nudGun.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cDaireSahibi
        '
        Me.cDaireSahibi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDaireSahibi.DataPropertyName = "DaireSahibi"
        Me.cDaireSahibi.HeaderText = "Daire Sahibi"
        Me.cDaireSahibi.Name = "cDaireSahibi"
        '
        'cKat
        '
        Me.cKat.DataPropertyName = "KatNo"
        Me.cKat.HeaderText = "Kat"
        Me.cKat.Name = "cKat"
        '
        'KapiNoDataGridViewTextBoxColumn
        '
        Me.KapiNoDataGridViewTextBoxColumn.DataPropertyName = "KapiNo"
        Me.KapiNoDataGridViewTextBoxColumn.HeaderText = "Kapı No"
        Me.KapiNoDataGridViewTextBoxColumn.Name = "KapiNoDataGridViewTextBoxColumn"
        Me.KapiNoDataGridViewTextBoxColumn.ReadOnly = True
        Me.KapiNoDataGridViewTextBoxColumn.Width = 75
        '
        'cTarih
        '
        Me.cTarih.DataPropertyName = "Tarih"
        Me.cTarih.HeaderText = "Tarih"
        Me.cTarih.Name = "cTarih"
        Me.cTarih.Width = 85
        '
        'cIlkEndex
        '
        Me.cIlkEndex.DataPropertyName = "IlkEndex"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        Me.cIlkEndex.DefaultCellStyle = DataGridViewCellStyle2
        Me.cIlkEndex.HeaderText = "İlk Endex"
        Me.cIlkEndex.Name = "cIlkEndex"
        Me.cIlkEndex.Width = 80
        '
        'cSonEndex
        '
        Me.cSonEndex.DataPropertyName = "SonEndex"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        Me.cSonEndex.DefaultCellStyle = DataGridViewCellStyle3
        Me.cSonEndex.HeaderText = "Son Endex"
        Me.cSonEndex.Name = "cSonEndex"
        Me.cSonEndex.Width = 85
        '
        'cFark
        '
        Me.cFark.DataPropertyName = "Fark"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = "0"
        Me.cFark.DefaultCellStyle = DataGridViewCellStyle4
        Me.cFark.HeaderText = "Fark"
        Me.cFark.Name = "cFark"
        Me.cFark.ReadOnly = True
        Me.cFark.Width = 70
        '
        'cTutar
        '
        Me.cTutar.DataPropertyName = "Tutar"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.Format = "C2"
        DataGridViewCellStyle5.NullValue = "0,00"
        Me.cTutar.DefaultCellStyle = DataGridViewCellStyle5
        Me.cTutar.HeaderText = "Tutar"
        Me.cTutar.Name = "cTutar"
        Me.cTutar.ReadOnly = True
        Me.cTutar.Width = 70
        '
        'cSonOdeme
        '
        Me.cSonOdeme.DataPropertyName = "SonOdeme"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.cSonOdeme.DefaultCellStyle = DataGridViewCellStyle6
        Me.cSonOdeme.HeaderText = "Son Ödeme"
        Me.cSonOdeme.Name = "cSonOdeme"
        Me.cSonOdeme.ReadOnly = True
        Me.cSonOdeme.Width = 90
        '
        'Yazdir
        '
        Me.Yazdir.DataPropertyName = "Yazdir"
        Me.Yazdir.HeaderText = "Yazdır"
        Me.Yazdir.Name = "Yazdir"
        Me.Yazdir.Width = 60
        '
        'frmTahakkukOlustur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 502)
        Me.Controls.Add(Me.nudGun)
        Me.Controls.Add(Me.ssStatus)
        Me.Controls.Add(Me.mtTarih)
        Me.Controls.Add(Me.txtBirimFiyat)
        Me.Controls.Add(Me.tssMain)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbTahakkuk)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbBlok)
        Me.Controls.Add(Me.dgTahakkuk)
        Me.KeyPreview = True
        Me.Name = "frmTahakkukOlustur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yeni Tahakkuk Kaydı İşlemleri"
        CType(Me.dgTahakkuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsTahakkuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblEndex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tssMain.ResumeLayout(False)
        Me.tssMain.PerformLayout()
        Me.ssStatus.ResumeLayout(False)
        Me.ssStatus.PerformLayout()
        CType(Me.nudGun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgTahakkuk As System.Windows.Forms.DataGridView
    Friend WithEvents dsTahakkuk As System.Data.DataSet
    Friend WithEvents tblEndex As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents cbBlok As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbTahakkuk As System.Windows.Forms.ComboBox
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tssMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSil As System.Windows.Forms.ToolStripButton
    Friend WithEvents CloseToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtBirimFiyat As System.Windows.Forms.TextBox
    Friend WithEvents mtTarih As System.Windows.Forms.MaskedTextBox
    Friend WithEvents pdDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents ssStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents tsbMain As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbIlkEndex As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbSonEndex As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbFark As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbTutar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbSatir As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents nudGun As System.Windows.Forms.NumericUpDown

    Friend WithEvents tsbBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents cDaireSahibi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cKat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KapiNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTarih As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIlkEndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSonEndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTutar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSonOdeme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Yazdir As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
