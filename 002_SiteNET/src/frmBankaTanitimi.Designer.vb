<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBankaTanitimi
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
        Me.dgBanka = New System.Windows.Forms.DataGridView
        Me.dgPosFaiz = New System.Windows.Forms.DataGridView
        Me.tsBar.SuspendLayout()
        CType(Me.dgBanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPosFaiz, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'dgBanka
        '
        Me.dgBanka.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgBanka.Name = "dgBanka"
        Me.dgBanka.Size = New System.Drawing.Size(640, 200)
        Me.dgBanka.TabIndex = 1
        '
        'dgPosFaiz
        '
        Me.dgPosFaiz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPosFaiz.Name = "dgPosFaiz"
        Me.dgPosFaiz.TabIndex = 2
        '
        'frmBankaTanitimi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Controls.Add(Me.dgPosFaiz)
        Me.Controls.Add(Me.dgBanka)
        Me.Controls.Add(Me.tsBar)
        Me.KeyPreview = True
        Me.Name = "frmBankaTanitimi"
        Me.Text = "Banka Hesabı Tanıtımı"
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        CType(Me.dgBanka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPosFaiz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgBanka As System.Windows.Forms.DataGridView
    Friend WithEvents dgPosFaiz As System.Windows.Forms.DataGridView
End Class
