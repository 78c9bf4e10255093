<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.ssMain = New System.Windows.Forms.StatusStrip
        Me.tssFirma = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssUser = New System.Windows.Forms.ToolStripStatusLabel
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.msMain = New System.Windows.Forms.MenuStrip
        Me.tvSite = New System.Windows.Forms.TreeView
        Me.UcUyeIslemleri = New Site.NET.ucUyeIslemleri
        Me.UcKasaIslemleri = New Site.NET.ucKasaIslemleri
        Me.pnlIslemler = New System.Windows.Forms.Panel
        Me.tsmSezon = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSezonIslemleri = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSiteIslemleri = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmGeriYukle = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmKullaniciEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSifreDegistir = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmCikis = New System.Windows.Forms.ToolStripMenuItem
        Me.ssMain.SuspendLayout()
        Me.msMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssMain
        '
        Me.ssMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssFirma, Me.tssUser})
        Me.ssMain.Location = New System.Drawing.Point(0, 544)
        Me.ssMain.Name = "ssMain"
        Me.ssMain.Size = New System.Drawing.Size(792, 22)
        Me.ssMain.TabIndex = 0
        '
        'tssFirma
        '
        Me.tssFirma.Name = "tssFirma"
        Me.tssFirma.Size = New System.Drawing.Size(0, 17)
        '
        'tssUser
        '
        Me.tssUser.Name = "tssUser"
        Me.tssUser.Size = New System.Drawing.Size(0, 17)
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Interval = 1000
        '
        'tvSite
        '
        Me.tvSite.Dock = System.Windows.Forms.DockStyle.Left
        Me.tvSite.Name = "tvSite"
        Me.tvSite.Size = New System.Drawing.Size(200, 498)
        Me.tvSite.TabIndex = 1
        '
        'UcUyeIslemleri
        '
        Me.UcUyeIslemleri.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcUyeIslemleri.Name = "UcUyeIslemleri"
        Me.UcUyeIslemleri.Size = New System.Drawing.Size(170, 150)
        Me.UcUyeIslemleri.TabIndex = 0
        '
        'UcKasaIslemleri
        '
        Me.UcKasaIslemleri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcKasaIslemleri.Name = "UcKasaIslemleri"
        Me.UcKasaIslemleri.TabIndex = 1
        '
        'pnlIslemler
        '
        Me.pnlIslemler.Controls.Add(Me.UcKasaIslemleri)
        Me.pnlIslemler.Controls.Add(Me.UcUyeIslemleri)
        Me.pnlIslemler.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlIslemler.Name = "pnlIslemler"
        Me.pnlIslemler.Size = New System.Drawing.Size(170, 498)
        Me.pnlIslemler.TabIndex = 2
        '
        'msMain
        '
        Me.msMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSezon})
        Me.msMain.Name = "msMain"
        '
        'tsmSezon
        '
        Me.tsmSezon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSezonIslemleri, Me.tsmSiteIslemleri, Me.tsmGeriYukle, Me.tsmKullaniciEkle, Me.tsmSifreDegistir, Me.tsmCikis})
        Me.tsmSezon.Name = "tsmSezon"
        Me.tsmSezon.Text = "&Sezon"
        '
        'tsmSezonIslemleri
        '
        Me.tsmSezonIslemleri.Name = "tsmSezonIslemleri"
        Me.tsmSezonIslemleri.Text = "Sezon &İşlemleri"
        '
        'tsmSiteIslemleri
        '
        Me.tsmSiteIslemleri.Name = "tsmSiteIslemleri"
        Me.tsmSiteIslemleri.Text = "Si&te İşlemleri"
        '
        'tsmGeriYukle
        '
        Me.tsmGeriYukle.Name = "tsmGeriYukle"
        Me.tsmGeriYukle.Text = "&Yedekten Geri Yükle"
        '
        'tsmKullaniciEkle
        '
        Me.tsmKullaniciEkle.Name = "tsmKullaniciEkle"
        Me.tsmKullaniciEkle.Text = "&Kullanıcı Ekle"
        '
        'tsmSifreDegistir
        '
        Me.tsmSifreDegistir.Name = "tsmSifreDegistir"
        Me.tsmSifreDegistir.Text = "Şifre &Değiştir"
        '
        'tsmCikis
        '
        Me.tsmCikis.Name = "tsmCikis"
        Me.tsmCikis.Text = "&Çıkış"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.pnlIslemler)
        Me.Controls.Add(Me.tvSite)
        Me.Controls.Add(Me.ssMain)
        Me.Controls.Add(Me.msMain)
        Me.MainMenuStrip = Me.msMain
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = "Site.NET3"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ssMain.ResumeLayout(False)
        Me.ssMain.PerformLayout()
        Me.msMain.ResumeLayout(False)
        Me.msMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ssMain As System.Windows.Forms.StatusStrip
    Friend WithEvents tssFirma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssUser As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents tvSite As System.Windows.Forms.TreeView
    Friend WithEvents UcUyeIslemleri As Site.NET.ucUyeIslemleri
    Friend WithEvents UcKasaIslemleri As Site.NET.ucKasaIslemleri
    Friend WithEvents pnlIslemler As System.Windows.Forms.Panel
    Friend WithEvents msMain As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmSezon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSezonIslemleri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSiteIslemleri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmGeriYukle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmKullaniciEkle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSifreDegistir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCikis As System.Windows.Forms.ToolStripMenuItem

End Class
