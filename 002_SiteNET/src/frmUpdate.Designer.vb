<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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
        Me.components = New System.ComponentModel.Container
        Me.pbBar = New System.Windows.Forms.ProgressBar
        Me.lblAciklama = New System.Windows.Forms.Label
        Me.btnIptal = New System.Windows.Forms.Button
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.bwWorker = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'pbBar
        '
        Me.pbBar.Location = New System.Drawing.Point(12, 36)
        Me.pbBar.Name = "pbBar"
        Me.pbBar.Size = New System.Drawing.Size(268, 15)
        Me.pbBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbBar.TabIndex = 0
        Me.pbBar.Value = 1
        '
        'lblAciklama
        '
        Me.lblAciklama.Location = New System.Drawing.Point(12, 9)
        Me.lblAciklama.Name = "lblAciklama"
        Me.lblAciklama.Size = New System.Drawing.Size(268, 24)
        Me.lblAciklama.TabIndex = 1
        Me.lblAciklama.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnIptal
        '
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnIptal.Location = New System.Drawing.Point(111, 57)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(75, 23)
        Me.btnIptal.TabIndex = 2
        Me.btnIptal.Text = "İ&ptal"
        Me.btnIptal.UseVisualStyleBackColor = True
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Enabled = True
        '
        'bwWorker
        '
        Me.bwWorker.WorkerSupportsCancellation = True
        '
        'frmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 88)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.lblAciklama)
        Me.Controls.Add(Me.pbBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmUpdate"
        Me.Opacity = 0.7
        Me.Text = "Site.Net3 Güncelleme.."
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAciklama As System.Windows.Forms.Label
    Private WithEvents pbBar As System.Windows.Forms.ProgressBar
    Private WithEvents btnIptal As System.Windows.Forms.Button
    Private WithEvents tmrUpdate As System.Windows.Forms.Timer
    Private WithEvents bwWorker As System.ComponentModel.BackgroundWorker
End Class
