<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucElektrik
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.chkYuvarla = New System.Windows.Forms.CheckBox()
        Me.bsSystem = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsSite = New System.Data.DataSet()
        Me.tblTahakkuk = New System.Data.DataTable()
        Me.DataColumn28 = New System.Data.DataColumn()
        Me.DataColumn29 = New System.Data.DataColumn()
        Me.DataColumn30 = New System.Data.DataColumn()
        Me.DataColumn31 = New System.Data.DataColumn()
        Me.DataColumn32 = New System.Data.DataColumn()
        Me.DataColumn33 = New System.Data.DataColumn()
        Me.tblSystem = New System.Data.DataTable()
        Me.DataColumn34 = New System.Data.DataColumn()
        Me.DataColumn35 = New System.Data.DataColumn()
        Me.DataColumn36 = New System.Data.DataColumn()
        Me.DataColumn37 = New System.Data.DataColumn()
        Me.DataColumn38 = New System.Data.DataColumn()
        Me.dgTahakkuk = New System.Windows.Forms.DataGridView()
        Me.cTahakkukID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTahakkukAdi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBirimFiyati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAciklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSonOdeme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFaiz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSil = New System.Windows.Forms.Button()
        CType(Me.bsSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblTahakkuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTahakkuk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkYuvarla
        '
        Me.chkYuvarla.AutoSize = True
        Me.chkYuvarla.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bsSystem, "TahakkukYuvarla", True))
        Me.chkYuvarla.Location = New System.Drawing.Point(146, 265)
        Me.chkYuvarla.Name = "chkYuvarla"
        Me.chkYuvarla.Size = New System.Drawing.Size(207, 17)
        Me.chkYuvarla.TabIndex = 7
        Me.chkYuvarla.Text = "Tahakkuk Hesaplarken Tutarı Yuvarla"
        Me.chkYuvarla.UseVisualStyleBackColor = True
        '
        'bsSystem
        '
        Me.bsSystem.DataMember = "tblSystem"
        Me.bsSystem.DataSource = Me.dsSite
        '
        'dsSite
        '
        Me.dsSite.DataSetName = "NewDataSet"
        Me.dsSite.Tables.AddRange(New System.Data.DataTable() {Me.tblTahakkuk, Me.tblSystem})
        '
        'tblTahakkuk
        '
        Me.tblTahakkuk.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33})
        Me.tblTahakkuk.TableName = "tblTahakkuk"
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "TahakkukID"
        Me.DataColumn28.DataType = GetType(Integer)
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "Tahakkuk"
        '
        'DataColumn30
        '
        Me.DataColumn30.ColumnName = "BirimFiyat"
        Me.DataColumn30.DataType = GetType(Decimal)
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "Aciklama"
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "Gun"
        Me.DataColumn32.DataType = GetType(Integer)
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "Faiz"
        Me.DataColumn33.DataType = GetType(Single)
        '
        'tblSystem
        '
        Me.tblSystem.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38})
        Me.tblSystem.TableName = "tblSystem"
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "SystemID"
        Me.DataColumn34.DataType = GetType(Byte)
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "TahakkukYuvarla"
        Me.DataColumn35.DataType = GetType(Boolean)
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "BilesikFaiz"
        Me.DataColumn36.DataType = GetType(Boolean)
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "Sezon"
        Me.DataColumn37.DataType = GetType(Date)
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "AylikFaiz"
        Me.DataColumn38.DataType = GetType(Single)
        '
        'dgTahakkuk
        '
        Me.dgTahakkuk.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgTahakkuk.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgTahakkuk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTahakkuk.AutoGenerateColumns = False
        Me.dgTahakkuk.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTahakkuk.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgTahakkuk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTahakkuk.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cTahakkukID, Me.cTahakkukAdi, Me.cBirimFiyati, Me.cAciklama, Me.cSonOdeme, Me.cFaiz})
        Me.dgTahakkuk.DataMember = "tblTahakkuk"
        Me.dgTahakkuk.DataSource = Me.dsSite
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTahakkuk.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgTahakkuk.Location = New System.Drawing.Point(0, 0)
        Me.dgTahakkuk.Name = "dgTahakkuk"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTahakkuk.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgTahakkuk.RowHeadersVisible = False
        Me.dgTahakkuk.Size = New System.Drawing.Size(418, 255)
        Me.dgTahakkuk.TabIndex = 8
        '
        'cTahakkukID
        '
        Me.cTahakkukID.DataPropertyName = "TahakkukID"
        Me.cTahakkukID.HeaderText = "TahakkukID"
        Me.cTahakkukID.Name = "cTahakkukID"
        Me.cTahakkukID.Visible = False
        '
        'cTahakkukAdi
        '
        Me.cTahakkukAdi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cTahakkukAdi.DataPropertyName = "Tahakkuk"
        Me.cTahakkukAdi.HeaderText = "Tahakkuk Adı"
        Me.cTahakkukAdi.Name = "cTahakkukAdi"
        '
        'cBirimFiyati
        '
        Me.cBirimFiyati.DataPropertyName = "BirimFiyat"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.cBirimFiyati.DefaultCellStyle = DataGridViewCellStyle5
        Me.cBirimFiyati.HeaderText = "Birim Fiyatı"
        Me.cBirimFiyati.Name = "cBirimFiyati"
        Me.cBirimFiyati.Width = 50
        '
        'cAciklama
        '
        Me.cAciklama.DataPropertyName = "Aciklama"
        Me.cAciklama.HeaderText = "Tahakkuk Fişi Açıklaması"
        Me.cAciklama.Name = "cAciklama"
        Me.cAciklama.Width = 140
        '
        'cSonOdeme
        '
        Me.cSonOdeme.DataPropertyName = "Gun"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "N0"
        Me.cSonOdeme.DefaultCellStyle = DataGridViewCellStyle6
        Me.cSonOdeme.HeaderText = "Son Ödeme Günü"
        Me.cSonOdeme.Name = "cSonOdeme"
        Me.cSonOdeme.Width = 50
        '
        'cFaiz
        '
        Me.cFaiz.DataPropertyName = "Faiz"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "N2"
        Me.cFaiz.DefaultCellStyle = DataGridViewCellStyle7
        Me.cFaiz.HeaderText = "Faiz %"
        Me.cFaiz.Name = "cFaiz"
        Me.cFaiz.Width = 50
        '
        'btnSil
        '
        Me.btnSil.Image = My.Resources.Resources.Sil
        Me.btnSil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSil.Location = New System.Drawing.Point(359, 261)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Size = New System.Drawing.Size(56, 23)
        Me.btnSil.TabIndex = 9
        Me.btnSil.Text = "Sil"
        Me.btnSil.UseVisualStyleBackColor = True
        '
        'ucElektrik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSil)
        Me.Controls.Add(Me.chkYuvarla)
        Me.Controls.Add(Me.dgTahakkuk)
        Me.Name = "ucElektrik"
        Me.Size = New System.Drawing.Size(418, 287)
        CType(Me.bsSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblTahakkuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTahakkuk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkYuvarla As System.Windows.Forms.CheckBox
    Friend WithEvents bsSystem As System.Windows.Forms.BindingSource
    Private WithEvents dsSite As System.Data.DataSet
    Friend WithEvents tblTahakkuk As System.Data.DataTable
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn29 As System.Data.DataColumn
    Friend WithEvents DataColumn30 As System.Data.DataColumn
    Friend WithEvents DataColumn31 As System.Data.DataColumn
    Friend WithEvents DataColumn32 As System.Data.DataColumn
    Friend WithEvents DataColumn33 As System.Data.DataColumn
    Friend WithEvents tblSystem As System.Data.DataTable
    Friend WithEvents DataColumn34 As System.Data.DataColumn
    Friend WithEvents DataColumn35 As System.Data.DataColumn
    Friend WithEvents DataColumn36 As System.Data.DataColumn
    Friend WithEvents DataColumn37 As System.Data.DataColumn
    Friend WithEvents DataColumn38 As System.Data.DataColumn
    Friend WithEvents dgTahakkuk As System.Windows.Forms.DataGridView
    Friend WithEvents btnSil As System.Windows.Forms.Button
    Friend WithEvents cTahakkukID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTahakkukAdi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBirimFiyati As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAciklama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSonOdeme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFaiz As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
