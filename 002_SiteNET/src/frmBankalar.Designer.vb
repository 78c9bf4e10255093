<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBankalar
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
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.tsbKapat = New System.Windows.Forms.ToolStripButton
        Me.dgBankalar = New System.Windows.Forms.DataGridView
        Me.tsBar.SuspendLayout()
        CType(Me.dgBankalar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsBar
        '
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbKaydet, Me.tsbKapat})
        Me.tsBar.Name = "tsBar"
        '
        'tsbKaydet
        '
        Me.tsbKaydet.Name = "tsbKaydet"
        Me.tsbKaydet.Tag = "{F5}"
        Me.tsbKaydet.Text = "Kaydet-F5"
        '
        'tsbKapat
        '
        Me.tsbKapat.Name = "tsbKapat"
        Me.tsbKapat.Tag = "{ESC}"
        Me.tsbKapat.Text = "Kapat-ESC"
        '
        'dgBankalar
        '
        Me.dgBankalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgBankalar.Name = "dgBankalar"
        Me.dgBankalar.TabIndex = 1
        '
        'frmBankalar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 400)
        Me.Controls.Add(Me.dgBankalar)
        Me.Controls.Add(Me.tsBar)
        Me.KeyPreview = True
        Me.Name = "frmBankalar"
        Me.Text = "Bankalar Listesi"
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        CType(Me.dgBankalar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgBankalar As System.Windows.Forms.DataGridView
End Class
