<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFirmaIslemleri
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFirmaIslemleri))
        Me.gbCalismaAlani = New System.Windows.Forms.GroupBox
        Me.chkAktar = New System.Windows.Forms.CheckBox
        Me.btnSil = New System.Windows.Forms.Button
        Me.cbFirma = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.pbCalisma = New System.Windows.Forms.ProgressBar
        Me.btnOlustur = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblAciklama = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.gbCalismaAlani.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbCalismaAlani
        '
        Me.gbCalismaAlani.Controls.Add(Me.chkAktar)
        Me.gbCalismaAlani.Controls.Add(Me.btnSil)
        Me.gbCalismaAlani.Controls.Add(Me.cbFirma)
        Me.gbCalismaAlani.Controls.Add(Me.lblStatus)
        Me.gbCalismaAlani.Controls.Add(Me.pbCalisma)
        Me.gbCalismaAlani.Controls.Add(Me.btnOlustur)
        Me.gbCalismaAlani.Controls.Add(Me.Label2)
        Me.gbCalismaAlani.Controls.Add(Me.lblAciklama)
        Me.gbCalismaAlani.Controls.Add(Me.Label1)
        Me.gbCalismaAlani.Controls.Add(Me.PictureBox1)
        Me.gbCalismaAlani.Location = New System.Drawing.Point(12, 12)
        Me.gbCalismaAlani.Name = "gbCalismaAlani"
        Me.gbCalismaAlani.Size = New System.Drawing.Size(523, 344)
        Me.gbCalismaAlani.TabIndex = 6
        Me.gbCalismaAlani.TabStop = False
        Me.gbCalismaAlani.Text = "Sezon Bilgileri"
        '
        'chkAktar
        '
        Me.chkAktar.AutoSize = True
        Me.chkAktar.Checked = True
        Me.chkAktar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAktar.Location = New System.Drawing.Point(155, 112)
        Me.chkAktar.Name = "chkAktar"
        Me.chkAktar.Size = New System.Drawing.Size(259, 17)
        Me.chkAktar.TabIndex = 24
        Me.chkAktar.Text = "&Blok, Daire ve Üye tanımları yeni sezona aktarılsın"
        Me.chkAktar.UseVisualStyleBackColor = True
        '
        'btnSil
        '
        Me.btnSil.Location = New System.Drawing.Point(336, 83)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Size = New System.Drawing.Size(75, 23)
        Me.btnSil.TabIndex = 23
        Me.btnSil.Text = "&Sil"
        Me.btnSil.UseVisualStyleBackColor = True
        '
        'cbFirma
        '
        Me.cbFirma.FormattingEnabled = True
        Me.cbFirma.Location = New System.Drawing.Point(155, 57)
        Me.cbFirma.Name = "cbFirma"
        Me.cbFirma.Size = New System.Drawing.Size(337, 21)
        Me.cbFirma.TabIndex = 0
        '
        'lblStatus
        '
        Me.lblStatus.ForeColor = System.Drawing.Color.Maroon
        Me.lblStatus.Location = New System.Drawing.Point(152, 283)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(340, 13)
        Me.lblStatus.TabIndex = 21
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbCalisma
        '
        Me.pbCalisma.Location = New System.Drawing.Point(155, 299)
        Me.pbCalisma.Name = "pbCalisma"
        Me.pbCalisma.Size = New System.Drawing.Size(337, 23)
        Me.pbCalisma.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbCalisma.TabIndex = 20
        Me.pbCalisma.Visible = False
        '
        'btnOlustur
        '
        Me.btnOlustur.Location = New System.Drawing.Point(417, 83)
        Me.btnOlustur.Name = "btnOlustur"
        Me.btnOlustur.Size = New System.Drawing.Size(75, 23)
        Me.btnOlustur.TabIndex = 19
        Me.btnOlustur.Text = "&Oluştur"
        Me.btnOlustur.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(152, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Sezon Nedir?"
        '
        'lblAciklama
        '
        Me.lblAciklama.Location = New System.Drawing.Point(152, 155)
        Me.lblAciklama.Name = "lblAciklama"
        Me.lblAciklama.Size = New System.Drawing.Size(340, 96)
        Me.lblAciklama.TabIndex = 17
        Me.lblAciklama.Text = resources.GetString("lblAciklama.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(152, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Sezon Adını Belirleyiniz..."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(118, 303)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'frmFirmaIslemleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 366)
        Me.Controls.Add(Me.gbCalismaAlani)
        Me.KeyPreview = True
        Me.Name = "frmFirmaIslemleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sezon İşlemleri"
        Me.gbCalismaAlani.ResumeLayout(False)
        Me.gbCalismaAlani.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCalismaAlani As System.Windows.Forms.GroupBox
    Friend WithEvents pbCalisma As System.Windows.Forms.ProgressBar
    Friend WithEvents btnOlustur As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblAciklama As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cbFirma As System.Windows.Forms.ComboBox
    Friend WithEvents btnSil As System.Windows.Forms.Button
    Friend WithEvents chkAktar As System.Windows.Forms.CheckBox
End Class
