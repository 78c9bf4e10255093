<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucAidat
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dsSite = New System.Data.DataSet()
        Me.tblUyeBorc = New System.Data.DataTable()
        Me.DataColumn39 = New System.Data.DataColumn()
        Me.DataColumn40 = New System.Data.DataColumn()
        Me.DataColumn41 = New System.Data.DataColumn()
        Me.DataColumn42 = New System.Data.DataColumn()
        Me.DataColumn43 = New System.Data.DataColumn()
        Me.DataColumn45 = New System.Data.DataColumn()
        Me.DataColumn105 = New System.Data.DataColumn()
        Me.DataColumn116 = New System.Data.DataColumn()
        Me.tblGelir = New System.Data.DataTable()
        Me.DataColumn118 = New System.Data.DataColumn()
        Me.DataColumn119 = New System.Data.DataColumn()
        Me.DataColumn120 = New System.Data.DataColumn()
        Me.dgUyeBorc = New System.Windows.Forms.DataGridView()
        Me.cUyeBorcID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTarih = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cGelirID = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cBorcAdi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAciklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMiktar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cVade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFaiz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSil = New System.Windows.Forms.Button()
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblUyeBorc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblGelir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgUyeBorc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsSite
        '
        Me.dsSite.DataSetName = "NewDataSet"
        Me.dsSite.Tables.AddRange(New System.Data.DataTable() {Me.tblUyeBorc, Me.tblGelir})
        '
        'tblUyeBorc
        '
        Me.tblUyeBorc.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn39, Me.DataColumn40, Me.DataColumn41, Me.DataColumn42, Me.DataColumn43, Me.DataColumn45, Me.DataColumn105, Me.DataColumn116})
        Me.tblUyeBorc.TableName = "tblUyeBorc"
        '
        'DataColumn39
        '
        Me.DataColumn39.ColumnName = "BorcID"
        Me.DataColumn39.DataType = GetType(Long)
        '
        'DataColumn40
        '
        Me.DataColumn40.ColumnName = "Tarih"
        Me.DataColumn40.DataType = GetType(Date)
        '
        'DataColumn41
        '
        Me.DataColumn41.ColumnName = "BorcTipi"
        '
        'DataColumn42
        '
        Me.DataColumn42.ColumnName = "Aciklama"
        '
        'DataColumn43
        '
        Me.DataColumn43.ColumnName = "Miktar"
        Me.DataColumn43.DataType = GetType(Decimal)
        Me.DataColumn43.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn45
        '
        Me.DataColumn45.ColumnName = "Faiz"
        Me.DataColumn45.DataType = GetType(Single)
        '
        'DataColumn105
        '
        Me.DataColumn105.ColumnName = "Vade"
        Me.DataColumn105.DataType = GetType(Date)
        '
        'DataColumn116
        '
        Me.DataColumn116.ColumnName = "GelirID"
        Me.DataColumn116.DataType = GetType(Byte)
        '
        'tblGelir
        '
        Me.tblGelir.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn118, Me.DataColumn119, Me.DataColumn120})
        Me.tblGelir.TableName = "tblGelir"
        '
        'DataColumn118
        '
        Me.DataColumn118.ColumnName = "GelirID"
        Me.DataColumn118.DataType = GetType(Byte)
        '
        'DataColumn119
        '
        Me.DataColumn119.ColumnName = "Gelir"
        '
        'DataColumn120
        '
        Me.DataColumn120.ColumnName = "Silindi"
        Me.DataColumn120.DataType = GetType(Boolean)
        '
        'dgUyeBorc
        '
        Me.dgUyeBorc.AllowUserToDeleteRows = False
        Me.dgUyeBorc.AllowUserToOrderColumns = True
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgUyeBorc.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgUyeBorc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgUyeBorc.AutoGenerateColumns = False
        Me.dgUyeBorc.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUyeBorc.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgUyeBorc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUyeBorc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUyeBorcID, Me.cTarih, Me.cGelirID, Me.cBorcAdi, Me.cAciklama, Me.cMiktar, Me.cVade, Me.cFaiz})
        Me.dgUyeBorc.DataMember = "tblUyeBorc"
        Me.dgUyeBorc.DataSource = Me.dsSite
        Me.dgUyeBorc.Location = New System.Drawing.Point(0, 0)
        Me.dgUyeBorc.Name = "dgUyeBorc"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUyeBorc.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgUyeBorc.RowHeadersVisible = False
        Me.dgUyeBorc.Size = New System.Drawing.Size(418, 255)
        Me.dgUyeBorc.TabIndex = 7
        '
        'cUyeBorcID
        '
        Me.cUyeBorcID.DataPropertyName = "BorcID"
        Me.cUyeBorcID.HeaderText = "BorcID"
        Me.cUyeBorcID.Name = "cUyeBorcID"
        Me.cUyeBorcID.Visible = False
        '
        'cTarih
        '
        Me.cTarih.DataPropertyName = "Tarih"
        Me.cTarih.HeaderText = "Tarih"
        Me.cTarih.Name = "cTarih"
        Me.cTarih.Width = 80
        '
        'cGelirID
        '
        Me.cGelirID.DataPropertyName = "GelirID"
        Me.cGelirID.DataSource = Me.dsSite
        Me.cGelirID.DisplayMember = "tblGelir.Gelir"
        Me.cGelirID.HeaderText = "Borç Tipi"
        Me.cGelirID.Name = "cGelirID"
        Me.cGelirID.ValueMember = "tblGelir.GelirID"
        Me.cGelirID.Width = 80
        '
        'cBorcAdi
        '
        Me.cBorcAdi.DataPropertyName = "BorcTipi"
        Me.cBorcAdi.HeaderText = "Borç Adı"
        Me.cBorcAdi.Name = "cBorcAdi"
        Me.cBorcAdi.Width = 90
        '
        'cAciklama
        '
        Me.cAciklama.DataPropertyName = "Aciklama"
        Me.cAciklama.HeaderText = "Açıklama"
        Me.cAciklama.Name = "cAciklama"
        Me.cAciklama.Width = 75
        '
        'cMiktar
        '
        Me.cMiktar.DataPropertyName = "Miktar"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.cMiktar.DefaultCellStyle = DataGridViewCellStyle4
        Me.cMiktar.HeaderText = "Miktar"
        Me.cMiktar.Name = "cMiktar"
        Me.cMiktar.Width = 65
        '
        'cVade
        '
        Me.cVade.DataPropertyName = "Vade"
        Me.cVade.HeaderText = "Vadesi"
        Me.cVade.Name = "cVade"
        Me.cVade.Width = 75
        '
        'cFaiz
        '
        Me.cFaiz.DataPropertyName = "Faiz"
        Me.cFaiz.HeaderText = "Faiz %"
        Me.cFaiz.Name = "cFaiz"
        Me.cFaiz.Width = 50
        '
        'btnSil
        '
        Me.btnSil.Image = Global.Site.NET.My.Resources.Resources.Sil
        Me.btnSil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSil.Location = New System.Drawing.Point(359, 261)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Size = New System.Drawing.Size(56, 23)
        Me.btnSil.TabIndex = 10
        Me.btnSil.Text = "Sil"
        Me.btnSil.UseVisualStyleBackColor = True
        '
        'ucAidat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSil)
        Me.Controls.Add(Me.dgUyeBorc)
        Me.Name = "ucAidat"
        Me.Size = New System.Drawing.Size(418, 287)
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblUyeBorc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblGelir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgUyeBorc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents dsSite As System.Data.DataSet
    Friend WithEvents tblUyeBorc As System.Data.DataTable
    Friend WithEvents DataColumn39 As System.Data.DataColumn
    Friend WithEvents DataColumn40 As System.Data.DataColumn
    Friend WithEvents DataColumn41 As System.Data.DataColumn
    Friend WithEvents DataColumn42 As System.Data.DataColumn
    Friend WithEvents DataColumn43 As System.Data.DataColumn
    Friend WithEvents DataColumn45 As System.Data.DataColumn
    Friend WithEvents DataColumn105 As System.Data.DataColumn
    Friend WithEvents DataColumn116 As System.Data.DataColumn
    Friend WithEvents tblGelir As System.Data.DataTable
    Friend WithEvents DataColumn118 As System.Data.DataColumn
    Friend WithEvents DataColumn119 As System.Data.DataColumn
    Friend WithEvents DataColumn120 As System.Data.DataColumn
    Friend WithEvents dgUyeBorc As System.Windows.Forms.DataGridView
    Friend WithEvents cUyeBorcID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTarih As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cGelirID As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cBorcAdi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAciklama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMiktar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFaiz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSil As System.Windows.Forms.Button

End Class
