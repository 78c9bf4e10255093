<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVadedekiler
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
        Me.dgVadedekiler = New System.Windows.Forms.DataGridView
        Me.cParaID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAdi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cVade = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cOdemeTipi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cBelgeNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTahsilat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cOdeme = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgVadedekiler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgVadedekiler
        '
        Me.dgVadedekiler.AllowUserToAddRows = False
        Me.dgVadedekiler.AllowUserToDeleteRows = False
        Me.dgVadedekiler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cParaID, Me.cAdi, Me.cVade, Me.cOdemeTipi, Me.cBelgeNo, Me.cTahsilat, Me.cOdeme})
        Me.dgVadedekiler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVadedekiler.Name = "dgVadedekiler"
        Me.dgVadedekiler.ReadOnly = True
        Me.dgVadedekiler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgVadedekiler.TabIndex = 0
        '
        'cParaID
        '
        Me.cParaID.DataPropertyName = "ParaID"
        Me.cParaID.Name = "cParaID"
        Me.cParaID.Visible = False
        '
        'cAdi
        '
        Me.cAdi.DataPropertyName = "Adi"
        Me.cAdi.HeaderText = "Adı"
        Me.cAdi.Name = "cAdi"
        Me.cAdi.Width = 160
        '
        'cVade
        '
        Me.cVade.DataPropertyName = "Vade"
        Me.cVade.HeaderText = "Vade"
        Me.cVade.Name = "cVade"
        '
        'cOdemeTipi
        '
        Me.cOdemeTipi.DataPropertyName = "OdemeTipi"
        Me.cOdemeTipi.HeaderText = "Tipi"
        Me.cOdemeTipi.Name = "cOdemeTipi"
        '
        'cBelgeNo
        '
        Me.cBelgeNo.DataPropertyName = "BelgeNo"
        Me.cBelgeNo.HeaderText = "Belge No"
        Me.cBelgeNo.Name = "cBelgeNo"
        '
        'cTahsilat
        '
        Me.cTahsilat.DataPropertyName = "Tahsilat"
        Me.cTahsilat.HeaderText = "Tahsilat"
        Me.cTahsilat.Name = "cTahsilat"
        '
        'cOdeme
        '
        Me.cOdeme.DataPropertyName = "Odeme"
        Me.cOdeme.HeaderText = "Ödeme"
        Me.cOdeme.Name = "cOdeme"
        '
        'frmVadedekiler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 400)
        Me.Controls.Add(Me.dgVadedekiler)
        Me.KeyPreview = True
        Me.Name = "frmVadedekiler"
        Me.Text = "Vadedekiler Raporu"
        CType(Me.dgVadedekiler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgVadedekiler As System.Windows.Forms.DataGridView
    Friend WithEvents cParaID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAdi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOdemeTipi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBelgeNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTahsilat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOdeme As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
