<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSon
    Inherits System.Windows.Forms.UserControl
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents lblStage As System.Windows.Forms.Label
    Friend WithEvents pbBar As System.Windows.Forms.ProgressBar
    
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
        Me.pbBar = New System.Windows.Forms.ProgressBar
        Me.lblProgress = New System.Windows.Forms.Label
        Me.lblStage = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pbBar
        '
        Me.pbBar.Location = New System.Drawing.Point(72, 215)
        Me.pbBar.Name = "pbBar"
        Me.pbBar.Size = New System.Drawing.Size(271, 15)
        Me.pbBar.TabIndex = 10
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(67, 166)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(34, 13)
        Me.lblProgress.TabIndex = 9
        Me.lblProgress.Text = "İşlem:"
        '
        'lblStage
        '
        Me.lblStage.AutoSize = True
        Me.lblStage.Location = New System.Drawing.Point(67, 149)
        Me.lblStage.Name = "lblStage"
        Me.lblStage.Size = New System.Drawing.Size(39, 13)
        Me.lblStage.TabIndex = 8
        Me.lblStage.Text = "Bölüm:"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(33, 104)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(329, 13)
        Me.label2.TabIndex = 7
        Me.label2.Text = "Site Bilgileri Aidatlar ve Üye Borçları oluşturulurken lütfen bekleyiniz..."
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(33, 56)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(254, 22)
        Me.label1.TabIndex = 6
        Me.label1.Text = "Site Bilgileri Oluşturuluyor"
        '
        'ucSon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pbBar)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.lblStage)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Name = "ucSon"
        Me.Size = New System.Drawing.Size(418, 287)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
