<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangePassword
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
        Me.gbPassword = New System.Windows.Forms.GroupBox
        Me.txtYeni2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtYeni1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEski = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnIptal = New System.Windows.Forms.Button
        Me.btnKaydet = New System.Windows.Forms.Button
        Me.gbPassword.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbPassword
        '
        Me.gbPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbPassword.Controls.Add(Me.txtYeni2)
        Me.gbPassword.Controls.Add(Me.Label3)
        Me.gbPassword.Controls.Add(Me.txtYeni1)
        Me.gbPassword.Controls.Add(Me.Label2)
        Me.gbPassword.Controls.Add(Me.txtEski)
        Me.gbPassword.Controls.Add(Me.Label1)
        Me.gbPassword.Location = New System.Drawing.Point(12, 12)
        Me.gbPassword.Name = "gbPassword"
        Me.gbPassword.Size = New System.Drawing.Size(260, 112)
        Me.gbPassword.TabIndex = 0
        Me.gbPassword.TabStop = False
        Me.gbPassword.Text = "Şifre Bilgileri"
        '
        'txtYeni2
        '
        Me.txtYeni2.Location = New System.Drawing.Point(112, 74)
        Me.txtYeni2.Name = "txtYeni2"
        Me.txtYeni2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtYeni2.Size = New System.Drawing.Size(121, 20)
        Me.txtYeni2.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Yeni Şifre Tekrar:"
        '
        'txtYeni1
        '
        Me.txtYeni1.Location = New System.Drawing.Point(112, 49)
        Me.txtYeni1.Name = "txtYeni1"
        Me.txtYeni1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtYeni1.Size = New System.Drawing.Size(121, 20)
        Me.txtYeni1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Yeni Şifre:"
        '
        'txtEski
        '
        Me.txtEski.Location = New System.Drawing.Point(112, 23)
        Me.txtEski.Name = "txtEski"
        Me.txtEski.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtEski.Size = New System.Drawing.Size(121, 20)
        Me.txtEski.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Eski Şifre:"
        '
        'btnIptal
        '
        Me.btnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal.Location = New System.Drawing.Point(197, 130)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(75, 23)
        Me.btnIptal.TabIndex = 2
        Me.btnIptal.Text = "&Kapat"
        Me.btnIptal.UseVisualStyleBackColor = True
        '
        'btnKaydet
        '
        Me.btnKaydet.Location = New System.Drawing.Point(116, 130)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Size = New System.Drawing.Size(75, 23)
        Me.btnKaydet.TabIndex = 1
        Me.btnKaydet.Text = "&Kaydet"
        Me.btnKaydet.UseVisualStyleBackColor = True
        '
        'frmChangePassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnIptal
        Me.ClientSize = New System.Drawing.Size(284, 163)
        Me.Controls.Add(Me.btnKaydet)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.gbPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmChangePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yönetici Şifresi"
        Me.gbPassword.ResumeLayout(False)
        Me.gbPassword.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents gbPassword As System.Windows.Forms.GroupBox
    Private WithEvents txtEski As System.Windows.Forms.TextBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents txtYeni1 As System.Windows.Forms.TextBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents txtYeni2 As System.Windows.Forms.TextBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents btnIptal As System.Windows.Forms.Button
    Private WithEvents btnKaydet As System.Windows.Forms.Button
End Class
