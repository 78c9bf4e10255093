<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucBlok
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgBlok = New System.Windows.Forms.DataGridView
        Me.cBlokAdi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKatSayisi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIlkKat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKatBasiDaire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIlkKapiNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTekkat = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cDukkan = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dsSite = New System.Data.DataSet
        Me.tblBlok = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.btnSil = New System.Windows.Forms.Button
        CType(Me.dgBlok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblBlok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgBlok
        '
        Me.dgBlok.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgBlok.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgBlok.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgBlok.AutoGenerateColumns = False
        Me.dgBlok.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBlok.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgBlok.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgBlok.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cBlokAdi, Me.cKatSayisi, Me.cIlkKat, Me.cKatBasiDaire, Me.cIlkKapiNo, Me.cTekkat, Me.cDukkan})
        Me.dgBlok.DataMember = "tblBlok"
        Me.dgBlok.DataSource = Me.dsSite
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgBlok.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgBlok.Location = New System.Drawing.Point(0, 0)
        Me.dgBlok.Name = "dgBlok"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBlok.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgBlok.RowHeadersVisible = False
        Me.dgBlok.Size = New System.Drawing.Size(418, 255)
        Me.dgBlok.TabIndex = 14
        '
        'cBlokAdi
        '
        Me.cBlokAdi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cBlokAdi.DataPropertyName = "BlokAdi"
        Me.cBlokAdi.HeaderText = "Blok Adı"
        Me.cBlokAdi.Name = "cBlokAdi"
        '
        'cKatSayisi
        '
        Me.cKatSayisi.DataPropertyName = "KatSayisi"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        Me.cKatSayisi.DefaultCellStyle = DataGridViewCellStyle3
        Me.cKatSayisi.HeaderText = "Kat Sayısı"
        Me.cKatSayisi.Name = "cKatSayisi"
        Me.cKatSayisi.Width = 60
        '
        'cIlkKat
        '
        Me.cIlkKat.DataPropertyName = "IlkKat"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "N0"
        Me.cIlkKat.DefaultCellStyle = DataGridViewCellStyle4
        Me.cIlkKat.HeaderText = "İlk Kat"
        Me.cIlkKat.Name = "cIlkKat"
        Me.cIlkKat.Width = 50
        '
        'cKatBasiDaire
        '
        Me.cKatBasiDaire.DataPropertyName = "KatBasiDaire"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "N0"
        Me.cKatBasiDaire.DefaultCellStyle = DataGridViewCellStyle5
        Me.cKatBasiDaire.HeaderText = "Kattaki Daire"
        Me.cKatBasiDaire.Name = "cKatBasiDaire"
        Me.cKatBasiDaire.Width = 50
        '
        'cIlkKapiNo
        '
        Me.cIlkKapiNo.DataPropertyName = "BaslangicKapiNo"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "N0"
        Me.cIlkKapiNo.DefaultCellStyle = DataGridViewCellStyle6
        Me.cIlkKapiNo.HeaderText = "İlk Kapı No"
        Me.cIlkKapiNo.Name = "cIlkKapiNo"
        Me.cIlkKapiNo.Width = 50
        '
        'cTekkat
        '
        Me.cTekkat.DataPropertyName = "TekKat"
        Me.cTekkat.HeaderText = "Tek Kat"
        Me.cTekkat.Name = "cTekkat"
        Me.cTekkat.Width = 50
        '
        'cDukkan
        '
        Me.cDukkan.DataPropertyName = "Dukkan"
        Me.cDukkan.HeaderText = "Dükkan"
        Me.cDukkan.Name = "cDukkan"
        Me.cDukkan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cDukkan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cDukkan.Width = 50
        '
        'dsSite
        '
        Me.dsSite.DataSetName = "NewDataSet"
        Me.dsSite.Tables.AddRange(New System.Data.DataTable() {Me.tblBlok})
        '
        'tblBlok
        '
        Me.tblBlok.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8})
        Me.tblBlok.TableName = "tblBlok"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "BlokID"
        Me.DataColumn1.DataType = GetType(Long)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "BlokAdi"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "KatSayisi"
        Me.DataColumn3.DataType = GetType(Byte)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "IlkKat"
        Me.DataColumn4.DataType = GetType(Byte)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "KatBasiDaire"
        Me.DataColumn5.DataType = GetType(Byte)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "BaslangicKapiNo"
        Me.DataColumn6.DataType = GetType(Byte)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "TekKat"
        Me.DataColumn7.DataType = GetType(Boolean)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Dukkan"
        Me.DataColumn8.DataType = GetType(Boolean)
        '
        'btnSil
        '
        Me.btnSil.Image = My.Resources.Resources.Sil
        Me.btnSil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSil.Location = New System.Drawing.Point(359, 261)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Size = New System.Drawing.Size(56, 23)
        Me.btnSil.TabIndex = 15
        Me.btnSil.Text = "Sil"
        Me.btnSil.UseVisualStyleBackColor = True
        '
        'ucBlok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSil)
        Me.Controls.Add(Me.dgBlok)
        Me.Name = "ucBlok"
        Me.Size = New System.Drawing.Size(418, 287)
        CType(Me.dgBlok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblBlok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgBlok As System.Windows.Forms.DataGridView
    Private WithEvents dsSite As System.Data.DataSet
    Friend WithEvents tblBlok As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents cBlokAdi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cKatSayisi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIlkKat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cKatBasiDaire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIlkKapiNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTekkat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cDukkan As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnSil As System.Windows.Forms.Button

End Class
