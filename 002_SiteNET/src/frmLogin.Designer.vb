<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbSunucu = New System.Windows.Forms.ComboBox
        Me.dvServers = New System.Data.DataView
        Me.tblServer = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.cbAuth = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbUsers = New System.Windows.Forms.ComboBox
        Me.dvUsers = New System.Data.DataView
        Me.tblUsers = New System.Data.DataTable
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.chkHatirla = New System.Windows.Forms.CheckBox
        Me.pbProc = New System.Windows.Forms.ProgressBar
        Me.btnBaglan = New System.Windows.Forms.Button
        Me.btnIptal = New System.Windows.Forms.Button
        Me.btnYardim = New System.Windows.Forms.Button
        Me.cbFirma = New System.Windows.Forms.ComboBox
        Me.dvFirma = New System.Data.DataView
        Me.tblFirma = New System.Data.DataTable
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.Label5 = New System.Windows.Forms.Label
        Me.dsLogin = New System.Data.DataSet
        Me.pbYeniFirma = New System.Windows.Forms.PictureBox
        Me.ttTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrTip = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvServers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbYeniFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Sql_Server
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(407, 72)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sunucu Adı:"
        '
        'cbSunucu
        '
        Me.cbSunucu.DataSource = Me.dvServers
        Me.cbSunucu.DisplayMember = "ServerName"
        Me.cbSunucu.FormattingEnabled = True
        Me.cbSunucu.Location = New System.Drawing.Point(144, 87)
        Me.cbSunucu.Name = "cbSunucu"
        Me.cbSunucu.Size = New System.Drawing.Size(249, 21)
        Me.cbSunucu.TabIndex = 8
        '
        'dvServers
        '
        Me.dvServers.Table = Me.tblServer
        '
        'tblServer
        '
        Me.tblServer.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.tblServer.TableName = "tblServer"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "ServerName"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Default"
        Me.DataColumn2.DataType = GetType(Boolean)
        '
        'cbAuth
        '
        Me.cbAuth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAuth.FormattingEnabled = True
        Me.cbAuth.Items.AddRange(New Object() {"SQL Server Yetkilendirmesi", "Windows Yetkilendirmesi"})
        Me.cbAuth.Location = New System.Drawing.Point(144, 114)
        Me.cbAuth.Name = "cbAuth"
        Me.cbAuth.Size = New System.Drawing.Size(249, 21)
        Me.cbAuth.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Güvenlik Yetkilendirmesi:"
        '
        'cbUsers
        '
        Me.cbUsers.DataSource = Me.dvUsers
        Me.cbUsers.DisplayMember = "UserID"
        Me.cbUsers.FormattingEnabled = True
        Me.cbUsers.Location = New System.Drawing.Point(156, 168)
        Me.cbUsers.Name = "cbUsers"
        Me.cbUsers.Size = New System.Drawing.Size(237, 21)
        Me.cbUsers.TabIndex = 2
        '
        'dvUsers
        '
        Me.dvUsers.Table = Me.tblUsers
        '
        'tblUsers
        '
        Me.tblUsers.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6})
        Me.tblUsers.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"UserID"}, False)})
        Me.tblUsers.TableName = "tblUsers"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "UserID"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Password"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Default"
        Me.DataColumn5.DataType = GetType(Boolean)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "RememberPass"
        Me.DataColumn6.DataType = GetType(Boolean)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Kullanıcı Adı:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Parola:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(156, 195)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(237, 20)
        Me.txtPassword.TabIndex = 3
        '
        'chkHatirla
        '
        Me.chkHatirla.AutoSize = True
        Me.chkHatirla.Location = New System.Drawing.Point(156, 221)
        Me.chkHatirla.Name = "chkHatirla"
        Me.chkHatirla.Size = New System.Drawing.Size(99, 17)
        Me.chkHatirla.TabIndex = 4
        Me.chkHatirla.Text = "Parolamı &Hatırla"
        Me.chkHatirla.UseVisualStyleBackColor = True
        '
        'pbProc
        '
        Me.pbProc.ForeColor = System.Drawing.Color.Red
        Me.pbProc.Location = New System.Drawing.Point(15, 243)
        Me.pbProc.MarqueeAnimationSpeed = 50
        Me.pbProc.Name = "pbProc"
        Me.pbProc.Size = New System.Drawing.Size(378, 10)
        Me.pbProc.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbProc.TabIndex = 10
        Me.pbProc.Visible = False
        '
        'btnBaglan
        '
        Me.btnBaglan.Location = New System.Drawing.Point(156, 274)
        Me.btnBaglan.Name = "btnBaglan"
        Me.btnBaglan.Size = New System.Drawing.Size(75, 23)
        Me.btnBaglan.TabIndex = 5
        Me.btnBaglan.Text = "&Bağlan"
        Me.btnBaglan.UseVisualStyleBackColor = True
        '
        'btnIptal
        '
        Me.btnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal.Location = New System.Drawing.Point(237, 274)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(75, 23)
        Me.btnIptal.TabIndex = 6
        Me.btnIptal.Text = "İp&tal"
        Me.btnIptal.UseVisualStyleBackColor = True
        '
        'btnYardim
        '
        Me.btnYardim.Location = New System.Drawing.Point(318, 274)
        Me.btnYardim.Name = "btnYardim"
        Me.btnYardim.Size = New System.Drawing.Size(75, 23)
        Me.btnYardim.TabIndex = 7
        Me.btnYardim.Text = "&Yardım"
        Me.btnYardim.UseVisualStyleBackColor = True
        '
        'cbFirma
        '
        Me.cbFirma.DataSource = Me.dvFirma
        Me.cbFirma.DisplayMember = "FirmaID"
        Me.cbFirma.FormattingEnabled = True
        Me.cbFirma.Location = New System.Drawing.Point(144, 141)
        Me.cbFirma.Name = "cbFirma"
        Me.cbFirma.Size = New System.Drawing.Size(249, 21)
        Me.cbFirma.TabIndex = 1
        '
        'dvFirma
        '
        Me.dvFirma.Table = Me.tblFirma
        '
        'tblFirma
        '
        Me.tblFirma.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn7, Me.DataColumn8})
        Me.tblFirma.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"FirmaID"}, False)})
        Me.tblFirma.TableName = "tblFirma"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "FirmaID"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Default"
        Me.DataColumn8.DataType = GetType(Boolean)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Sezon:"
        '
        'dsLogin
        '
        Me.dsLogin.DataSetName = "NewDataSet"
        Me.dsLogin.Tables.AddRange(New System.Data.DataTable() {Me.tblServer, Me.tblUsers, Me.tblFirma})
        '
        'pbYeniFirma
        '
        Me.pbYeniFirma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbYeniFirma.Image = My.Resources.Resources.keys
        Me.pbYeniFirma.Location = New System.Drawing.Point(15, 259)
        Me.pbYeniFirma.Name = "pbYeniFirma"
        Me.pbYeniFirma.Size = New System.Drawing.Size(39, 38)
        Me.pbYeniFirma.TabIndex = 15
        Me.pbYeniFirma.TabStop = False
        Me.ttTip.SetToolTip(Me.pbYeniFirma, "Yeni Firma oluşturmak için buraya tıklayınız.")
        '
        'ttTip
        '
        Me.ttTip.IsBalloon = True
        Me.ttTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttTip.ToolTipTitle = "Yeni Firma Oluştur"
        '
        'tmrTip
        '
        Me.tmrTip.Enabled = True
        Me.tmrTip.Interval = 2000
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btnBaglan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnIptal
        Me.ClientSize = New System.Drawing.Size(405, 309)
        Me.Controls.Add(Me.pbYeniFirma)
        Me.Controls.Add(Me.cbFirma)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnYardim)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnBaglan)
        Me.Controls.Add(Me.pbProc)
        Me.Controls.Add(Me.chkHatirla)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbUsers)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbAuth)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbSunucu)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Oturum Aç"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvServers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbYeniFirma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbSunucu As System.Windows.Forms.ComboBox
    Friend WithEvents cbAuth As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbUsers As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkHatirla As System.Windows.Forms.CheckBox
    Friend WithEvents pbProc As System.Windows.Forms.ProgressBar
    Friend WithEvents btnBaglan As System.Windows.Forms.Button
    Friend WithEvents btnIptal As System.Windows.Forms.Button
    Friend WithEvents btnYardim As System.Windows.Forms.Button
    Friend WithEvents cbFirma As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tblServer As System.Data.DataTable
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents tblUsers As System.Data.DataTable
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Private WithEvents dvUsers As System.Data.DataView
    Private WithEvents dsLogin As System.Data.DataSet
    Private WithEvents dvServers As System.Data.DataView
    Private WithEvents tblFirma As System.Data.DataTable
    Private WithEvents dvFirma As System.Data.DataView
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Private WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents pbYeniFirma As System.Windows.Forms.PictureBox
    Private WithEvents ttTip As System.Windows.Forms.ToolTip
    Private WithEvents tmrTip As System.Windows.Forms.Timer
End Class
