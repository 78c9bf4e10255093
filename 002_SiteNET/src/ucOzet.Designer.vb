<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucOzet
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
        Me.label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtOzet = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(30, 22)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(52, 22)
        Me.label1.TabIndex = 3
        Me.label1.Text = "Özet"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(31, 55)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(357, 32)
        Me.label2.TabIndex = 4
        Me.label2.Text = "Lütfen özeti kontrol edin ve hazır olduğunuzda işlemleri tamamlamak için Bitir tu" & _
            "şuna basın."
        '
        'txtOzet
        '
        Me.txtOzet.Location = New System.Drawing.Point(34, 90)
        Me.txtOzet.Multiline = True
        Me.txtOzet.Name = "txtOzet"
        Me.txtOzet.ReadOnly = True
        Me.txtOzet.Size = New System.Drawing.Size(362, 180)
        Me.txtOzet.TabIndex = 5
        '
        'ucOzet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtOzet)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Name = "ucOzet"
        Me.Size = New System.Drawing.Size(418, 287)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents txtOzet As System.Windows.Forms.TextBox

End Class
