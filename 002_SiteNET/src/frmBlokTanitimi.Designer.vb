<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBlokTanitimi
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
        Me.gbBlok = New System.Windows.Forms.GroupBox()
        Me.chkDukkan = New System.Windows.Forms.CheckBox()
        Me.chkTekKatli = New System.Windows.Forms.CheckBox()
        Me.nudKatBasiDaire = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.nudIlkKapiNo = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudIlkKat = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudKatSayisi = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBlokAdi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBlokKodu = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnIptal = New System.Windows.Forms.Button()
        Me.btnKaydet = New System.Windows.Forms.Button()
        Me.gbBlok.SuspendLayout()
        CType(Me.nudKatBasiDaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIlkKapiNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIlkKat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudKatSayisi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbBlok
        '
        Me.gbBlok.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBlok.Controls.Add(Me.chkDukkan)
        Me.gbBlok.Controls.Add(Me.chkTekKatli)
        Me.gbBlok.Controls.Add(Me.nudKatBasiDaire)
        Me.gbBlok.Controls.Add(Me.Label7)
        Me.gbBlok.Controls.Add(Me.nudIlkKapiNo)
        Me.gbBlok.Controls.Add(Me.Label5)
        Me.gbBlok.Controls.Add(Me.nudIlkKat)
        Me.gbBlok.Controls.Add(Me.Label4)
        Me.gbBlok.Controls.Add(Me.nudKatSayisi)
        Me.gbBlok.Controls.Add(Me.Label3)
        Me.gbBlok.Controls.Add(Me.txtBlokAdi)
        Me.gbBlok.Controls.Add(Me.Label2)
        Me.gbBlok.Controls.Add(Me.txtBlokKodu)
        Me.gbBlok.Controls.Add(Me.Label1)
        Me.gbBlok.Location = New System.Drawing.Point(12, 12)
        Me.gbBlok.Name = "gbBlok"
        Me.gbBlok.Size = New System.Drawing.Size(260, 210)
        Me.gbBlok.TabIndex = 0
        Me.gbBlok.TabStop = False
        Me.gbBlok.Text = "Blok Bilgileri"
        '
        'chkDukkan
        '
        Me.chkDukkan.AutoSize = True
        Me.chkDukkan.Location = New System.Drawing.Point(105, 185)
        Me.chkDukkan.Name = "chkDukkan"
        Me.chkDukkan.Size = New System.Drawing.Size(64, 17)
        Me.chkDukkan.TabIndex = 15
        Me.chkDukkan.Text = "Dükkan"
        Me.chkDukkan.UseVisualStyleBackColor = True
        '
        'chkTekKatli
        '
        Me.chkTekKatli.AutoSize = True
        Me.chkTekKatli.Location = New System.Drawing.Point(25, 185)
        Me.chkTekKatli.Name = "chkTekKatli"
        Me.chkTekKatli.Size = New System.Drawing.Size(68, 17)
        Me.chkTekKatli.TabIndex = 14
        Me.chkTekKatli.Text = "Tek Katlı"
        Me.chkTekKatli.UseVisualStyleBackColor = True
        '
        'nudKatBasiDaire
        '
        Me.nudKatBasiDaire.Location = New System.Drawing.Point(105, 159)
        Me.nudKatBasiDaire.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudKatBasiDaire.Name = "nudKatBasiDaire"
        Me.nudKatBasiDaire.Size = New System.Drawing.Size(49, 20)
        Me.nudKatBasiDaire.TabIndex = 13
        Me.nudKatBasiDaire.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudKatBasiDaire.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 161)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Kat Başı Daire:"
        '
        'nudIlkKapiNo
        '
        Me.nudIlkKapiNo.Location = New System.Drawing.Point(105, 133)
        Me.nudIlkKapiNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIlkKapiNo.Name = "nudIlkKapiNo"
        Me.nudIlkKapiNo.Size = New System.Drawing.Size(49, 20)
        Me.nudIlkKapiNo.TabIndex = 9
        Me.nudIlkKapiNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIlkKapiNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "İlk Kapı No:"
        '
        'nudIlkKat
        '
        Me.nudIlkKat.Location = New System.Drawing.Point(105, 107)
        Me.nudIlkKat.Name = "nudIlkKat"
        Me.nudIlkKat.Size = New System.Drawing.Size(49, 20)
        Me.nudIlkKat.TabIndex = 7
        Me.nudIlkKat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIlkKat.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "İlk Kat:"
        '
        'nudKatSayisi
        '
        Me.nudKatSayisi.Location = New System.Drawing.Point(105, 81)
        Me.nudKatSayisi.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudKatSayisi.Name = "nudKatSayisi"
        Me.nudKatSayisi.Size = New System.Drawing.Size(49, 20)
        Me.nudKatSayisi.TabIndex = 5
        Me.nudKatSayisi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudKatSayisi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Kat Sayısı:"
        '
        'txtBlokAdi
        '
        Me.txtBlokAdi.Location = New System.Drawing.Point(105, 55)
        Me.txtBlokAdi.Name = "txtBlokAdi"
        Me.txtBlokAdi.Size = New System.Drawing.Size(149, 20)
        Me.txtBlokAdi.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Blok Adı:"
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
        Me.btnIptal.TabIndex = 1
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
        Me.btnKaydet.TabIndex = 2
        Me.btnKaydet.Text = "&Kaydet"
        Me.btnKaydet.UseVisualStyleBackColor = True
        '
        'frmBlokTanitimi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnIptal
        Me.ClientSize = New System.Drawing.Size(284, 264)
        Me.Controls.Add(Me.btnKaydet)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.gbBlok)
        Me.KeyPreview = True
        Me.Name = "frmBlokTanitimi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yeni Blok Bilgileri"
        Me.gbBlok.ResumeLayout(False)
        Me.gbBlok.PerformLayout()
        CType(Me.nudKatBasiDaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIlkKapiNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIlkKat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudKatSayisi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbBlok As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBlokKodu As System.Windows.Forms.TextBox
    Friend WithEvents txtBlokAdi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudKatSayisi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkDukkan As System.Windows.Forms.CheckBox
    Friend WithEvents chkTekKatli As System.Windows.Forms.CheckBox
    Friend WithEvents btnIptal As System.Windows.Forms.Button
    Friend WithEvents btnKaydet As System.Windows.Forms.Button
    Private WithEvents nudIlkKat As System.Windows.Forms.NumericUpDown
    Private WithEvents nudIlkKapiNo As System.Windows.Forms.NumericUpDown
    Private WithEvents nudKatBasiDaire As System.Windows.Forms.NumericUpDown
End Class
