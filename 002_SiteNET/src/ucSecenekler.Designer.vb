<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSecenekler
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
        Me.components = New System.ComponentModel.Container
        Me.dsSite = New System.Data.DataSet
        Me.tblSystem = New System.Data.DataTable
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.DataColumn36 = New System.Data.DataColumn
        Me.DataColumn37 = New System.Data.DataColumn
        Me.DataColumn38 = New System.Data.DataColumn
        Me.llPassword = New System.Windows.Forms.LinkLabel
        Me.chkFaiz = New System.Windows.Forms.CheckBox
        Me.bsSystem = New System.Windows.Forms.BindingSource(Me.components)
        Me.gbSecenekler = New System.Windows.Forms.GroupBox
        Me.chkOnay = New System.Windows.Forms.CheckBox
        Me.llZemin = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.ofdDosya = New System.Windows.Forms.OpenFileDialog
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSecenekler.SuspendLayout()
        Me.SuspendLayout()
        '
        'dsSite
        '
        Me.dsSite.DataSetName = "NewDataSet"
        Me.dsSite.Tables.AddRange(New System.Data.DataTable() {Me.tblSystem})
        '
        'tblSystem
        '
        Me.tblSystem.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38})
        Me.tblSystem.TableName = "tblSystem"
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "SystemID"
        Me.DataColumn34.DataType = GetType(System.Byte)
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "TahakkukYuvarla"
        Me.DataColumn35.DataType = GetType(System.Boolean)
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "BilesikFaiz"
        Me.DataColumn36.DataType = GetType(System.Boolean)
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "Sezon"
        Me.DataColumn37.DataType = GetType(System.DateTime)
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "AylikFaiz"
        Me.DataColumn38.DataType = GetType(System.Single)
        '
        'llPassword
        '
        Me.llPassword.AutoSize = True
        Me.llPassword.Location = New System.Drawing.Point(18, 57)
        Me.llPassword.Name = "llPassword"
        Me.llPassword.Size = New System.Drawing.Size(107, 13)
        Me.llPassword.TabIndex = 15
        Me.llPassword.TabStop = True
        Me.llPassword.Text = "Yönetici Şifresi Belirle"
        '
        'chkFaiz
        '
        Me.chkFaiz.AutoSize = True
        Me.chkFaiz.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bsSystem, "BilesikFaiz", True))
        Me.chkFaiz.Location = New System.Drawing.Point(21, 28)
        Me.chkFaiz.Name = "chkFaiz"
        Me.chkFaiz.Size = New System.Drawing.Size(195, 17)
        Me.chkFaiz.TabIndex = 14
        Me.chkFaiz.Text = "Faiz Hesaplarken Bileşik Faiz Kullan"
        Me.chkFaiz.UseVisualStyleBackColor = True
        '
        'bsSystem
        '
        Me.bsSystem.DataMember = "tblSystem"
        Me.bsSystem.DataSource = Me.dsSite
        '
        'gbSecenekler
        '
        Me.gbSecenekler.Controls.Add(Me.chkOnay)
        Me.gbSecenekler.Controls.Add(Me.llZemin)
        Me.gbSecenekler.Controls.Add(Me.Label1)
        Me.gbSecenekler.Controls.Add(Me.chkFaiz)
        Me.gbSecenekler.Controls.Add(Me.llPassword)
        Me.gbSecenekler.Location = New System.Drawing.Point(16, 17)
        Me.gbSecenekler.Name = "gbSecenekler"
        Me.gbSecenekler.Size = New System.Drawing.Size(385, 249)
        Me.gbSecenekler.TabIndex = 16
        Me.gbSecenekler.TabStop = False
        Me.gbSecenekler.Text = "Program Parametreleri"
        '
        'chkOnay
        '
        Me.chkOnay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOnay.Location = New System.Drawing.Point(21, 205)
        Me.chkOnay.Name = "chkOnay"
        Me.chkOnay.Size = New System.Drawing.Size(345, 38)
        Me.chkOnay.TabIndex = 18
        Me.chkOnay.Text = "Bu sihirbaz çalıştığında önceki kayıtlarımı silerek yeniden oluşturacaktır. Kabul e" & _
            "diyorum."
        Me.chkOnay.UseVisualStyleBackColor = True
        '
        'llZemin
        '
        Me.llZemin.Location = New System.Drawing.Point(18, 110)
        Me.llZemin.Name = "llZemin"
        Me.llZemin.Size = New System.Drawing.Size(348, 92)
        Me.llZemin.TabIndex = 17
        Me.llZemin.TabStop = True
        Me.llZemin.Text = "Zemin Teması"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Zemin Teması"
        '
        'ofdDosya
        '
        Me.ofdDosya.Filter = "(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|Tüm Dosyalar (*.*)|*.*"
        '
        'ucSecenekler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbSecenekler)
        Me.Name = "ucSecenekler"
        Me.Size = New System.Drawing.Size(418, 287)
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsSystem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSecenekler.ResumeLayout(False)
        Me.gbSecenekler.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents dsSite As System.Data.DataSet
    Friend WithEvents tblSystem As System.Data.DataTable
    Friend WithEvents DataColumn34 As System.Data.DataColumn
    Friend WithEvents DataColumn35 As System.Data.DataColumn
    Friend WithEvents DataColumn36 As System.Data.DataColumn
    Friend WithEvents DataColumn37 As System.Data.DataColumn
    Friend WithEvents DataColumn38 As System.Data.DataColumn
    Friend WithEvents llPassword As System.Windows.Forms.LinkLabel
    Friend WithEvents chkFaiz As System.Windows.Forms.CheckBox
    Friend WithEvents gbSecenekler As System.Windows.Forms.GroupBox
    Friend WithEvents llZemin As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ofdDosya As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkOnay As System.Windows.Forms.CheckBox
    Friend WithEvents bsSystem As System.Windows.Forms.BindingSource

End Class
