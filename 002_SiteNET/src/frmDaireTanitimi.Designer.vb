<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDaireTanitimi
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
        Me.chkDukkan = New System.Windows.Forms.CheckBox
        Me.gbDaire = New System.Windows.Forms.GroupBox
        Me.txtAciklama = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudIlkBakiye = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudKat = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtKapiNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtBlokKodu = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnIptal = New System.Windows.Forms.Button
        Me.btnKaydet = New System.Windows.Forms.Button
        Me.gbDaire.SuspendLayout()
        CType(Me.nudIlkBakiye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudKat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkDukkan
        '
        Me.chkDukkan.AutoSize = True
        Me.chkDukkan.Location = New System.Drawing.Point(160, 84)
        Me.chkDukkan.Name = "chkDukkan"
        Me.chkDukkan.Size = New System.Drawing.Size(64, 17)
        Me.chkDukkan.TabIndex = 6
        Me.chkDukkan.Text = "Dükkan"
        Me.chkDukkan.UseVisualStyleBackColor = True
        '
        'gbDaire
        '
        Me.gbDaire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDaire.Controls.Add(Me.txtAciklama)
        Me.gbDaire.Controls.Add(Me.Label5)
        Me.gbDaire.Controls.Add(Me.chkDukkan)
        Me.gbDaire.Controls.Add(Me.nudIlkBakiye)
        Me.gbDaire.Controls.Add(Me.Label4)
        Me.gbDaire.Controls.Add(Me.nudKat)
        Me.gbDaire.Controls.Add(Me.Label3)
        Me.gbDaire.Controls.Add(Me.txtKapiNo)
        Me.gbDaire.Controls.Add(Me.Label2)
        Me.gbDaire.Controls.Add(Me.txtBlokKodu)
        Me.gbDaire.Controls.Add(Me.Label1)
        Me.gbDaire.Location = New System.Drawing.Point(12, 12)
        Me.gbDaire.Name = "gbDaire"
        Me.gbDaire.Size = New System.Drawing.Size(260, 210)
        Me.gbDaire.TabIndex = 0
        Me.gbDaire.TabStop = False
        Me.gbDaire.Text = "Daire Bilgileri"
        '
        'txtAciklama
        '
        Me.txtAciklama.Location = New System.Drawing.Point(104, 133)
        Me.txtAciklama.Multiline = True
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(149, 71)
        Me.txtAciklama.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Açıklama:"
        '
        'nudIlkBakiye
        '
        Me.nudIlkBakiye.DecimalPlaces = 2
        Me.nudIlkBakiye.Location = New System.Drawing.Point(105, 107)
        Me.nudIlkBakiye.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nudIlkBakiye.Name = "nudIlkBakiye"
        Me.nudIlkBakiye.Size = New System.Drawing.Size(119, 20)
        Me.nudIlkBakiye.TabIndex = 8
        Me.nudIlkBakiye.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "İlk Bakiye:"
        '
        'nudKat
        '
        Me.nudKat.Location = New System.Drawing.Point(105, 81)
        Me.nudKat.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.nudKat.Name = "nudKat"
        Me.nudKat.Size = New System.Drawing.Size(49, 20)
        Me.nudKat.TabIndex = 5
        Me.nudKat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Kat:"
        '
        'txtKapiNo
        '
        Me.txtKapiNo.Location = New System.Drawing.Point(105, 55)
        Me.txtKapiNo.Name = "txtKapiNo"
        Me.txtKapiNo.Size = New System.Drawing.Size(149, 20)
        Me.txtKapiNo.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Kapı No:"
        '
        'txtBlokKodu
        '
        Me.txtBlokKodu.Enabled = False
        Me.txtBlokKodu.Location = New System.Drawing.Point(105, 29)
        Me.txtBlokKodu.Name = "txtBlokKodu"
        Me.txtBlokKodu.Size = New System.Drawing.Size(100, 20)
        Me.txtBlokKodu.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Blok Kodu:"
        '
        'btnIptal
        '
        Me.btnIptal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal.Location = New System.Drawing.Point(197, 229)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(75, 23)
        Me.btnIptal.TabIndex = 2
        Me.btnIptal.Text = "&İptal"
        Me.btnIptal.UseVisualStyleBackColor = True
        '
        'btnKaydet
        '
        Me.btnKaydet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKaydet.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKaydet.Location = New System.Drawing.Point(116, 229)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Size = New System.Drawing.Size(75, 23)
        Me.btnKaydet.TabIndex = 1
        Me.btnKaydet.Text = "&Kaydet"
        Me.btnKaydet.UseVisualStyleBackColor = True
        '
        'frmDaireTanitimi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 264)
        Me.Controls.Add(Me.gbDaire)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnKaydet)
        Me.KeyPreview = True
        Me.Name = "frmDaireTanitimi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yeni Daire Tanıtımı"
        Me.gbDaire.ResumeLayout(False)
        Me.gbDaire.PerformLayout()
        CType(Me.nudIlkBakiye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudKat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkDukkan As System.Windows.Forms.CheckBox
    Friend WithEvents gbDaire As System.Windows.Forms.GroupBox
    Friend WithEvents nudIlkBakiye As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudKat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKapiNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBlokKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnIptal As System.Windows.Forms.Button
    Friend WithEvents btnKaydet As System.Windows.Forms.Button
    Friend WithEvents txtAciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
