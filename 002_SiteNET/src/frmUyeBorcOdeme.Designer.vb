<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUyeBorcOdeme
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
        Me.dgUyeBorcOdeme = New System.Windows.Forms.DataGridView
        CType(Me.dgUyeBorcOdeme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgUyeBorcOdeme
        '
        Me.dgUyeBorcOdeme.AllowUserToAddRows = False
        Me.dgUyeBorcOdeme.AllowUserToDeleteRows = False
        Me.dgUyeBorcOdeme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUyeBorcOdeme.Name = "dgUyeBorcOdeme"
        Me.dgUyeBorcOdeme.ReadOnly = True
        Me.dgUyeBorcOdeme.TabIndex = 0
        '
        'frmUyeBorcOdeme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 360)
        Me.Controls.Add(Me.dgUyeBorcOdeme)
        Me.KeyPreview = True
        Me.Name = "frmUyeBorcOdeme"
        Me.Text = "Üye Borç Ödeme Raporu"
        CType(Me.dgUyeBorcOdeme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgUyeBorcOdeme As System.Windows.Forms.DataGridView
End Class
