<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCekSenetSecenek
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCekSenetSecenek))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbKarsiliksiz = New System.Windows.Forms.RadioButton
        Me.rbCiroEdildi = New System.Windows.Forms.RadioButton
        Me.rbBankada = New System.Windows.Forms.RadioButton
        Me.rbVadede = New System.Windows.Forms.RadioButton
        Me.rbTahsilat = New System.Windows.Forms.RadioButton
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbYardim = New System.Windows.Forms.ToolStripButton
        Me.gbCiro = New System.Windows.Forms.GroupBox
        Me.cbKasa = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.gbTahsilat = New System.Windows.Forms.GroupBox
        Me.dtTarih = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbBanka = New System.Windows.Forms.GroupBox
        Me.cbBanka = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.tsBar.SuspendLayout()
        Me.gbCiro.SuspendLayout()
        Me.gbTahsilat.SuspendLayout()
        Me.gbBanka.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbKarsiliksiz)
        Me.GroupBox1.Controls.Add(Me.rbCiroEdildi)
        Me.GroupBox1.Controls.Add(Me.rbBankada)
        Me.GroupBox1.Controls.Add(Me.rbVadede)
        Me.GroupBox1.Controls.Add(Me.rbTahsilat)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'rbKarsiliksiz
        '
        resources.ApplyResources(Me.rbKarsiliksiz, "rbKarsiliksiz")
        Me.rbKarsiliksiz.Name = "rbKarsiliksiz"
        Me.rbKarsiliksiz.UseVisualStyleBackColor = True
        '
        'rbCiroEdildi
        '
        resources.ApplyResources(Me.rbCiroEdildi, "rbCiroEdildi")
        Me.rbCiroEdildi.Name = "rbCiroEdildi"
        Me.rbCiroEdildi.UseVisualStyleBackColor = True
        '
        'rbBankada
        '
        resources.ApplyResources(Me.rbBankada, "rbBankada")
        Me.rbBankada.Name = "rbBankada"
        Me.rbBankada.UseVisualStyleBackColor = True
        '
        'rbVadede
        '
        resources.ApplyResources(Me.rbVadede, "rbVadede")
        Me.rbVadede.Name = "rbVadede"
        Me.rbVadede.UseVisualStyleBackColor = True
        '
        'rbTahsilat
        '
        resources.ApplyResources(Me.rbTahsilat, "rbTahsilat")
        Me.rbTahsilat.Checked = True
        Me.rbTahsilat.Name = "rbTahsilat"
        Me.rbTahsilat.TabStop = True
        Me.rbTahsilat.UseVisualStyleBackColor = True
        '
        'tsBar
        '
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripButton, Me.tsbKapat, Me.ToolStripSeparator1, Me.tsbYardim})
        resources.ApplyResources(Me.tsBar, "tsBar")
        Me.tsBar.Name = "tsBar"
        '
        'SaveToolStripButton
        '
        resources.ApplyResources(Me.SaveToolStripButton, "SaveToolStripButton")
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Tag = "{F5}"
        '
        'tsbKapat
        '
        Me.tsbKapat.Image = My.Resources.Resources.Kapat
        resources.ApplyResources(Me.tsbKapat, "tsbKapat")
        Me.tsbKapat.Name = "tsbKapat"
        Me.tsbKapat.Tag = "{ESC}"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'tsbYardim
        '
        resources.ApplyResources(Me.tsbYardim, "tsbYardim")
        Me.tsbYardim.Name = "tsbYardim"
        '
        'gbCiro
        '
        Me.gbCiro.Controls.Add(Me.cbKasa)
        Me.gbCiro.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.gbCiro, "gbCiro")
        Me.gbCiro.Name = "gbCiro"
        Me.gbCiro.TabStop = False
        '
        'cbKasa
        '
        Me.cbKasa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKasa.FormattingEnabled = True
        resources.ApplyResources(Me.cbKasa, "cbKasa")
        Me.cbKasa.Name = "cbKasa"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'gbTahsilat
        '
        Me.gbTahsilat.Controls.Add(Me.dtTarih)
        Me.gbTahsilat.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.gbTahsilat, "gbTahsilat")
        Me.gbTahsilat.Name = "gbTahsilat"
        Me.gbTahsilat.TabStop = False
        '
        'dtTarih
        '
        Me.dtTarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtTarih, "dtTarih")
        Me.dtTarih.Name = "dtTarih"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'gbBanka
        '
        Me.gbBanka.Controls.Add(Me.cbBanka)
        Me.gbBanka.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.gbBanka, "gbBanka")
        Me.gbBanka.Name = "gbBanka"
        Me.gbBanka.TabStop = False
        '
        'cbBanka
        '
        Me.cbBanka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBanka.FormattingEnabled = True
        resources.ApplyResources(Me.cbBanka, "cbBanka")
        Me.cbBanka.Name = "cbBanka"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'frmCekSenetSecenek
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbCiro)
        Me.Controls.Add(Me.gbBanka)
        Me.Controls.Add(Me.gbTahsilat)
        Me.Controls.Add(Me.tsBar)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.Name = "frmCekSenetSecenek"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        Me.gbCiro.ResumeLayout(False)
        Me.gbCiro.PerformLayout()
        Me.gbTahsilat.ResumeLayout(False)
        Me.gbTahsilat.PerformLayout()
        Me.gbBanka.ResumeLayout(False)
        Me.gbBanka.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTahsilat As System.Windows.Forms.RadioButton
    Friend WithEvents rbKarsiliksiz As System.Windows.Forms.RadioButton
    Friend WithEvents rbCiroEdildi As System.Windows.Forms.RadioButton
    Friend WithEvents rbBankada As System.Windows.Forms.RadioButton
    Friend WithEvents rbVadede As System.Windows.Forms.RadioButton
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbYardim As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbCiro As System.Windows.Forms.GroupBox
    Friend WithEvents cbKasa As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gbTahsilat As System.Windows.Forms.GroupBox
    Friend WithEvents dtTarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbBanka As System.Windows.Forms.GroupBox
    Friend WithEvents cbBanka As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
