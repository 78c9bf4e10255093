<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSiteIslemleri
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Friend WithEvents tsSil As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsKaydet As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsRapor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents tblBlok As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents gbBlok As System.Windows.Forms.GroupBox
    Friend WithEvents gbDaire As System.Windows.Forms.GroupBox
    Friend WithEvents tblDaire As System.Data.DataTable
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents dgDaire As System.Windows.Forms.DataGridView
    Friend WithEvents ssStript As System.Windows.Forms.StatusStrip
    Friend WithEvents tcSite As System.Windows.Forms.TabControl
    Friend WithEvents tpBlok As System.Windows.Forms.TabPage
    Friend WithEvents dgBlok As System.Windows.Forms.DataGridView
    Friend WithEvents tpSite As System.Windows.Forms.TabPage
    Friend WithEvents gbSiteBilgileri As System.Windows.Forms.GroupBox
    Friend WithEvents txtSiteAdi As System.Windows.Forms.TextBox
    Friend WithEvents AdresTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IlIlceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MahalleKoyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CaddeSokakTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TelefonTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents YoneticiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents tblSite As System.Data.DataTable
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    Friend WithEvents tpParametreler As System.Windows.Forms.TabPage
    Friend WithEvents chkFaiz As System.Windows.Forms.CheckBox
    Friend WithEvents chkYuvarla As System.Windows.Forms.CheckBox
    Friend WithEvents tblTahakkuk As System.Data.DataTable
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn29 As System.Data.DataColumn
    Friend WithEvents DataColumn30 As System.Data.DataColumn
    Friend WithEvents DataColumn31 As System.Data.DataColumn
    Friend WithEvents DataColumn32 As System.Data.DataColumn
    Friend WithEvents DataColumn33 As System.Data.DataColumn
    Friend WithEvents gbTahakkuk As System.Windows.Forms.GroupBox
    Friend WithEvents dgTahakkuk As System.Windows.Forms.DataGridView
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents udOran As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tblSystem As System.Data.DataTable
    Friend WithEvents DataColumn34 As System.Data.DataColumn
    Friend WithEvents DataColumn35 As System.Data.DataColumn
    Friend WithEvents DataColumn36 As System.Data.DataColumn
    Friend WithEvents DataColumn37 As System.Data.DataColumn
    Friend WithEvents DataColumn38 As System.Data.DataColumn
    Friend WithEvents cTahakkukID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TahakkukDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BirimFiyatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AciklamaDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GunDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaizDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpGelirler As System.Windows.Forms.TabPage
    Friend WithEvents gbUyeBorc As System.Windows.Forms.GroupBox
    Friend WithEvents dgUyeBorc As System.Windows.Forms.DataGridView
    Friend WithEvents tblUyeBorc As System.Data.DataTable
    Friend WithEvents DataColumn39 As System.Data.DataColumn
    Friend WithEvents DataColumn40 As System.Data.DataColumn
    Friend WithEvents DataColumn41 As System.Data.DataColumn
    Friend WithEvents DataColumn42 As System.Data.DataColumn
    Friend WithEvents DataColumn43 As System.Data.DataColumn
    Friend WithEvents gbUyeDefteri As System.Windows.Forms.GroupBox
    Friend WithEvents DataColumn45 As System.Data.DataColumn
    Friend WithEvents tblUyeDefteri As System.Data.DataTable
    Friend WithEvents DataColumn44 As System.Data.DataColumn
    Friend WithEvents DataColumn46 As System.Data.DataColumn
    Friend WithEvents DataColumn47 As System.Data.DataColumn
    Friend WithEvents DataColumn48 As System.Data.DataColumn
    Friend WithEvents DataColumn49 As System.Data.DataColumn
    Friend WithEvents DataColumn50 As System.Data.DataColumn
    Friend WithEvents DataColumn51 As System.Data.DataColumn
    Friend WithEvents DataColumn52 As System.Data.DataColumn
    Friend WithEvents DataColumn53 As System.Data.DataColumn
    Friend WithEvents DataColumn54 As System.Data.DataColumn
    Friend WithEvents DataColumn55 As System.Data.DataColumn
    Friend WithEvents tcUyeDefteri As System.Windows.Forms.TabControl
    Friend WithEvents tpUyeDefteri As System.Windows.Forms.TabPage
    Friend WithEvents dgUyeDefteri As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblAdiSoyadi As System.Windows.Forms.Label
    Friend WithEvents lblAdres As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblIsTelefonu As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblEvTelefonu As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblCepTelefonu As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblKimlikNo As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tpDairedekiler As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BlokAdiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cKatSayisi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIlkKat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cKatBasiDaire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIlkKapiNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTekkat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cDukkan As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tblKisi As System.Data.DataTable
    Friend WithEvents DataColumn56 As System.Data.DataColumn
    Friend WithEvents DataColumn57 As System.Data.DataColumn
    Friend WithEvents DataColumn58 As System.Data.DataColumn
    Friend WithEvents DataColumn59 As System.Data.DataColumn
    Friend WithEvents DataColumn60 As System.Data.DataColumn
    Friend WithEvents DataColumn61 As System.Data.DataColumn
    Friend WithEvents DataColumn62 As System.Data.DataColumn
    Friend WithEvents DataColumn63 As System.Data.DataColumn
    Friend WithEvents DataColumn64 As System.Data.DataColumn
    Friend WithEvents DataColumn65 As System.Data.DataColumn
    Friend WithEvents DataColumn66 As System.Data.DataColumn
    Friend WithEvents DataColumn67 As System.Data.DataColumn
    Friend WithEvents DataColumn68 As System.Data.DataColumn
    Friend WithEvents DataColumn69 As System.Data.DataColumn
    Friend WithEvents DataColumn70 As System.Data.DataColumn
    Friend WithEvents DataColumn71 As System.Data.DataColumn
    Friend WithEvents DataColumn72 As System.Data.DataColumn
    Friend WithEvents DataColumn73 As System.Data.DataColumn
    Friend WithEvents DataColumn74 As System.Data.DataColumn
    Friend WithEvents DataColumn75 As System.Data.DataColumn
    Friend WithEvents DataColumn76 As System.Data.DataColumn
    Friend WithEvents DataColumn77 As System.Data.DataColumn
    Friend WithEvents DataColumn78 As System.Data.DataColumn
    Friend WithEvents DataColumn79 As System.Data.DataColumn
    Friend WithEvents DataColumn80 As System.Data.DataColumn
    Friend WithEvents DataColumn81 As System.Data.DataColumn
    Friend WithEvents DataColumn82 As System.Data.DataColumn
    Friend WithEvents DataColumn83 As System.Data.DataColumn
    Friend WithEvents DataColumn84 As System.Data.DataColumn
    Friend WithEvents DataColumn85 As System.Data.DataColumn
    Friend WithEvents DataColumn86 As System.Data.DataColumn
    Friend WithEvents DataColumn87 As System.Data.DataColumn
    Friend WithEvents DataColumn88 As System.Data.DataColumn
    Friend WithEvents DataColumn89 As System.Data.DataColumn
    Friend WithEvents DataColumn90 As System.Data.DataColumn
    Friend WithEvents DataColumn91 As System.Data.DataColumn
    Friend WithEvents dgKisi As System.Windows.Forms.DataGridView
    Friend WithEvents cDaireID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SoyadiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KimlikNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BabaAdiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnaAdiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OncekiSoyadiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DogumYeriDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DogumTarihiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CinsiyetiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CuzdanSeriDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CuzdanNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CuzdanKayitNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IlDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IlceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MahalleDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CiltNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AileSiraNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BireySiraNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VerildigiYerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VerilisTarihiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VerilisNedeniDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUyrugu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MedeniHaliDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDini As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KanGrubuDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EvAdresiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsAdresiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EvTelDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsTelDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CepTelDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAileReisi As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cDaireSahibi As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MeslegiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlakaNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ssUyeDefteri As System.Windows.Forms.StatusStrip
    Friend WithEvents tssAciklama As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssBorc As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssFaiz As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssToplam As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssOdenen As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssKalan As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tblPara As System.Data.DataTable
    Friend WithEvents DataColumn92 As System.Data.DataColumn
    Friend WithEvents DataColumn93 As System.Data.DataColumn
    Friend WithEvents DataColumn94 As System.Data.DataColumn
    Friend WithEvents DataColumn95 As System.Data.DataColumn
    Friend WithEvents DataColumn96 As System.Data.DataColumn
    Friend WithEvents DataColumn97 As System.Data.DataColumn
    Friend WithEvents DataColumn98 As System.Data.DataColumn
    Friend WithEvents dgPara As System.Windows.Forms.DataGridView
    Friend WithEvents ssParaStript As System.Windows.Forms.StatusStrip
    Friend WithEvents tssParaAciklama As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssTahsilat As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssIskonto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssNone As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsTahsilat As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsTahsilatAyrac As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataColumn99 As System.Data.DataColumn
    Friend WithEvents DataColumn100 As System.Data.DataColumn
    Friend WithEvents DataColumn101 As System.Data.DataColumn
    Friend WithEvents DataColumn102 As System.Data.DataColumn
    Friend WithEvents DataColumn103 As System.Data.DataColumn
    Friend WithEvents cBlokID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KapiNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IlkBakiyeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDaireDaireSahibi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cKimlikNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEvTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIsTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCepTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DukkanDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AvukattaDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IslemTarihiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IslemMiktariDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AciklamaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataColumn104 As System.Data.DataColumn
    Friend WithEvents lblGecikenBorc As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblNetBakiye As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblTahsilatToplami As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblBorcToplami As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataColumn105 As System.Data.DataColumn
    Friend WithEvents DataColumn106 As System.Data.DataColumn
    Friend WithEvents tblDaireTahakkuk As System.Data.DataTable
    Friend WithEvents DataColumn107 As System.Data.DataColumn
    Friend WithEvents DataColumn108 As System.Data.DataColumn
    Friend WithEvents DataColumn109 As System.Data.DataColumn
    Friend WithEvents DataColumn110 As System.Data.DataColumn
    Friend WithEvents DataColumn111 As System.Data.DataColumn
    Friend WithEvents DataColumn112 As System.Data.DataColumn
    Friend WithEvents DataColumn113 As System.Data.DataColumn
    Friend WithEvents DataColumn114 As System.Data.DataColumn
    Friend WithEvents DataColumn115 As System.Data.DataColumn
    Friend WithEvents DataColumn116 As System.Data.DataColumn
    Friend WithEvents DataColumn117 As System.Data.DataColumn
    Friend WithEvents tblGelir As System.Data.DataTable
    Friend WithEvents DataColumn118 As System.Data.DataColumn
    Friend WithEvents DataColumn119 As System.Data.DataColumn
    Friend WithEvents DataColumn120 As System.Data.DataColumn
    Friend WithEvents DataColumn121 As System.Data.DataColumn
    Friend WithEvents DataColumn122 As System.Data.DataColumn
    Friend WithEvents DataColumn123 As System.Data.DataColumn
    Friend WithEvents DataColumn124 As System.Data.DataColumn
    Friend WithEvents dgDaireTahakkuk As System.Windows.Forms.DataGridView
    Friend WithEvents cKayitID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TarihDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IlkEndexDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SonEndexDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BirimFiyatDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TutarDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaizOraniDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToplamDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AciklamaDataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OdemeTarihiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOdendi As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cUyeBorcID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TarihDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAGelirID As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents BorcTipiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AciklamaDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiktarDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBorcVade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFaiz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTarih As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cGelirID As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents BorcTipiDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AciklamaDataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiktarDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaizDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToplamDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OdenenDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cKalan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents llPassword As System.Windows.Forms.LinkLabel
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmMakbuzKes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TarihDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BelgeNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AciklamaDataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiktarDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IskontoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OdemeTipiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cParaID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpUyeTahsilat As System.Windows.Forms.TabPage
    Friend WithEvents tpTahakkuklar As System.Windows.Forms.TabPage
    Friend WithEvents pdDialog As System.Windows.Forms.PrintDialog

    Public bytProcessMode As Byte
    Public lngItemID As Long
    Private taGelir As System.Data.SqlClient.SqlDataAdapter
    Private cbGelir As System.Data.SqlClient.SqlCommandBuilder
    Private taBlok As System.Data.SqlClient.SqlDataAdapter
    Private cbBlok As System.Data.SqlClient.SqlCommandBuilder
    Private taDaire As System.Data.SqlClient.SqlDataAdapter
    Private cbDaire As System.Data.SqlClient.SqlCommandBuilder
    Private taSite As System.Data.SqlClient.SqlDataAdapter
    Private cbSite As System.Data.SqlClient.SqlCommandBuilder
    Private taSystem As System.Data.SqlClient.SqlDataAdapter
    Private cbSystem As System.Data.SqlClient.SqlCommandBuilder
    Private taTahakkuk As System.Data.SqlClient.SqlDataAdapter
    Private cbTahakkuk As System.Data.SqlClient.SqlCommandBuilder
    Private taDaireTahakkuk As System.Data.SqlClient.SqlDataAdapter
    Private cbDaireTahakkuk As System.Data.SqlClient.SqlCommandBuilder
    Private taUyeBorc As System.Data.SqlClient.SqlDataAdapter
    Private cbUyeBorc As System.Data.SqlClient.SqlCommandBuilder
    Private taUyeDefteri As System.Data.SqlClient.SqlDataAdapter
    Private cbUyeDefteri As System.Data.SqlClient.SqlCommandBuilder
    Private taKisi As System.Data.SqlClient.SqlDataAdapter
    Private cbKisi As System.Data.SqlClient.SqlCommandBuilder
    Private taPara As System.Data.SqlClient.SqlDataAdapter
    Private cbPara As System.Data.SqlClient.SqlCommandBuilder
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim SiteAdiLabel As System.Windows.Forms.Label
        Dim AdresLabel As System.Windows.Forms.Label
        Dim IlIlceLabel As System.Windows.Forms.Label
        Dim MahalleKoyLabel As System.Windows.Forms.Label
        Dim CaddeSokakLabel As System.Windows.Forms.Label
        Dim TelefonLabel As System.Windows.Forms.Label
        Dim FaxLabel As System.Windows.Forms.Label
        Dim YoneticiLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSiteIslemleri))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsSil = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsKaydet = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.tsTahsilat = New System.Windows.Forms.ToolStripButton
        Me.tsTahsilatAyrac = New System.Windows.Forms.ToolStripSeparator
        Me.tsRapor = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsKapat = New System.Windows.Forms.ToolStripButton
        Me.dsSite = New System.Data.DataSet
        Me.tblBlok = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.tblDaire = New System.Data.DataTable
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn99 = New System.Data.DataColumn
        Me.DataColumn100 = New System.Data.DataColumn
        Me.DataColumn101 = New System.Data.DataColumn
        Me.DataColumn102 = New System.Data.DataColumn
        Me.DataColumn103 = New System.Data.DataColumn
        Me.tblSite = New System.Data.DataTable
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.tblTahakkuk = New System.Data.DataTable
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.tblSystem = New System.Data.DataTable
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.DataColumn36 = New System.Data.DataColumn
        Me.DataColumn37 = New System.Data.DataColumn
        Me.DataColumn38 = New System.Data.DataColumn
        Me.tblUyeBorc = New System.Data.DataTable
        Me.DataColumn39 = New System.Data.DataColumn
        Me.DataColumn40 = New System.Data.DataColumn
        Me.DataColumn41 = New System.Data.DataColumn
        Me.DataColumn42 = New System.Data.DataColumn
        Me.DataColumn43 = New System.Data.DataColumn
        Me.DataColumn45 = New System.Data.DataColumn
        Me.DataColumn105 = New System.Data.DataColumn
        Me.DataColumn116 = New System.Data.DataColumn
        Me.tblUyeDefteri = New System.Data.DataTable
        Me.DataColumn44 = New System.Data.DataColumn
        Me.DataColumn46 = New System.Data.DataColumn
        Me.DataColumn47 = New System.Data.DataColumn
        Me.DataColumn48 = New System.Data.DataColumn
        Me.DataColumn49 = New System.Data.DataColumn
        Me.DataColumn50 = New System.Data.DataColumn
        Me.DataColumn51 = New System.Data.DataColumn
        Me.DataColumn52 = New System.Data.DataColumn
        Me.DataColumn53 = New System.Data.DataColumn
        Me.DataColumn54 = New System.Data.DataColumn
        Me.DataColumn55 = New System.Data.DataColumn
        Me.DataColumn104 = New System.Data.DataColumn
        Me.DataColumn106 = New System.Data.DataColumn
        Me.DataColumn117 = New System.Data.DataColumn
        Me.tblKisi = New System.Data.DataTable
        Me.DataColumn56 = New System.Data.DataColumn
        Me.DataColumn57 = New System.Data.DataColumn
        Me.DataColumn58 = New System.Data.DataColumn
        Me.DataColumn59 = New System.Data.DataColumn
        Me.DataColumn60 = New System.Data.DataColumn
        Me.DataColumn61 = New System.Data.DataColumn
        Me.DataColumn62 = New System.Data.DataColumn
        Me.DataColumn63 = New System.Data.DataColumn
        Me.DataColumn64 = New System.Data.DataColumn
        Me.DataColumn65 = New System.Data.DataColumn
        Me.DataColumn66 = New System.Data.DataColumn
        Me.DataColumn67 = New System.Data.DataColumn
        Me.DataColumn68 = New System.Data.DataColumn
        Me.DataColumn69 = New System.Data.DataColumn
        Me.DataColumn70 = New System.Data.DataColumn
        Me.DataColumn71 = New System.Data.DataColumn
        Me.DataColumn72 = New System.Data.DataColumn
        Me.DataColumn73 = New System.Data.DataColumn
        Me.DataColumn74 = New System.Data.DataColumn
        Me.DataColumn75 = New System.Data.DataColumn
        Me.DataColumn76 = New System.Data.DataColumn
        Me.DataColumn77 = New System.Data.DataColumn
        Me.DataColumn78 = New System.Data.DataColumn
        Me.DataColumn79 = New System.Data.DataColumn
        Me.DataColumn80 = New System.Data.DataColumn
        Me.DataColumn81 = New System.Data.DataColumn
        Me.DataColumn82 = New System.Data.DataColumn
        Me.DataColumn83 = New System.Data.DataColumn
        Me.DataColumn84 = New System.Data.DataColumn
        Me.DataColumn85 = New System.Data.DataColumn
        Me.DataColumn86 = New System.Data.DataColumn
        Me.DataColumn87 = New System.Data.DataColumn
        Me.DataColumn88 = New System.Data.DataColumn
        Me.DataColumn89 = New System.Data.DataColumn
        Me.DataColumn90 = New System.Data.DataColumn
        Me.DataColumn91 = New System.Data.DataColumn
        Me.tblPara = New System.Data.DataTable
        Me.DataColumn92 = New System.Data.DataColumn
        Me.DataColumn93 = New System.Data.DataColumn
        Me.DataColumn94 = New System.Data.DataColumn
        Me.DataColumn95 = New System.Data.DataColumn
        Me.DataColumn96 = New System.Data.DataColumn
        Me.DataColumn97 = New System.Data.DataColumn
        Me.DataColumn98 = New System.Data.DataColumn
        Me.tblDaireTahakkuk = New System.Data.DataTable
        Me.DataColumn107 = New System.Data.DataColumn
        Me.DataColumn108 = New System.Data.DataColumn
        Me.DataColumn109 = New System.Data.DataColumn
        Me.DataColumn110 = New System.Data.DataColumn
        Me.DataColumn111 = New System.Data.DataColumn
        Me.DataColumn112 = New System.Data.DataColumn
        Me.DataColumn113 = New System.Data.DataColumn
        Me.DataColumn114 = New System.Data.DataColumn
        Me.DataColumn115 = New System.Data.DataColumn
        Me.DataColumn121 = New System.Data.DataColumn
        Me.DataColumn122 = New System.Data.DataColumn
        Me.DataColumn123 = New System.Data.DataColumn
        Me.DataColumn124 = New System.Data.DataColumn
        Me.tblGelir = New System.Data.DataTable
        Me.DataColumn118 = New System.Data.DataColumn
        Me.DataColumn119 = New System.Data.DataColumn
        Me.DataColumn120 = New System.Data.DataColumn
        Me.lblBaslik = New System.Windows.Forms.Label
        Me.gbBlok = New System.Windows.Forms.GroupBox
        Me.tcSite = New System.Windows.Forms.TabControl
        Me.tpBlok = New System.Windows.Forms.TabPage
        Me.dgBlok = New System.Windows.Forms.DataGridView
        Me.BlokAdiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKatSayisi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIlkKat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKatBasiDaire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIlkKapiNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTekkat = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cDukkan = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.tpSite = New System.Windows.Forms.TabPage
        Me.gbSiteBilgileri = New System.Windows.Forms.GroupBox
        Me.txtSiteAdi = New System.Windows.Forms.TextBox
        Me.bsSite = New System.Windows.Forms.BindingSource(Me.components)
        Me.AdresTextBox = New System.Windows.Forms.TextBox
        Me.IlIlceTextBox = New System.Windows.Forms.TextBox
        Me.MahalleKoyTextBox = New System.Windows.Forms.TextBox
        Me.CaddeSokakTextBox = New System.Windows.Forms.TextBox
        Me.TelefonTextBox = New System.Windows.Forms.TextBox
        Me.FaxTextBox = New System.Windows.Forms.TextBox
        Me.YoneticiTextBox = New System.Windows.Forms.TextBox
        Me.tpParametreler = New System.Windows.Forms.TabPage
        Me.llPassword = New System.Windows.Forms.LinkLabel
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.bsSystem = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.udOran = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbTahakkuk = New System.Windows.Forms.GroupBox
        Me.dgTahakkuk = New System.Windows.Forms.DataGridView
        Me.cTahakkukID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TahakkukDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BirimFiyatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AciklamaDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GunDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaizDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkFaiz = New System.Windows.Forms.CheckBox
        Me.chkYuvarla = New System.Windows.Forms.CheckBox
        Me.tpGelirler = New System.Windows.Forms.TabPage
        Me.gbUyeBorc = New System.Windows.Forms.GroupBox
        Me.dgUyeBorc = New System.Windows.Forms.DataGridView
        Me.cUyeBorcID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TarihDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAGelirID = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.BorcTipiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AciklamaDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MiktarDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cBorcVade = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFaiz = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbDaire = New System.Windows.Forms.GroupBox
        Me.dgDaire = New System.Windows.Forms.DataGridView
        Me.cBlokID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KapiNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IlkBakiyeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDaireDaireSahibi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKimlikNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEvTel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIsTel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCepTel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DukkanDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.AvukattaDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.IslemTarihiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IslemMiktariDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AciklamaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ssStript = New System.Windows.Forms.StatusStrip
        Me.gbUyeDefteri = New System.Windows.Forms.GroupBox
        Me.lblNetBakiye = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblTahsilatToplami = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblBorcToplami = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblGecikenBorc = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblKimlikNo = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblCepTelefonu = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblIsTelefonu = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblEvTelefonu = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblAdres = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblAdiSoyadi = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tcUyeDefteri = New System.Windows.Forms.TabControl
        Me.tpUyeDefteri = New System.Windows.Forms.TabPage
        Me.ssUyeDefteri = New System.Windows.Forms.StatusStrip
        Me.tssAciklama = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssBorc = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssFaiz = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssToplam = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssOdenen = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssKalan = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgUyeDefteri = New System.Windows.Forms.DataGridView
        Me.cTarih = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cGelirID = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.BorcTipiDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AciklamaDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MiktarDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaizDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToplamDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OdenenDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKalan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cVade = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsUyeDefteri = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpUyeTahsilat = New System.Windows.Forms.TabPage
        Me.ssParaStript = New System.Windows.Forms.StatusStrip
        Me.tssParaAciklama = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssTahsilat = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssIskonto = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssNone = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgPara = New System.Windows.Forms.DataGridView
        Me.TarihDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BelgeNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AciklamaDataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MiktarDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IskontoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OdemeTipiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cParaID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsPara = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpDairedekiler = New System.Windows.Forms.TabPage
        Me.dgKisi = New System.Windows.Forms.DataGridView
        Me.cDaireID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SoyadiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KimlikNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BabaAdiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AnaAdiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OncekiSoyadiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DogumYeriDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DogumTarihiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CinsiyetiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CuzdanSeriDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CuzdanNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CuzdanKayitNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IlDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IlceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MahalleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CiltNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AileSiraNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BireySiraNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VerildigiYerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VerilisTarihiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VerilisNedeniDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUyrugu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MedeniHaliDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDini = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KanGrubuDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EvAdresiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IsAdresiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EvTelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IsTelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CepTelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAileReisi = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cDaireSahibi = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MeslegiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PlakaNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsKisi = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpTahakkuklar = New System.Windows.Forms.TabPage
        Me.dgDaireTahakkuk = New System.Windows.Forms.DataGridView
        Me.cKayitID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TarihDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IlkEndexDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SonEndexDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BirimFiyatDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TutarDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaizOraniDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToplamDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AciklamaDataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OdemeTarihiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cOdendi = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.bsDaireTahakkuk = New System.Windows.Forms.BindingSource(Me.components)
        Me.bsUyeBorc = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmMakbuzKes = New System.Windows.Forms.ToolStripMenuItem
        Me.pdDialog = New System.Windows.Forms.PrintDialog
        SiteAdiLabel = New System.Windows.Forms.Label
        AdresLabel = New System.Windows.Forms.Label
        IlIlceLabel = New System.Windows.Forms.Label
        MahalleKoyLabel = New System.Windows.Forms.Label
        CaddeSokakLabel = New System.Windows.Forms.Label
        TelefonLabel = New System.Windows.Forms.Label
        FaxLabel = New System.Windows.Forms.Label
        YoneticiLabel = New System.Windows.Forms.Label
        Me.tsBar.SuspendLayout()
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblBlok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblDaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblTahakkuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblUyeBorc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblUyeDefteri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblKisi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblPara, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblDaireTahakkuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblGelir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBlok.SuspendLayout()
        Me.tcSite.SuspendLayout()
        Me.tpBlok.SuspendLayout()
        CType(Me.dgBlok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSite.SuspendLayout()
        Me.gbSiteBilgileri.SuspendLayout()
        CType(Me.bsSite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpParametreler.SuspendLayout()
        CType(Me.bsSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTahakkuk.SuspendLayout()
        CType(Me.dgTahakkuk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGelirler.SuspendLayout()
        Me.gbUyeBorc.SuspendLayout()
        CType(Me.dgUyeBorc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDaire.SuspendLayout()
        CType(Me.dgDaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbUyeDefteri.SuspendLayout()
        Me.tcUyeDefteri.SuspendLayout()
        Me.tpUyeDefteri.SuspendLayout()
        Me.ssUyeDefteri.SuspendLayout()
        CType(Me.dgUyeDefteri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsUyeDefteri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpUyeTahsilat.SuspendLayout()
        Me.ssParaStript.SuspendLayout()
        CType(Me.dgPara, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsPara, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDairedekiler.SuspendLayout()
        CType(Me.dgKisi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsKisi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTahakkuklar.SuspendLayout()
        CType(Me.dgDaireTahakkuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsDaireTahakkuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsUyeBorc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'SiteAdiLabel
        '
        SiteAdiLabel.AutoSize = True
        SiteAdiLabel.Location = New System.Drawing.Point(17, 30)
        SiteAdiLabel.Name = "SiteAdiLabel"
        SiteAdiLabel.Size = New System.Drawing.Size(46, 13)
        SiteAdiLabel.TabIndex = 51
        SiteAdiLabel.Text = "Site Adı:"
        '
        'AdresLabel
        '
        AdresLabel.AutoSize = True
        AdresLabel.Location = New System.Drawing.Point(17, 56)
        AdresLabel.Name = "AdresLabel"
        AdresLabel.Size = New System.Drawing.Size(39, 13)
        AdresLabel.TabIndex = 53
        AdresLabel.Text = "Adresi:"
        '
        'IlIlceLabel
        '
        IlIlceLabel.AutoSize = True
        IlIlceLabel.Location = New System.Drawing.Point(17, 127)
        IlIlceLabel.Name = "IlIlceLabel"
        IlIlceLabel.Size = New System.Drawing.Size(44, 13)
        IlIlceLabel.TabIndex = 55
        IlIlceLabel.Text = "İli İlçesi:"
        '
        'MahalleKoyLabel
        '
        MahalleKoyLabel.AutoSize = True
        MahalleKoyLabel.Location = New System.Drawing.Point(17, 153)
        MahalleKoyLabel.Name = "MahalleKoyLabel"
        MahalleKoyLabel.Size = New System.Drawing.Size(68, 13)
        MahalleKoyLabel.TabIndex = 57
        MahalleKoyLabel.Text = "Mahalle Köy:"
        '
        'CaddeSokakLabel
        '
        CaddeSokakLabel.AutoSize = True
        CaddeSokakLabel.Location = New System.Drawing.Point(17, 179)
        CaddeSokakLabel.Name = "CaddeSokakLabel"
        CaddeSokakLabel.Size = New System.Drawing.Size(75, 13)
        CaddeSokakLabel.TabIndex = 59
        CaddeSokakLabel.Text = "Cadde Sokak:"
        '
        'TelefonLabel
        '
        TelefonLabel.AutoSize = True
        TelefonLabel.Location = New System.Drawing.Point(17, 205)
        TelefonLabel.Name = "TelefonLabel"
        TelefonLabel.Size = New System.Drawing.Size(46, 13)
        TelefonLabel.TabIndex = 61
        TelefonLabel.Text = "Telefon:"
        '
        'FaxLabel
        '
        FaxLabel.AutoSize = True
        FaxLabel.Location = New System.Drawing.Point(17, 231)
        FaxLabel.Name = "FaxLabel"
        FaxLabel.Size = New System.Drawing.Size(27, 13)
        FaxLabel.TabIndex = 63
        FaxLabel.Text = "Fax:"
        '
        'YoneticiLabel
        '
        YoneticiLabel.AutoSize = True
        YoneticiLabel.Location = New System.Drawing.Point(17, 257)
        YoneticiLabel.Name = "YoneticiLabel"
        YoneticiLabel.Size = New System.Drawing.Size(48, 13)
        YoneticiLabel.TabIndex = 65
        YoneticiLabel.Text = "Yönetici:"
        '
        'tsBar
        '
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator3, Me.tsSil, Me.ToolStripSeparator1, Me.tsKaydet, Me.ToolStripSeparator14, Me.tsTahsilat, Me.tsTahsilatAyrac, Me.tsRapor, Me.ToolStripSeparator2, Me.tsKapat})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(935, 38)
        Me.tsBar.TabIndex = 10
        Me.tsBar.Text = "Sil"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.add_16_hot
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(49, 35)
        Me.ToolStripButton1.Tag = "{F3}"
        Me.ToolStripButton1.Text = "&Ekle-F3"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 38)
        '
        'tsSil
        '
        Me.tsSil.Image = My.Resources.Resources.Sil
        Me.tsSil.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSil.Name = "tsSil"
        Me.tsSil.Size = New System.Drawing.Size(40, 35)
        Me.tsSil.Tag = "{F4}"
        Me.tsSil.Text = "&Sil-F4"
        Me.tsSil.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'tsKaydet
        '
        Me.tsKaydet.Image = CType(resources.GetObject("tsKaydet.Image"), System.Drawing.Image)
        Me.tsKaydet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsKaydet.Name = "tsKaydet"
        Me.tsKaydet.Size = New System.Drawing.Size(64, 35)
        Me.tsKaydet.Tag = "{F5}"
        Me.tsKaydet.Text = "&Kaydet-F5"
        Me.tsKaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 38)
        '
        'tsTahsilat
        '
        Me.tsTahsilat.Image = My.Resources.Resources.Odeme
        Me.tsTahsilat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsTahsilat.Name = "tsTahsilat"
        Me.tsTahsilat.Size = New System.Drawing.Size(69, 35)
        Me.tsTahsilat.Tag = "{F8}"
        Me.tsTahsilat.Text = "&Tahsilat-F8"
        Me.tsTahsilat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsTahsilatAyrac
        '
        Me.tsTahsilatAyrac.Name = "tsTahsilatAyrac"
        Me.tsTahsilatAyrac.Size = New System.Drawing.Size(6, 38)
        '
        'tsRapor
        '
        Me.tsRapor.Image = CType(resources.GetObject("tsRapor.Image"), System.Drawing.Image)
        Me.tsRapor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsRapor.Name = "tsRapor"
        Me.tsRapor.Size = New System.Drawing.Size(59, 35)
        Me.tsRapor.Tag = "{F9}"
        Me.tsRapor.Text = "&Rapor-F9"
        Me.tsRapor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 38)
        '
        'tsKapat
        '
        Me.tsKapat.Image = My.Resources.Resources.Kapat
        Me.tsKapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsKapat.Name = "tsKapat"
        Me.tsKapat.Size = New System.Drawing.Size(66, 35)
        Me.tsKapat.Tag = "{ESC}"
        Me.tsKapat.Text = "Kapat-ESC"
        Me.tsKapat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'dsSite
        '
        Me.dsSite.DataSetName = "NewDataSet"
        Me.dsSite.Tables.AddRange(New System.Data.DataTable() {Me.tblBlok, Me.tblDaire, Me.tblSite, Me.tblTahakkuk, Me.tblSystem, Me.tblUyeBorc, Me.tblUyeDefteri, Me.tblKisi, Me.tblPara, Me.tblDaireTahakkuk, Me.tblGelir})
        '
        'tblBlok
        '
        Me.tblBlok.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8})
        Me.tblBlok.TableName = "tblBlok"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "BlokID"
        Me.DataColumn1.DataType = GetType(Long)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "BlokAdi"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "KatSayisi"
        Me.DataColumn3.DataType = GetType(Byte)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "IlkKat"
        Me.DataColumn4.DataType = GetType(Byte)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "KatBasiDaire"
        Me.DataColumn5.DataType = GetType(Byte)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "BaslangicKapiNo"
        Me.DataColumn6.DataType = GetType(Byte)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "TekKat"
        Me.DataColumn7.DataType = GetType(Boolean)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Dukkan"
        Me.DataColumn8.DataType = GetType(Boolean)
        '
        'tblDaire
        '
        Me.tblDaire.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn99, Me.DataColumn100, Me.DataColumn101, Me.DataColumn102, Me.DataColumn103})
        Me.tblDaire.TableName = "tblDaire"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "BlokID"
        Me.DataColumn9.DataType = GetType(Long)
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "DaireID"
        Me.DataColumn10.DataType = GetType(Long)
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Kat"
        Me.DataColumn11.DataType = GetType(Byte)
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "KapiNo"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "IlkBakiye"
        Me.DataColumn13.DataType = GetType(Decimal)
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Dukkan"
        Me.DataColumn14.DataType = GetType(Boolean)
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Avukatta"
        Me.DataColumn15.DataType = GetType(Boolean)
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "IslemTarihi"
        Me.DataColumn16.DataType = GetType(Date)
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "IslemMiktari"
        Me.DataColumn17.DataType = GetType(Decimal)
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Aciklama"
        '
        'DataColumn99
        '
        Me.DataColumn99.ColumnName = "DaireSahibi"
        '
        'DataColumn100
        '
        Me.DataColumn100.ColumnName = "KimlikNo"
        '
        'DataColumn101
        '
        Me.DataColumn101.ColumnName = "EvTel"
        '
        'DataColumn102
        '
        Me.DataColumn102.ColumnName = "IsTel"
        '
        'DataColumn103
        '
        Me.DataColumn103.ColumnName = "CepTel"
        '
        'tblSite
        '
        Me.tblSite.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27})
        Me.tblSite.TableName = "tblSite"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "SiteID"
        Me.DataColumn19.DataType = GetType(Integer)
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "SiteAdi"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "Adres"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "IlIlce"
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "MahalleKoy"
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "CaddeSokak"
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "Telefon"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "Fax"
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "Yonetici"
        '
        'tblTahakkuk
        '
        Me.tblTahakkuk.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33})
        Me.tblTahakkuk.TableName = "tblTahakkuk"
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "TahakkukID"
        Me.DataColumn28.DataType = GetType(Integer)
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "Tahakkuk"
        '
        'DataColumn30
        '
        Me.DataColumn30.ColumnName = "BirimFiyat"
        Me.DataColumn30.DataType = GetType(Decimal)
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "Aciklama"
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "Gun"
        Me.DataColumn32.DataType = GetType(Integer)
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "Faiz"
        Me.DataColumn33.DataType = GetType(Single)
        '
        'tblSystem
        '
        Me.tblSystem.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38})
        Me.tblSystem.TableName = "tblSystem"
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "SystemID"
        Me.DataColumn34.DataType = GetType(Byte)
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "TahakkukYuvarla"
        Me.DataColumn35.DataType = GetType(Boolean)
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "BilesikFaiz"
        Me.DataColumn36.DataType = GetType(Boolean)
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "Sezon"
        Me.DataColumn37.DataType = GetType(Date)
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "AylikFaiz"
        Me.DataColumn38.DataType = GetType(Single)
        '
        'tblUyeBorc
        '
        Me.tblUyeBorc.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn39, Me.DataColumn40, Me.DataColumn41, Me.DataColumn42, Me.DataColumn43, Me.DataColumn45, Me.DataColumn105, Me.DataColumn116})
        Me.tblUyeBorc.TableName = "tblUyeBorc"
        '
        'DataColumn39
        '
        Me.DataColumn39.ColumnName = "BorcID"
        Me.DataColumn39.DataType = GetType(Long)
        '
        'DataColumn40
        '
        Me.DataColumn40.ColumnName = "Tarih"
        Me.DataColumn40.DataType = GetType(Date)
        '
        'DataColumn41
        '
        Me.DataColumn41.ColumnName = "BorcTipi"
        '
        'DataColumn42
        '
        Me.DataColumn42.ColumnName = "Aciklama"
        '
        'DataColumn43
        '
        Me.DataColumn43.ColumnName = "Miktar"
        Me.DataColumn43.DataType = GetType(Decimal)
        Me.DataColumn43.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn45
        '
        Me.DataColumn45.ColumnName = "Faiz"
        Me.DataColumn45.DataType = GetType(Single)
        '
        'DataColumn105
        '
        Me.DataColumn105.ColumnName = "Vade"
        Me.DataColumn105.DataType = GetType(Date)
        '
        'DataColumn116
        '
        Me.DataColumn116.ColumnName = "GelirID"
        Me.DataColumn116.DataType = GetType(Byte)
        '
        'tblUyeDefteri
        '
        Me.tblUyeDefteri.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn44, Me.DataColumn46, Me.DataColumn47, Me.DataColumn48, Me.DataColumn49, Me.DataColumn50, Me.DataColumn51, Me.DataColumn52, Me.DataColumn53, Me.DataColumn54, Me.DataColumn55, Me.DataColumn104, Me.DataColumn106, Me.DataColumn117})
        Me.tblUyeDefteri.TableName = "tblUyeDefteri"
        '
        'DataColumn44
        '
        Me.DataColumn44.ColumnName = "IslemID"
        Me.DataColumn44.DataType = GetType(Long)
        '
        'DataColumn46
        '
        Me.DataColumn46.ColumnName = "DaireID"
        Me.DataColumn46.DataType = GetType(Integer)
        '
        'DataColumn47
        '
        Me.DataColumn47.ColumnName = "Tarih"
        Me.DataColumn47.DataType = GetType(Date)
        '
        'DataColumn48
        '
        Me.DataColumn48.ColumnName = "BorcTipi"
        '
        'DataColumn49
        '
        Me.DataColumn49.ColumnName = "Aciklama"
        '
        'DataColumn50
        '
        Me.DataColumn50.ColumnName = "Miktar"
        Me.DataColumn50.DataType = GetType(Decimal)
        '
        'DataColumn51
        '
        Me.DataColumn51.ColumnName = "FaizOrani"
        Me.DataColumn51.DataType = GetType(Single)
        '
        'DataColumn52
        '
        Me.DataColumn52.ColumnName = "Faiz"
        Me.DataColumn52.DataType = GetType(Decimal)
        '
        'DataColumn53
        '
        Me.DataColumn53.ColumnName = "Toplam"
        Me.DataColumn53.DataType = GetType(Decimal)
        '
        'DataColumn54
        '
        Me.DataColumn54.ColumnName = "Odenen"
        Me.DataColumn54.DataType = GetType(Decimal)
        '
        'DataColumn55
        '
        Me.DataColumn55.ColumnName = "Kalan"
        Me.DataColumn55.DataType = GetType(Decimal)
        '
        'DataColumn104
        '
        Me.DataColumn104.ColumnName = "TahakkukID"
        Me.DataColumn104.DataType = GetType(Long)
        '
        'DataColumn106
        '
        Me.DataColumn106.ColumnName = "Vade"
        Me.DataColumn106.DataType = GetType(Date)
        '
        'DataColumn117
        '
        Me.DataColumn117.ColumnName = "GelirID"
        Me.DataColumn117.DataType = GetType(Byte)
        '
        'tblKisi
        '
        Me.tblKisi.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn56, Me.DataColumn57, Me.DataColumn58, Me.DataColumn59, Me.DataColumn60, Me.DataColumn61, Me.DataColumn62, Me.DataColumn63, Me.DataColumn64, Me.DataColumn65, Me.DataColumn66, Me.DataColumn67, Me.DataColumn68, Me.DataColumn69, Me.DataColumn70, Me.DataColumn71, Me.DataColumn72, Me.DataColumn73, Me.DataColumn74, Me.DataColumn75, Me.DataColumn76, Me.DataColumn77, Me.DataColumn78, Me.DataColumn79, Me.DataColumn80, Me.DataColumn81, Me.DataColumn82, Me.DataColumn83, Me.DataColumn84, Me.DataColumn85, Me.DataColumn86, Me.DataColumn87, Me.DataColumn88, Me.DataColumn89, Me.DataColumn90, Me.DataColumn91})
        Me.tblKisi.TableName = "tblKisi"
        '
        'DataColumn56
        '
        Me.DataColumn56.ColumnName = "KisiID"
        Me.DataColumn56.DataType = GetType(Integer)
        '
        'DataColumn57
        '
        Me.DataColumn57.ColumnName = "DaireID"
        Me.DataColumn57.DataType = GetType(Integer)
        '
        'DataColumn58
        '
        Me.DataColumn58.ColumnName = "Adi"
        '
        'DataColumn59
        '
        Me.DataColumn59.ColumnName = "Soyadi"
        '
        'DataColumn60
        '
        Me.DataColumn60.ColumnName = "KimlikNo"
        '
        'DataColumn61
        '
        Me.DataColumn61.ColumnName = "BabaAdi"
        '
        'DataColumn62
        '
        Me.DataColumn62.ColumnName = "AnaAdi"
        '
        'DataColumn63
        '
        Me.DataColumn63.ColumnName = "OncekiSoyadi"
        '
        'DataColumn64
        '
        Me.DataColumn64.ColumnName = "DogumYeri"
        '
        'DataColumn65
        '
        Me.DataColumn65.ColumnName = "DogumTarihi"
        '
        'DataColumn66
        '
        Me.DataColumn66.ColumnName = "Cinsiyeti"
        '
        'DataColumn67
        '
        Me.DataColumn67.ColumnName = "CuzdanSeri"
        '
        'DataColumn68
        '
        Me.DataColumn68.ColumnName = "CuzdanNo"
        '
        'DataColumn69
        '
        Me.DataColumn69.ColumnName = "CuzdanKayitNo"
        '
        'DataColumn70
        '
        Me.DataColumn70.ColumnName = "Il"
        '
        'DataColumn71
        '
        Me.DataColumn71.ColumnName = "Ilce"
        '
        'DataColumn72
        '
        Me.DataColumn72.ColumnName = "Mahalle"
        '
        'DataColumn73
        '
        Me.DataColumn73.ColumnName = "CiltNo"
        '
        'DataColumn74
        '
        Me.DataColumn74.ColumnName = "AileSiraNo"
        '
        'DataColumn75
        '
        Me.DataColumn75.ColumnName = "BireySiraNo"
        '
        'DataColumn76
        '
        Me.DataColumn76.ColumnName = "VerildigiYer"
        '
        'DataColumn77
        '
        Me.DataColumn77.ColumnName = "VerilisTarihi"
        '
        'DataColumn78
        '
        Me.DataColumn78.ColumnName = "VerilisNedeni"
        '
        'DataColumn79
        '
        Me.DataColumn79.ColumnName = "Uyrugu"
        '
        'DataColumn80
        '
        Me.DataColumn80.ColumnName = "MedeniHali"
        '
        'DataColumn81
        '
        Me.DataColumn81.ColumnName = "Dini"
        '
        'DataColumn82
        '
        Me.DataColumn82.ColumnName = "KanGrubu"
        '
        'DataColumn83
        '
        Me.DataColumn83.ColumnName = "EvAdresi"
        '
        'DataColumn84
        '
        Me.DataColumn84.ColumnName = "IsAdresi"
        '
        'DataColumn85
        '
        Me.DataColumn85.ColumnName = "EvTel"
        '
        'DataColumn86
        '
        Me.DataColumn86.ColumnName = "IsTel"
        '
        'DataColumn87
        '
        Me.DataColumn87.ColumnName = "CepTel"
        '
        'DataColumn88
        '
        Me.DataColumn88.ColumnName = "AileReisi"
        Me.DataColumn88.DataType = GetType(Boolean)
        '
        'DataColumn89
        '
        Me.DataColumn89.ColumnName = "DaireSahibi"
        Me.DataColumn89.DataType = GetType(Boolean)
        '
        'DataColumn90
        '
        Me.DataColumn90.ColumnName = "Meslegi"
        '
        'DataColumn91
        '
        Me.DataColumn91.ColumnName = "PlakaNo"
        '
        'tblPara
        '
        Me.tblPara.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn92, Me.DataColumn93, Me.DataColumn94, Me.DataColumn95, Me.DataColumn96, Me.DataColumn97, Me.DataColumn98})
        Me.tblPara.TableName = "tblPara"
        '
        'DataColumn92
        '
        Me.DataColumn92.ColumnName = "ParaID"
        Me.DataColumn92.DataType = GetType(Long)
        '
        'DataColumn93
        '
        Me.DataColumn93.ColumnName = "Tarih"
        Me.DataColumn93.DataType = GetType(Date)
        '
        'DataColumn94
        '
        Me.DataColumn94.ColumnName = "BelgeNo"
        '
        'DataColumn95
        '
        Me.DataColumn95.ColumnName = "Aciklama"
        '
        'DataColumn96
        '
        Me.DataColumn96.ColumnName = "Miktar"
        Me.DataColumn96.DataType = GetType(Decimal)
        '
        'DataColumn97
        '
        Me.DataColumn97.ColumnName = "Iskonto"
        Me.DataColumn97.DataType = GetType(Decimal)
        '
        'DataColumn98
        '
        Me.DataColumn98.ColumnName = "OdemeTipi"
        '
        'tblDaireTahakkuk
        '
        Me.tblDaireTahakkuk.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn107, Me.DataColumn108, Me.DataColumn109, Me.DataColumn110, Me.DataColumn111, Me.DataColumn112, Me.DataColumn113, Me.DataColumn114, Me.DataColumn115, Me.DataColumn121, Me.DataColumn122, Me.DataColumn123, Me.DataColumn124})
        Me.tblDaireTahakkuk.TableName = "tblDaireTahakkuk"
        '
        'DataColumn107
        '
        Me.DataColumn107.ColumnName = "KayitID"
        Me.DataColumn107.DataType = GetType(Integer)
        '
        'DataColumn108
        '
        Me.DataColumn108.ColumnName = "DaireID"
        Me.DataColumn108.DataType = GetType(Integer)
        '
        'DataColumn109
        '
        Me.DataColumn109.ColumnName = "TahakkukID"
        Me.DataColumn109.DataType = GetType(Integer)
        '
        'DataColumn110
        '
        Me.DataColumn110.ColumnName = "Tarih"
        Me.DataColumn110.DataType = GetType(Date)
        '
        'DataColumn111
        '
        Me.DataColumn111.ColumnName = "IlkEndex"
        Me.DataColumn111.DataType = GetType(Integer)
        '
        'DataColumn112
        '
        Me.DataColumn112.ColumnName = "SonEndex"
        Me.DataColumn112.DataType = GetType(Integer)
        '
        'DataColumn113
        '
        Me.DataColumn113.ColumnName = "BirimFiyat"
        Me.DataColumn113.DataType = GetType(Decimal)
        '
        'DataColumn114
        '
        Me.DataColumn114.ColumnName = "Tutar"
        Me.DataColumn114.DataType = GetType(Decimal)
        '
        'DataColumn115
        '
        Me.DataColumn115.ColumnName = "FaizOrani"
        Me.DataColumn115.DataType = GetType(Single)
        '
        'DataColumn121
        '
        Me.DataColumn121.ColumnName = "Toplam"
        Me.DataColumn121.DataType = GetType(Decimal)
        '
        'DataColumn122
        '
        Me.DataColumn122.ColumnName = "Aciklama"
        '
        'DataColumn123
        '
        Me.DataColumn123.ColumnName = "OdemeTarihi"
        Me.DataColumn123.DataType = GetType(Date)
        '
        'DataColumn124
        '
        Me.DataColumn124.ColumnName = "Odendi"
        Me.DataColumn124.DataType = GetType(Boolean)
        '
        'tblGelir
        '
        Me.tblGelir.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn118, Me.DataColumn119, Me.DataColumn120})
        Me.tblGelir.TableName = "tblGelir"
        '
        'DataColumn118
        '
        Me.DataColumn118.ColumnName = "GelirID"
        Me.DataColumn118.DataType = GetType(Byte)
        '
        'DataColumn119
        '
        Me.DataColumn119.ColumnName = "Gelir"
        '
        'DataColumn120
        '
        Me.DataColumn120.ColumnName = "Silindi"
        Me.DataColumn120.DataType = GetType(Boolean)
        '
        'lblBaslik
        '
        Me.lblBaslik.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblBaslik.ForeColor = System.Drawing.Color.White
        Me.lblBaslik.Location = New System.Drawing.Point(0, 38)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(935, 19)
        Me.lblBaslik.TabIndex = 13
        Me.lblBaslik.Text = "Blok Bilgileri"
        '
        'gbBlok
        '
        Me.gbBlok.Controls.Add(Me.tcSite)
        Me.gbBlok.Location = New System.Drawing.Point(154, 129)
        Me.gbBlok.Name = "gbBlok"
        Me.gbBlok.Size = New System.Drawing.Size(923, 455)
        Me.gbBlok.TabIndex = 11
        Me.gbBlok.TabStop = False
        Me.gbBlok.Text = "Bloklar"
        '
        'tcSite
        '
        Me.tcSite.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcSite.Controls.Add(Me.tpBlok)
        Me.tcSite.Controls.Add(Me.tpSite)
        Me.tcSite.Controls.Add(Me.tpParametreler)
        Me.tcSite.Controls.Add(Me.tpGelirler)
        Me.tcSite.Location = New System.Drawing.Point(12, 16)
        Me.tcSite.Name = "tcSite"
        Me.tcSite.SelectedIndex = 0
        Me.tcSite.Size = New System.Drawing.Size(911, 430)
        Me.tcSite.TabIndex = 0
        '
        'tpBlok
        '
        Me.tpBlok.Controls.Add(Me.dgBlok)
        Me.tpBlok.Location = New System.Drawing.Point(4, 22)
        Me.tpBlok.Name = "tpBlok"
        Me.tpBlok.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBlok.Size = New System.Drawing.Size(903, 404)
        Me.tpBlok.TabIndex = 0
        Me.tpBlok.Text = "Bloklar"
        Me.tpBlok.UseVisualStyleBackColor = True
        '
        'dgBlok
        '
        Me.dgBlok.AllowUserToAddRows = False
        Me.dgBlok.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgBlok.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgBlok.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgBlok.AutoGenerateColumns = False
        Me.dgBlok.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBlok.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgBlok.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgBlok.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BlokAdiDataGridViewTextBoxColumn, Me.cKatSayisi, Me.cIlkKat, Me.cKatBasiDaire, Me.cIlkKapiNo, Me.cTekkat, Me.cDukkan})
        Me.dgBlok.DataMember = "tblBlok"
        Me.dgBlok.DataSource = Me.dsSite
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgBlok.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgBlok.Location = New System.Drawing.Point(6, 6)
        Me.dgBlok.Name = "dgBlok"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBlok.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgBlok.Size = New System.Drawing.Size(891, 392)
        Me.dgBlok.TabIndex = 13
        '
        'BlokAdiDataGridViewTextBoxColumn
        '
        Me.BlokAdiDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.BlokAdiDataGridViewTextBoxColumn.DataPropertyName = "BlokAdi"
        Me.BlokAdiDataGridViewTextBoxColumn.HeaderText = "Blok Adı"
        Me.BlokAdiDataGridViewTextBoxColumn.Name = "BlokAdiDataGridViewTextBoxColumn"
        '
        'cKatSayisi
        '
        Me.cKatSayisi.DataPropertyName = "KatSayisi"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        Me.cKatSayisi.DefaultCellStyle = DataGridViewCellStyle3
        Me.cKatSayisi.HeaderText = "Kat Sayısı"
        Me.cKatSayisi.Name = "cKatSayisi"
        Me.cKatSayisi.Width = 85
        '
        'cIlkKat
        '
        Me.cIlkKat.DataPropertyName = "IlkKat"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "N0"
        Me.cIlkKat.DefaultCellStyle = DataGridViewCellStyle4
        Me.cIlkKat.HeaderText = "İlk Kat"
        Me.cIlkKat.Name = "cIlkKat"
        Me.cIlkKat.Width = 75
        '
        'cKatBasiDaire
        '
        Me.cKatBasiDaire.DataPropertyName = "KatBasiDaire"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "N0"
        Me.cKatBasiDaire.DefaultCellStyle = DataGridViewCellStyle5
        Me.cKatBasiDaire.HeaderText = "Kattaki Daire"
        Me.cKatBasiDaire.Name = "cKatBasiDaire"
        Me.cKatBasiDaire.Width = 95
        '
        'cIlkKapiNo
        '
        Me.cIlkKapiNo.DataPropertyName = "BaslangicKapiNo"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "N0"
        Me.cIlkKapiNo.DefaultCellStyle = DataGridViewCellStyle6
        Me.cIlkKapiNo.HeaderText = "İlk Kapı No"
        Me.cIlkKapiNo.Name = "cIlkKapiNo"
        '
        'cTekkat
        '
        Me.cTekkat.DataPropertyName = "TekKat"
        Me.cTekkat.HeaderText = "Tek Kat"
        Me.cTekkat.Name = "cTekkat"
        Me.cTekkat.Width = 75
        '
        'cDukkan
        '
        Me.cDukkan.DataPropertyName = "Dukkan"
        Me.cDukkan.HeaderText = "Dükkan"
        Me.cDukkan.Name = "cDukkan"
        Me.cDukkan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cDukkan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cDukkan.Width = 75
        '
        'tpSite
        '
        Me.tpSite.Controls.Add(Me.gbSiteBilgileri)
        Me.tpSite.Location = New System.Drawing.Point(4, 22)
        Me.tpSite.Name = "tpSite"
        Me.tpSite.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSite.Size = New System.Drawing.Size(903, 404)
        Me.tpSite.TabIndex = 1
        Me.tpSite.Text = "Site Bilgileri"
        Me.tpSite.UseVisualStyleBackColor = True
        '
        'gbSiteBilgileri
        '
        Me.gbSiteBilgileri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbSiteBilgileri.Controls.Add(SiteAdiLabel)
        Me.gbSiteBilgileri.Controls.Add(Me.txtSiteAdi)
        Me.gbSiteBilgileri.Controls.Add(AdresLabel)
        Me.gbSiteBilgileri.Controls.Add(Me.AdresTextBox)
        Me.gbSiteBilgileri.Controls.Add(IlIlceLabel)
        Me.gbSiteBilgileri.Controls.Add(Me.IlIlceTextBox)
        Me.gbSiteBilgileri.Controls.Add(MahalleKoyLabel)
        Me.gbSiteBilgileri.Controls.Add(Me.MahalleKoyTextBox)
        Me.gbSiteBilgileri.Controls.Add(CaddeSokakLabel)
        Me.gbSiteBilgileri.Controls.Add(Me.CaddeSokakTextBox)
        Me.gbSiteBilgileri.Controls.Add(TelefonLabel)
        Me.gbSiteBilgileri.Controls.Add(Me.TelefonTextBox)
        Me.gbSiteBilgileri.Controls.Add(FaxLabel)
        Me.gbSiteBilgileri.Controls.Add(Me.FaxTextBox)
        Me.gbSiteBilgileri.Controls.Add(YoneticiLabel)
        Me.gbSiteBilgileri.Controls.Add(Me.YoneticiTextBox)
        Me.gbSiteBilgileri.Location = New System.Drawing.Point(6, 6)
        Me.gbSiteBilgileri.Name = "gbSiteBilgileri"
        Me.gbSiteBilgileri.Size = New System.Drawing.Size(891, 392)
        Me.gbSiteBilgileri.TabIndex = 0
        Me.gbSiteBilgileri.TabStop = False
        Me.gbSiteBilgileri.Text = "Site Bilgileri"
        '
        'txtSiteAdi
        '
        Me.txtSiteAdi.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSite, "SiteAdi", True))
        Me.txtSiteAdi.Location = New System.Drawing.Point(98, 27)
        Me.txtSiteAdi.Name = "txtSiteAdi"
        Me.txtSiteAdi.Size = New System.Drawing.Size(259, 20)
        Me.txtSiteAdi.TabIndex = 52
        '
        'bsSite
        '
        Me.bsSite.AllowNew = False
        Me.bsSite.DataMember = "tblSite"
        Me.bsSite.DataSource = Me.dsSite
        '
        'AdresTextBox
        '
        Me.AdresTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSite, "Adres", True))
        Me.AdresTextBox.Location = New System.Drawing.Point(98, 53)
        Me.AdresTextBox.Multiline = True
        Me.AdresTextBox.Name = "AdresTextBox"
        Me.AdresTextBox.Size = New System.Drawing.Size(259, 65)
        Me.AdresTextBox.TabIndex = 54
        '
        'IlIlceTextBox
        '
        Me.IlIlceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSite, "IlIlce", True))
        Me.IlIlceTextBox.Location = New System.Drawing.Point(98, 124)
        Me.IlIlceTextBox.Name = "IlIlceTextBox"
        Me.IlIlceTextBox.Size = New System.Drawing.Size(259, 20)
        Me.IlIlceTextBox.TabIndex = 56
        '
        'MahalleKoyTextBox
        '
        Me.MahalleKoyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSite, "MahalleKoy", True))
        Me.MahalleKoyTextBox.Location = New System.Drawing.Point(98, 150)
        Me.MahalleKoyTextBox.Name = "MahalleKoyTextBox"
        Me.MahalleKoyTextBox.Size = New System.Drawing.Size(259, 20)
        Me.MahalleKoyTextBox.TabIndex = 58
        '
        'CaddeSokakTextBox
        '
        Me.CaddeSokakTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSite, "CaddeSokak", True))
        Me.CaddeSokakTextBox.Location = New System.Drawing.Point(98, 176)
        Me.CaddeSokakTextBox.Name = "CaddeSokakTextBox"
        Me.CaddeSokakTextBox.Size = New System.Drawing.Size(259, 20)
        Me.CaddeSokakTextBox.TabIndex = 60
        '
        'TelefonTextBox
        '
        Me.TelefonTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSite, "Telefon", True))
        Me.TelefonTextBox.Location = New System.Drawing.Point(98, 202)
        Me.TelefonTextBox.Name = "TelefonTextBox"
        Me.TelefonTextBox.Size = New System.Drawing.Size(259, 20)
        Me.TelefonTextBox.TabIndex = 62
        '
        'FaxTextBox
        '
        Me.FaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSite, "Fax", True))
        Me.FaxTextBox.Location = New System.Drawing.Point(98, 228)
        Me.FaxTextBox.Name = "FaxTextBox"
        Me.FaxTextBox.Size = New System.Drawing.Size(259, 20)
        Me.FaxTextBox.TabIndex = 64
        '
        'YoneticiTextBox
        '
        Me.YoneticiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSite, "Yonetici", True))
        Me.YoneticiTextBox.Location = New System.Drawing.Point(98, 254)
        Me.YoneticiTextBox.Name = "YoneticiTextBox"
        Me.YoneticiTextBox.Size = New System.Drawing.Size(259, 20)
        Me.YoneticiTextBox.TabIndex = 66
        '
        'tpParametreler
        '
        Me.tpParametreler.Controls.Add(Me.llPassword)
        Me.tpParametreler.Controls.Add(Me.DateTimePicker1)
        Me.tpParametreler.Controls.Add(Me.Label3)
        Me.tpParametreler.Controls.Add(Me.udOran)
        Me.tpParametreler.Controls.Add(Me.Label1)
        Me.tpParametreler.Controls.Add(Me.gbTahakkuk)
        Me.tpParametreler.Controls.Add(Me.chkFaiz)
        Me.tpParametreler.Controls.Add(Me.chkYuvarla)
        Me.tpParametreler.Location = New System.Drawing.Point(4, 22)
        Me.tpParametreler.Name = "tpParametreler"
        Me.tpParametreler.Padding = New System.Windows.Forms.Padding(3)
        Me.tpParametreler.Size = New System.Drawing.Size(903, 404)
        Me.tpParametreler.TabIndex = 2
        Me.tpParametreler.Text = "Parametreler"
        Me.tpParametreler.UseVisualStyleBackColor = True
        '
        'llPassword
        '
        Me.llPassword.AutoSize = True
        Me.llPassword.Location = New System.Drawing.Point(239, 67)
        Me.llPassword.Name = "llPassword"
        Me.llPassword.Size = New System.Drawing.Size(107, 13)
        Me.llPassword.TabIndex = 13
        Me.llPassword.TabStop = True
        Me.llPassword.Text = "Yönetici Şifresi Belirle"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = ""
        Me.DateTimePicker1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bsSystem, "Sezon", True))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(127, 61)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker1.TabIndex = 12
        '
        'bsSystem
        '
        Me.bsSystem.DataMember = "tblSystem"
        Me.bsSystem.DataSource = Me.dsSite
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Sezon Başlangıcı:"
        '
        'udOran
        '
        Me.udOran.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bsSystem, "AylikFaiz", True))
        Me.udOran.DecimalPlaces = 2
        Me.udOran.Enabled = False
        Me.udOran.Location = New System.Drawing.Point(323, 35)
        Me.udOran.Name = "udOran"
        Me.udOran.Size = New System.Drawing.Size(55, 20)
        Me.udOran.TabIndex = 7
        Me.udOran.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.udOran.ThousandsSeparator = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(236, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Aylık Faizi Oranı"
        '
        'gbTahakkuk
        '
        Me.gbTahakkuk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTahakkuk.Controls.Add(Me.dgTahakkuk)
        Me.gbTahakkuk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbTahakkuk.Location = New System.Drawing.Point(11, 102)
        Me.gbTahakkuk.Name = "gbTahakkuk"
        Me.gbTahakkuk.Size = New System.Drawing.Size(886, 296)
        Me.gbTahakkuk.TabIndex = 5
        Me.gbTahakkuk.TabStop = False
        Me.gbTahakkuk.Text = "Tahakkuk Bilgileri"
        '
        'dgTahakkuk
        '
        Me.dgTahakkuk.AllowUserToOrderColumns = True
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgTahakkuk.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgTahakkuk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTahakkuk.AutoGenerateColumns = False
        Me.dgTahakkuk.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTahakkuk.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgTahakkuk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTahakkuk.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cTahakkukID, Me.TahakkukDataGridViewTextBoxColumn, Me.BirimFiyatDataGridViewTextBoxColumn, Me.AciklamaDataGridViewTextBoxColumn1, Me.GunDataGridViewTextBoxColumn, Me.FaizDataGridViewTextBoxColumn})
        Me.dgTahakkuk.DataMember = "tblTahakkuk"
        Me.dgTahakkuk.DataSource = Me.dsSite
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTahakkuk.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgTahakkuk.Location = New System.Drawing.Point(6, 19)
        Me.dgTahakkuk.Name = "dgTahakkuk"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTahakkuk.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgTahakkuk.Size = New System.Drawing.Size(874, 268)
        Me.dgTahakkuk.TabIndex = 6
        '
        'cTahakkukID
        '
        Me.cTahakkukID.DataPropertyName = "TahakkukID"
        Me.cTahakkukID.HeaderText = "TahakkukID"
        Me.cTahakkukID.Name = "cTahakkukID"
        Me.cTahakkukID.Visible = False
        '
        'TahakkukDataGridViewTextBoxColumn
        '
        Me.TahakkukDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TahakkukDataGridViewTextBoxColumn.DataPropertyName = "Tahakkuk"
        Me.TahakkukDataGridViewTextBoxColumn.HeaderText = "Tahakkuk Tipi"
        Me.TahakkukDataGridViewTextBoxColumn.Name = "TahakkukDataGridViewTextBoxColumn"
        '
        'BirimFiyatDataGridViewTextBoxColumn
        '
        Me.BirimFiyatDataGridViewTextBoxColumn.DataPropertyName = "BirimFiyat"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        Me.BirimFiyatDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.BirimFiyatDataGridViewTextBoxColumn.HeaderText = "Birim Fiyatı"
        Me.BirimFiyatDataGridViewTextBoxColumn.Name = "BirimFiyatDataGridViewTextBoxColumn"
        '
        'AciklamaDataGridViewTextBoxColumn1
        '
        Me.AciklamaDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AciklamaDataGridViewTextBoxColumn1.DataPropertyName = "Aciklama"
        Me.AciklamaDataGridViewTextBoxColumn1.HeaderText = "Fiş Açıklaması"
        Me.AciklamaDataGridViewTextBoxColumn1.Name = "AciklamaDataGridViewTextBoxColumn1"
        '
        'GunDataGridViewTextBoxColumn
        '
        Me.GunDataGridViewTextBoxColumn.DataPropertyName = "Gun"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Format = "N0"
        Me.GunDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.GunDataGridViewTextBoxColumn.HeaderText = "Son Ödeme Günü"
        Me.GunDataGridViewTextBoxColumn.Name = "GunDataGridViewTextBoxColumn"
        Me.GunDataGridViewTextBoxColumn.Width = 130
        '
        'FaizDataGridViewTextBoxColumn
        '
        Me.FaizDataGridViewTextBoxColumn.DataPropertyName = "Faiz"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Format = "N2"
        Me.FaizDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.FaizDataGridViewTextBoxColumn.HeaderText = "Faiz Oranı %"
        Me.FaizDataGridViewTextBoxColumn.Name = "FaizDataGridViewTextBoxColumn"
        '
        'chkFaiz
        '
        Me.chkFaiz.AutoSize = True
        Me.chkFaiz.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bsSystem, "BilesikFaiz", True))
        Me.chkFaiz.Location = New System.Drawing.Point(16, 38)
        Me.chkFaiz.Name = "chkFaiz"
        Me.chkFaiz.Size = New System.Drawing.Size(195, 17)
        Me.chkFaiz.TabIndex = 4
        Me.chkFaiz.Text = "Faiz Hesaplarken Bileşik Faiz Kullan"
        Me.chkFaiz.UseVisualStyleBackColor = True
        '
        'chkYuvarla
        '
        Me.chkYuvarla.AutoSize = True
        Me.chkYuvarla.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bsSystem, "TahakkukYuvarla", True))
        Me.chkYuvarla.Location = New System.Drawing.Point(16, 15)
        Me.chkYuvarla.Name = "chkYuvarla"
        Me.chkYuvarla.Size = New System.Drawing.Size(207, 17)
        Me.chkYuvarla.TabIndex = 3
        Me.chkYuvarla.Text = "Tahakkuk Hesaplarken Tutarı Yuvarla"
        Me.chkYuvarla.UseVisualStyleBackColor = True
        '
        'tpGelirler
        '
        Me.tpGelirler.Controls.Add(Me.gbUyeBorc)
        Me.tpGelirler.Location = New System.Drawing.Point(4, 22)
        Me.tpGelirler.Name = "tpGelirler"
        Me.tpGelirler.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGelirler.Size = New System.Drawing.Size(903, 404)
        Me.tpGelirler.TabIndex = 3
        Me.tpGelirler.Text = "Üye Borçları"
        Me.tpGelirler.UseVisualStyleBackColor = True
        '
        'gbUyeBorc
        '
        Me.gbUyeBorc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbUyeBorc.Controls.Add(Me.dgUyeBorc)
        Me.gbUyeBorc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbUyeBorc.Location = New System.Drawing.Point(6, 9)
        Me.gbUyeBorc.Name = "gbUyeBorc"
        Me.gbUyeBorc.Size = New System.Drawing.Size(886, 392)
        Me.gbUyeBorc.TabIndex = 6
        Me.gbUyeBorc.TabStop = False
        Me.gbUyeBorc.Text = "Üye Borç Bilgileri"
        '
        'dgUyeBorc
        '
        Me.dgUyeBorc.AllowUserToAddRows = False
        Me.dgUyeBorc.AllowUserToOrderColumns = True
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgUyeBorc.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dgUyeBorc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgUyeBorc.AutoGenerateColumns = False
        Me.dgUyeBorc.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUyeBorc.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgUyeBorc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUyeBorc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUyeBorcID, Me.TarihDataGridViewTextBoxColumn, Me.cAGelirID, Me.BorcTipiDataGridViewTextBoxColumn, Me.AciklamaDataGridViewTextBoxColumn2, Me.MiktarDataGridViewTextBoxColumn, Me.cBorcVade, Me.cFaiz})
        Me.dgUyeBorc.DataMember = "tblUyeBorc"
        Me.dgUyeBorc.DataSource = Me.dsSite
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUyeBorc.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgUyeBorc.Location = New System.Drawing.Point(6, 19)
        Me.dgUyeBorc.Name = "dgUyeBorc"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUyeBorc.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgUyeBorc.Size = New System.Drawing.Size(874, 364)
        Me.dgUyeBorc.TabIndex = 6
        '
        'cUyeBorcID
        '
        Me.cUyeBorcID.DataPropertyName = "BorcID"
        Me.cUyeBorcID.HeaderText = "BorcID"
        Me.cUyeBorcID.Name = "cUyeBorcID"
        Me.cUyeBorcID.Visible = False
        '
        'TarihDataGridViewTextBoxColumn
        '
        Me.TarihDataGridViewTextBoxColumn.DataPropertyName = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.HeaderText = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.Name = "TarihDataGridViewTextBoxColumn"
        Me.TarihDataGridViewTextBoxColumn.Width = 80
        '
        'cAGelirID
        '
        Me.cAGelirID.DataPropertyName = "GelirID"
        Me.cAGelirID.DataSource = Me.dsSite
        Me.cAGelirID.DisplayMember = "tblGelir.Gelir"
        Me.cAGelirID.HeaderText = "Borç Tipi"
        Me.cAGelirID.Name = "cAGelirID"
        Me.cAGelirID.ValueMember = "tblGelir.GelirID"
        Me.cAGelirID.Width = 120
        '
        'BorcTipiDataGridViewTextBoxColumn
        '
        Me.BorcTipiDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.BorcTipiDataGridViewTextBoxColumn.DataPropertyName = "BorcTipi"
        Me.BorcTipiDataGridViewTextBoxColumn.HeaderText = "Borç Adı"
        Me.BorcTipiDataGridViewTextBoxColumn.Name = "BorcTipiDataGridViewTextBoxColumn"
        '
        'AciklamaDataGridViewTextBoxColumn2
        '
        Me.AciklamaDataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AciklamaDataGridViewTextBoxColumn2.DataPropertyName = "Aciklama"
        Me.AciklamaDataGridViewTextBoxColumn2.HeaderText = "Açıklama"
        Me.AciklamaDataGridViewTextBoxColumn2.Name = "AciklamaDataGridViewTextBoxColumn2"
        '
        'MiktarDataGridViewTextBoxColumn
        '
        Me.MiktarDataGridViewTextBoxColumn.DataPropertyName = "Miktar"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        Me.MiktarDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.MiktarDataGridViewTextBoxColumn.HeaderText = "Miktar"
        Me.MiktarDataGridViewTextBoxColumn.Name = "MiktarDataGridViewTextBoxColumn"
        Me.MiktarDataGridViewTextBoxColumn.Width = 85
        '
        'cBorcVade
        '
        Me.cBorcVade.DataPropertyName = "Vade"
        Me.cBorcVade.HeaderText = "Vadesi"
        Me.cBorcVade.Name = "cBorcVade"
        Me.cBorcVade.Width = 90
        '
        'cFaiz
        '
        Me.cFaiz.DataPropertyName = "Faiz"
        Me.cFaiz.HeaderText = "Faiz %"
        Me.cFaiz.Name = "cFaiz"
        '
        'gbDaire
        '
        Me.gbDaire.Controls.Add(Me.dgDaire)
        Me.gbDaire.Location = New System.Drawing.Point(306, 60)
        Me.gbDaire.Name = "gbDaire"
        Me.gbDaire.Size = New System.Drawing.Size(882, 371)
        Me.gbDaire.TabIndex = 15
        Me.gbDaire.TabStop = False
        Me.gbDaire.Text = "Daireler"
        '
        'dgDaire
        '
        Me.dgDaire.AllowUserToAddRows = False
        Me.dgDaire.AllowUserToOrderColumns = True
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgDaire.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dgDaire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDaire.AutoGenerateColumns = False
        Me.dgDaire.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDaire.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgDaire.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDaire.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cBlokID, Me.KatDataGridViewTextBoxColumn, Me.KapiNoDataGridViewTextBoxColumn, Me.IlkBakiyeDataGridViewTextBoxColumn, Me.cDaireDaireSahibi, Me.cKimlikNo, Me.cEvTel, Me.cIsTel, Me.cCepTel, Me.DukkanDataGridViewCheckBoxColumn, Me.AvukattaDataGridViewCheckBoxColumn, Me.IslemTarihiDataGridViewTextBoxColumn, Me.IslemMiktariDataGridViewTextBoxColumn, Me.AciklamaDataGridViewTextBoxColumn})
        Me.dgDaire.DataMember = "tblDaire"
        Me.dgDaire.DataSource = Me.dsSite
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDaire.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgDaire.Location = New System.Drawing.Point(6, 19)
        Me.dgDaire.Name = "dgDaire"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDaire.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgDaire.Size = New System.Drawing.Size(870, 346)
        Me.dgDaire.TabIndex = 0
        '
        'cBlokID
        '
        Me.cBlokID.DataPropertyName = "BlokID"
        Me.cBlokID.HeaderText = "BlokID"
        Me.cBlokID.Name = "cBlokID"
        Me.cBlokID.Visible = False
        '
        'KatDataGridViewTextBoxColumn
        '
        Me.KatDataGridViewTextBoxColumn.DataPropertyName = "Kat"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.Format = "N0"
        Me.KatDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle23
        Me.KatDataGridViewTextBoxColumn.HeaderText = "Kat"
        Me.KatDataGridViewTextBoxColumn.Name = "KatDataGridViewTextBoxColumn"
        Me.KatDataGridViewTextBoxColumn.Width = 70
        '
        'KapiNoDataGridViewTextBoxColumn
        '
        Me.KapiNoDataGridViewTextBoxColumn.DataPropertyName = "KapiNo"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.KapiNoDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle24
        Me.KapiNoDataGridViewTextBoxColumn.HeaderText = "Kapı No"
        Me.KapiNoDataGridViewTextBoxColumn.Name = "KapiNoDataGridViewTextBoxColumn"
        Me.KapiNoDataGridViewTextBoxColumn.Width = 70
        '
        'IlkBakiyeDataGridViewTextBoxColumn
        '
        Me.IlkBakiyeDataGridViewTextBoxColumn.DataPropertyName = "IlkBakiye"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        Me.IlkBakiyeDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle25
        Me.IlkBakiyeDataGridViewTextBoxColumn.HeaderText = "Önceki Bakiye"
        Me.IlkBakiyeDataGridViewTextBoxColumn.Name = "IlkBakiyeDataGridViewTextBoxColumn"
        '
        'cDaireDaireSahibi
        '
        Me.cDaireDaireSahibi.DataPropertyName = "DaireSahibi"
        Me.cDaireDaireSahibi.HeaderText = "DaireSahibi"
        Me.cDaireDaireSahibi.Name = "cDaireDaireSahibi"
        '
        'cKimlikNo
        '
        Me.cKimlikNo.DataPropertyName = "KimlikNo"
        Me.cKimlikNo.HeaderText = "T.C. KimlikNo"
        Me.cKimlikNo.Name = "cKimlikNo"
        '
        'cEvTel
        '
        Me.cEvTel.DataPropertyName = "EvTel"
        Me.cEvTel.HeaderText = "Ev Tel."
        Me.cEvTel.Name = "cEvTel"
        '
        'cIsTel
        '
        Me.cIsTel.DataPropertyName = "IsTel"
        Me.cIsTel.HeaderText = "İş Tel."
        Me.cIsTel.Name = "cIsTel"
        '
        'cCepTel
        '
        Me.cCepTel.DataPropertyName = "CepTel"
        Me.cCepTel.HeaderText = "Cep Tel."
        Me.cCepTel.Name = "cCepTel"
        '
        'DukkanDataGridViewCheckBoxColumn
        '
        Me.DukkanDataGridViewCheckBoxColumn.DataPropertyName = "Dukkan"
        Me.DukkanDataGridViewCheckBoxColumn.HeaderText = "Dükkan"
        Me.DukkanDataGridViewCheckBoxColumn.Name = "DukkanDataGridViewCheckBoxColumn"
        Me.DukkanDataGridViewCheckBoxColumn.Width = 60
        '
        'AvukattaDataGridViewCheckBoxColumn
        '
        Me.AvukattaDataGridViewCheckBoxColumn.DataPropertyName = "Avukatta"
        Me.AvukattaDataGridViewCheckBoxColumn.HeaderText = "Avukatta"
        Me.AvukattaDataGridViewCheckBoxColumn.Name = "AvukattaDataGridViewCheckBoxColumn"
        Me.AvukattaDataGridViewCheckBoxColumn.Width = 60
        '
        'IslemTarihiDataGridViewTextBoxColumn
        '
        Me.IslemTarihiDataGridViewTextBoxColumn.DataPropertyName = "IslemTarihi"
        Me.IslemTarihiDataGridViewTextBoxColumn.HeaderText = "İşl Tarihi"
        Me.IslemTarihiDataGridViewTextBoxColumn.Name = "IslemTarihiDataGridViewTextBoxColumn"
        Me.IslemTarihiDataGridViewTextBoxColumn.Width = 80
        '
        'IslemMiktariDataGridViewTextBoxColumn
        '
        Me.IslemMiktariDataGridViewTextBoxColumn.DataPropertyName = "IslemMiktari"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        Me.IslemMiktariDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle26
        Me.IslemMiktariDataGridViewTextBoxColumn.HeaderText = "İşl Miktarı"
        Me.IslemMiktariDataGridViewTextBoxColumn.Name = "IslemMiktariDataGridViewTextBoxColumn"
        Me.IslemMiktariDataGridViewTextBoxColumn.Width = 80
        '
        'AciklamaDataGridViewTextBoxColumn
        '
        Me.AciklamaDataGridViewTextBoxColumn.DataPropertyName = "Aciklama"
        Me.AciklamaDataGridViewTextBoxColumn.HeaderText = "Açıklama"
        Me.AciklamaDataGridViewTextBoxColumn.Name = "AciklamaDataGridViewTextBoxColumn"
        Me.AciklamaDataGridViewTextBoxColumn.Width = 150
        '
        'ssStript
        '
        Me.ssStript.Location = New System.Drawing.Point(0, 518)
        Me.ssStript.Name = "ssStript"
        Me.ssStript.Size = New System.Drawing.Size(935, 22)
        Me.ssStript.TabIndex = 16
        Me.ssStript.Text = "StatusStrip1"
        '
        'gbUyeDefteri
        '
        Me.gbUyeDefteri.Controls.Add(Me.lblNetBakiye)
        Me.gbUyeDefteri.Controls.Add(Me.Label15)
        Me.gbUyeDefteri.Controls.Add(Me.lblTahsilatToplami)
        Me.gbUyeDefteri.Controls.Add(Me.Label11)
        Me.gbUyeDefteri.Controls.Add(Me.lblBorcToplami)
        Me.gbUyeDefteri.Controls.Add(Me.Label7)
        Me.gbUyeDefteri.Controls.Add(Me.lblGecikenBorc)
        Me.gbUyeDefteri.Controls.Add(Me.Label5)
        Me.gbUyeDefteri.Controls.Add(Me.lblKimlikNo)
        Me.gbUyeDefteri.Controls.Add(Me.Label14)
        Me.gbUyeDefteri.Controls.Add(Me.lblCepTelefonu)
        Me.gbUyeDefteri.Controls.Add(Me.Label12)
        Me.gbUyeDefteri.Controls.Add(Me.lblIsTelefonu)
        Me.gbUyeDefteri.Controls.Add(Me.Label10)
        Me.gbUyeDefteri.Controls.Add(Me.lblEvTelefonu)
        Me.gbUyeDefteri.Controls.Add(Me.Label8)
        Me.gbUyeDefteri.Controls.Add(Me.lblAdres)
        Me.gbUyeDefteri.Controls.Add(Me.Label6)
        Me.gbUyeDefteri.Controls.Add(Me.lblAdiSoyadi)
        Me.gbUyeDefteri.Controls.Add(Me.Label2)
        Me.gbUyeDefteri.Controls.Add(Me.tcUyeDefteri)
        Me.gbUyeDefteri.Location = New System.Drawing.Point(232, 95)
        Me.gbUyeDefteri.Name = "gbUyeDefteri"
        Me.gbUyeDefteri.Size = New System.Drawing.Size(857, 318)
        Me.gbUyeDefteri.TabIndex = 17
        Me.gbUyeDefteri.TabStop = False
        Me.gbUyeDefteri.Text = "Üye İşlemleri"
        '
        'lblNetBakiye
        '
        Me.lblNetBakiye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNetBakiye.BackColor = System.Drawing.Color.White
        Me.lblNetBakiye.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNetBakiye.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblNetBakiye.ForeColor = System.Drawing.Color.Black
        Me.lblNetBakiye.Location = New System.Drawing.Point(735, 99)
        Me.lblNetBakiye.Name = "lblNetBakiye"
        Me.lblNetBakiye.Size = New System.Drawing.Size(106, 20)
        Me.lblNetBakiye.TabIndex = 23
        Me.lblNetBakiye.Text = "0,00"
        Me.lblNetBakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(645, 103)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Net Bakiye:"
        '
        'lblTahsilatToplami
        '
        Me.lblTahsilatToplami.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTahsilatToplami.BackColor = System.Drawing.Color.White
        Me.lblTahsilatToplami.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTahsilatToplami.ForeColor = System.Drawing.Color.Black
        Me.lblTahsilatToplami.Location = New System.Drawing.Point(735, 73)
        Me.lblTahsilatToplami.Name = "lblTahsilatToplami"
        Me.lblTahsilatToplami.Size = New System.Drawing.Size(106, 20)
        Me.lblTahsilatToplami.TabIndex = 21
        Me.lblTahsilatToplami.Text = "0,00"
        Me.lblTahsilatToplami.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(645, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Tahsilat Toplamı:"
        '
        'lblBorcToplami
        '
        Me.lblBorcToplami.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBorcToplami.BackColor = System.Drawing.Color.White
        Me.lblBorcToplami.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBorcToplami.ForeColor = System.Drawing.Color.Black
        Me.lblBorcToplami.Location = New System.Drawing.Point(735, 47)
        Me.lblBorcToplami.Name = "lblBorcToplami"
        Me.lblBorcToplami.Size = New System.Drawing.Size(106, 20)
        Me.lblBorcToplami.TabIndex = 19
        Me.lblBorcToplami.Text = "0,00"
        Me.lblBorcToplami.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(645, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Borç Toplamı:"
        '
        'lblGecikenBorc
        '
        Me.lblGecikenBorc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGecikenBorc.BackColor = System.Drawing.Color.White
        Me.lblGecikenBorc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGecikenBorc.ForeColor = System.Drawing.Color.DarkRed
        Me.lblGecikenBorc.Location = New System.Drawing.Point(735, 21)
        Me.lblGecikenBorc.Name = "lblGecikenBorc"
        Me.lblGecikenBorc.Size = New System.Drawing.Size(106, 20)
        Me.lblGecikenBorc.TabIndex = 17
        Me.lblGecikenBorc.Text = "0,00"
        Me.lblGecikenBorc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(645, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Gecikmiş Borçu:"
        '
        'lblKimlikNo
        '
        Me.lblKimlikNo.BackColor = System.Drawing.Color.White
        Me.lblKimlikNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKimlikNo.Location = New System.Drawing.Point(421, 21)
        Me.lblKimlikNo.Name = "lblKimlikNo"
        Me.lblKimlikNo.Size = New System.Drawing.Size(106, 20)
        Me.lblKimlikNo.TabIndex = 15
        Me.lblKimlikNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(331, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "T.C. Kimlik No:"
        '
        'lblCepTelefonu
        '
        Me.lblCepTelefonu.BackColor = System.Drawing.Color.White
        Me.lblCepTelefonu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCepTelefonu.Location = New System.Drawing.Point(421, 99)
        Me.lblCepTelefonu.Name = "lblCepTelefonu"
        Me.lblCepTelefonu.Size = New System.Drawing.Size(106, 20)
        Me.lblCepTelefonu.TabIndex = 13
        Me.lblCepTelefonu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(331, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Cep Telefonu:"
        '
        'lblIsTelefonu
        '
        Me.lblIsTelefonu.BackColor = System.Drawing.Color.White
        Me.lblIsTelefonu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIsTelefonu.Location = New System.Drawing.Point(421, 73)
        Me.lblIsTelefonu.Name = "lblIsTelefonu"
        Me.lblIsTelefonu.Size = New System.Drawing.Size(106, 20)
        Me.lblIsTelefonu.TabIndex = 11
        Me.lblIsTelefonu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(331, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "İş Telefonu:"
        '
        'lblEvTelefonu
        '
        Me.lblEvTelefonu.BackColor = System.Drawing.Color.White
        Me.lblEvTelefonu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEvTelefonu.Location = New System.Drawing.Point(421, 47)
        Me.lblEvTelefonu.Name = "lblEvTelefonu"
        Me.lblEvTelefonu.Size = New System.Drawing.Size(106, 20)
        Me.lblEvTelefonu.TabIndex = 9
        Me.lblEvTelefonu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(331, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Ev Telefonu:"
        '
        'lblAdres
        '
        Me.lblAdres.BackColor = System.Drawing.Color.White
        Me.lblAdres.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdres.Location = New System.Drawing.Point(83, 47)
        Me.lblAdres.Name = "lblAdres"
        Me.lblAdres.Size = New System.Drawing.Size(215, 69)
        Me.lblAdres.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Adresi:"
        '
        'lblAdiSoyadi
        '
        Me.lblAdiSoyadi.BackColor = System.Drawing.Color.White
        Me.lblAdiSoyadi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdiSoyadi.Location = New System.Drawing.Point(83, 21)
        Me.lblAdiSoyadi.Name = "lblAdiSoyadi"
        Me.lblAdiSoyadi.Size = New System.Drawing.Size(215, 20)
        Me.lblAdiSoyadi.TabIndex = 5
        Me.lblAdiSoyadi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Adı Soyadı:"
        '
        'tcUyeDefteri
        '
        Me.tcUyeDefteri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcUyeDefteri.Controls.Add(Me.tpUyeDefteri)
        Me.tcUyeDefteri.Controls.Add(Me.tpUyeTahsilat)
        Me.tcUyeDefteri.Controls.Add(Me.tpDairedekiler)
        Me.tcUyeDefteri.Controls.Add(Me.tpTahakkuklar)
        Me.tcUyeDefteri.Location = New System.Drawing.Point(10, 128)
        Me.tcUyeDefteri.Name = "tcUyeDefteri"
        Me.tcUyeDefteri.SelectedIndex = 0
        Me.tcUyeDefteri.Size = New System.Drawing.Size(841, 184)
        Me.tcUyeDefteri.TabIndex = 2
        '
        'tpUyeDefteri
        '
        Me.tpUyeDefteri.Controls.Add(Me.ssUyeDefteri)
        Me.tpUyeDefteri.Controls.Add(Me.dgUyeDefteri)
        Me.tpUyeDefteri.Location = New System.Drawing.Point(4, 22)
        Me.tpUyeDefteri.Name = "tpUyeDefteri"
        Me.tpUyeDefteri.Padding = New System.Windows.Forms.Padding(3)
        Me.tpUyeDefteri.Size = New System.Drawing.Size(833, 158)
        Me.tpUyeDefteri.TabIndex = 0
        Me.tpUyeDefteri.Text = "Hesap Defteri"
        Me.tpUyeDefteri.UseVisualStyleBackColor = True
        '
        'ssUyeDefteri
        '
        Me.ssUyeDefteri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAciklama, Me.tssBorc, Me.tssFaiz, Me.tssToplam, Me.tssOdenen, Me.tssKalan})
        Me.ssUyeDefteri.Location = New System.Drawing.Point(3, 133)
        Me.ssUyeDefteri.Name = "ssUyeDefteri"
        Me.ssUyeDefteri.Size = New System.Drawing.Size(827, 22)
        Me.ssUyeDefteri.TabIndex = 2
        Me.ssUyeDefteri.Text = "StatusStrip1"
        '
        'tssAciklama
        '
        Me.tssAciklama.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssAciklama.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tssAciklama.Name = "tssAciklama"
        Me.tssAciklama.Size = New System.Drawing.Size(437, 17)
        Me.tssAciklama.Spring = True
        Me.tssAciklama.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssBorc
        '
        Me.tssBorc.AutoSize = False
        Me.tssBorc.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssBorc.Name = "tssBorc"
        Me.tssBorc.Size = New System.Drawing.Size(75, 17)
        Me.tssBorc.Text = "0,00"
        Me.tssBorc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssFaiz
        '
        Me.tssFaiz.AutoSize = False
        Me.tssFaiz.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssFaiz.Name = "tssFaiz"
        Me.tssFaiz.Size = New System.Drawing.Size(75, 17)
        Me.tssFaiz.Text = "0,00"
        Me.tssFaiz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssToplam
        '
        Me.tssToplam.AutoSize = False
        Me.tssToplam.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssToplam.Name = "tssToplam"
        Me.tssToplam.Size = New System.Drawing.Size(75, 17)
        Me.tssToplam.Text = "0,00"
        Me.tssToplam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssOdenen
        '
        Me.tssOdenen.AutoSize = False
        Me.tssOdenen.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssOdenen.Name = "tssOdenen"
        Me.tssOdenen.Size = New System.Drawing.Size(75, 17)
        Me.tssOdenen.Text = "0,00"
        Me.tssOdenen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssKalan
        '
        Me.tssKalan.AutoSize = False
        Me.tssKalan.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssKalan.Name = "tssKalan"
        Me.tssKalan.Size = New System.Drawing.Size(75, 17)
        Me.tssKalan.Text = "0,00"
        Me.tssKalan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgUyeDefteri
        '
        Me.dgUyeDefteri.AllowUserToAddRows = False
        Me.dgUyeDefteri.AllowUserToDeleteRows = False
        Me.dgUyeDefteri.AllowUserToOrderColumns = True
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.dgUyeDefteri.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.dgUyeDefteri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgUyeDefteri.AutoGenerateColumns = False
        Me.dgUyeDefteri.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUyeDefteri.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dgUyeDefteri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUyeDefteri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cTarih, Me.cGelirID, Me.BorcTipiDataGridViewTextBoxColumn1, Me.AciklamaDataGridViewTextBoxColumn3, Me.MiktarDataGridViewTextBoxColumn1, Me.FaizDataGridViewTextBoxColumn1, Me.ToplamDataGridViewTextBoxColumn, Me.OdenenDataGridViewTextBoxColumn, Me.cKalan, Me.cVade})
        Me.dgUyeDefteri.DataSource = Me.bsUyeDefteri
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUyeDefteri.DefaultCellStyle = DataGridViewCellStyle36
        Me.dgUyeDefteri.Location = New System.Drawing.Point(6, 6)
        Me.dgUyeDefteri.Name = "dgUyeDefteri"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUyeDefteri.RowHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.dgUyeDefteri.Size = New System.Drawing.Size(821, 123)
        Me.dgUyeDefteri.TabIndex = 1
        '
        'cTarih
        '
        Me.cTarih.DataPropertyName = "Tarih"
        Me.cTarih.HeaderText = "Tarih"
        Me.cTarih.Name = "cTarih"
        Me.cTarih.Width = 75
        '
        'cGelirID
        '
        Me.cGelirID.DataPropertyName = "GelirID"
        Me.cGelirID.DataSource = Me.dsSite
        Me.cGelirID.DisplayMember = "tblGelir.Gelir"
        Me.cGelirID.HeaderText = "Borç Tipi"
        Me.cGelirID.Name = "cGelirID"
        Me.cGelirID.ValueMember = "tblGelir.GelirID"
        '
        'BorcTipiDataGridViewTextBoxColumn1
        '
        Me.BorcTipiDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.BorcTipiDataGridViewTextBoxColumn1.DataPropertyName = "BorcTipi"
        Me.BorcTipiDataGridViewTextBoxColumn1.HeaderText = "Borç Adı"
        Me.BorcTipiDataGridViewTextBoxColumn1.Name = "BorcTipiDataGridViewTextBoxColumn1"
        '
        'AciklamaDataGridViewTextBoxColumn3
        '
        Me.AciklamaDataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AciklamaDataGridViewTextBoxColumn3.DataPropertyName = "Aciklama"
        Me.AciklamaDataGridViewTextBoxColumn3.HeaderText = "Açıklama"
        Me.AciklamaDataGridViewTextBoxColumn3.Name = "AciklamaDataGridViewTextBoxColumn3"
        '
        'MiktarDataGridViewTextBoxColumn1
        '
        Me.MiktarDataGridViewTextBoxColumn1.DataPropertyName = "Miktar"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "N2"
        Me.MiktarDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle31
        Me.MiktarDataGridViewTextBoxColumn1.HeaderText = "Borç"
        Me.MiktarDataGridViewTextBoxColumn1.Name = "MiktarDataGridViewTextBoxColumn1"
        Me.MiktarDataGridViewTextBoxColumn1.Width = 75
        '
        'FaizDataGridViewTextBoxColumn1
        '
        Me.FaizDataGridViewTextBoxColumn1.DataPropertyName = "Faiz"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N2"
        Me.FaizDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle32
        Me.FaizDataGridViewTextBoxColumn1.HeaderText = "Faiz"
        Me.FaizDataGridViewTextBoxColumn1.Name = "FaizDataGridViewTextBoxColumn1"
        Me.FaizDataGridViewTextBoxColumn1.ReadOnly = True
        Me.FaizDataGridViewTextBoxColumn1.Width = 75
        '
        'ToplamDataGridViewTextBoxColumn
        '
        Me.ToplamDataGridViewTextBoxColumn.DataPropertyName = "Toplam"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "N2"
        Me.ToplamDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle33
        Me.ToplamDataGridViewTextBoxColumn.HeaderText = "Toplam"
        Me.ToplamDataGridViewTextBoxColumn.Name = "ToplamDataGridViewTextBoxColumn"
        Me.ToplamDataGridViewTextBoxColumn.ReadOnly = True
        Me.ToplamDataGridViewTextBoxColumn.Width = 75
        '
        'OdenenDataGridViewTextBoxColumn
        '
        Me.OdenenDataGridViewTextBoxColumn.DataPropertyName = "Odenen"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "N2"
        Me.OdenenDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle34
        Me.OdenenDataGridViewTextBoxColumn.HeaderText = "Ödenen"
        Me.OdenenDataGridViewTextBoxColumn.Name = "OdenenDataGridViewTextBoxColumn"
        Me.OdenenDataGridViewTextBoxColumn.ReadOnly = True
        Me.OdenenDataGridViewTextBoxColumn.Width = 75
        '
        'cKalan
        '
        Me.cKalan.DataPropertyName = "Kalan"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "N2"
        Me.cKalan.DefaultCellStyle = DataGridViewCellStyle35
        Me.cKalan.HeaderText = "Kalan"
        Me.cKalan.Name = "cKalan"
        Me.cKalan.ReadOnly = True
        Me.cKalan.Width = 75
        '
        'cVade
        '
        Me.cVade.DataPropertyName = "Vade"
        Me.cVade.HeaderText = "Vade"
        Me.cVade.Name = "cVade"
        Me.cVade.Visible = False
        '
        'bsUyeDefteri
        '
        Me.bsUyeDefteri.DataMember = "tblUyeDefteri"
        Me.bsUyeDefteri.DataSource = Me.dsSite
        '
        'tpUyeTahsilat
        '
        Me.tpUyeTahsilat.Controls.Add(Me.ssParaStript)
        Me.tpUyeTahsilat.Controls.Add(Me.dgPara)
        Me.tpUyeTahsilat.Location = New System.Drawing.Point(4, 22)
        Me.tpUyeTahsilat.Name = "tpUyeTahsilat"
        Me.tpUyeTahsilat.Padding = New System.Windows.Forms.Padding(3)
        Me.tpUyeTahsilat.Size = New System.Drawing.Size(833, 158)
        Me.tpUyeTahsilat.TabIndex = 1
        Me.tpUyeTahsilat.Text = "Tahsilatlar"
        Me.tpUyeTahsilat.UseVisualStyleBackColor = True
        '
        'ssParaStript
        '
        Me.ssParaStript.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssParaAciklama, Me.tssTahsilat, Me.tssIskonto, Me.tssNone})
        Me.ssParaStript.Location = New System.Drawing.Point(3, 133)
        Me.ssParaStript.Name = "ssParaStript"
        Me.ssParaStript.Size = New System.Drawing.Size(827, 22)
        Me.ssParaStript.TabIndex = 3
        Me.ssParaStript.Text = "StatusStrip1"
        '
        'tssParaAciklama
        '
        Me.tssParaAciklama.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssParaAciklama.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tssParaAciklama.Name = "tssParaAciklama"
        Me.tssParaAciklama.Size = New System.Drawing.Size(522, 17)
        Me.tssParaAciklama.Spring = True
        Me.tssParaAciklama.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssTahsilat
        '
        Me.tssTahsilat.AutoSize = False
        Me.tssTahsilat.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssTahsilat.Name = "tssTahsilat"
        Me.tssTahsilat.Size = New System.Drawing.Size(100, 17)
        Me.tssTahsilat.Text = "0,00"
        Me.tssTahsilat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssIskonto
        '
        Me.tssIskonto.AutoSize = False
        Me.tssIskonto.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssIskonto.Name = "tssIskonto"
        Me.tssIskonto.Size = New System.Drawing.Size(100, 17)
        Me.tssIskonto.Text = "0,00"
        Me.tssIskonto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tssNone
        '
        Me.tssNone.AutoSize = False
        Me.tssNone.Name = "tssNone"
        Me.tssNone.Size = New System.Drawing.Size(90, 17)
        Me.tssNone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgPara
        '
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.dgPara.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle38
        Me.dgPara.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPara.AutoGenerateColumns = False
        Me.dgPara.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgPara.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPara.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TarihDataGridViewTextBoxColumn2, Me.BelgeNoDataGridViewTextBoxColumn, Me.AciklamaDataGridViewTextBoxColumn4, Me.MiktarDataGridViewTextBoxColumn2, Me.IskontoDataGridViewTextBoxColumn, Me.OdemeTipiDataGridViewTextBoxColumn, Me.cParaID})
        Me.dgPara.DataSource = Me.bsPara
        Me.dgPara.Location = New System.Drawing.Point(6, 6)
        Me.dgPara.Name = "dgPara"
        Me.dgPara.Size = New System.Drawing.Size(821, 147)
        Me.dgPara.TabIndex = 0
        '
        'TarihDataGridViewTextBoxColumn2
        '
        Me.TarihDataGridViewTextBoxColumn2.DataPropertyName = "Tarih"
        Me.TarihDataGridViewTextBoxColumn2.HeaderText = "Tarih"
        Me.TarihDataGridViewTextBoxColumn2.Name = "TarihDataGridViewTextBoxColumn2"
        '
        'BelgeNoDataGridViewTextBoxColumn
        '
        Me.BelgeNoDataGridViewTextBoxColumn.DataPropertyName = "BelgeNo"
        Me.BelgeNoDataGridViewTextBoxColumn.HeaderText = "Belge No"
        Me.BelgeNoDataGridViewTextBoxColumn.Name = "BelgeNoDataGridViewTextBoxColumn"
        '
        'AciklamaDataGridViewTextBoxColumn4
        '
        Me.AciklamaDataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AciklamaDataGridViewTextBoxColumn4.DataPropertyName = "Aciklama"
        Me.AciklamaDataGridViewTextBoxColumn4.HeaderText = "Açıklama"
        Me.AciklamaDataGridViewTextBoxColumn4.Name = "AciklamaDataGridViewTextBoxColumn4"
        '
        'MiktarDataGridViewTextBoxColumn2
        '
        Me.MiktarDataGridViewTextBoxColumn2.DataPropertyName = "Miktar"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "N2"
        Me.MiktarDataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle39
        Me.MiktarDataGridViewTextBoxColumn2.HeaderText = "Tahsilat"
        Me.MiktarDataGridViewTextBoxColumn2.Name = "MiktarDataGridViewTextBoxColumn2"
        '
        'IskontoDataGridViewTextBoxColumn
        '
        Me.IskontoDataGridViewTextBoxColumn.DataPropertyName = "Iskonto"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "N2"
        Me.IskontoDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle40
        Me.IskontoDataGridViewTextBoxColumn.HeaderText = "İskonto"
        Me.IskontoDataGridViewTextBoxColumn.Name = "IskontoDataGridViewTextBoxColumn"
        '
        'OdemeTipiDataGridViewTextBoxColumn
        '
        Me.OdemeTipiDataGridViewTextBoxColumn.DataPropertyName = "OdemeTipi"
        Me.OdemeTipiDataGridViewTextBoxColumn.HeaderText = "Ödeme Tipi"
        Me.OdemeTipiDataGridViewTextBoxColumn.Name = "OdemeTipiDataGridViewTextBoxColumn"
        '
        'cParaID
        '
        Me.cParaID.DataPropertyName = "ParaID"
        Me.cParaID.HeaderText = "ParaID"
        Me.cParaID.Name = "cParaID"
        Me.cParaID.Visible = False
        '
        'bsPara
        '
        Me.bsPara.AllowNew = False
        Me.bsPara.DataMember = "tblPara"
        Me.bsPara.DataSource = Me.dsSite
        '
        'tpDairedekiler
        '
        Me.tpDairedekiler.Controls.Add(Me.dgKisi)
        Me.tpDairedekiler.Location = New System.Drawing.Point(4, 22)
        Me.tpDairedekiler.Name = "tpDairedekiler"
        Me.tpDairedekiler.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDairedekiler.Size = New System.Drawing.Size(833, 158)
        Me.tpDairedekiler.TabIndex = 2
        Me.tpDairedekiler.Text = "Dairede Kalanlar"
        Me.tpDairedekiler.UseVisualStyleBackColor = True
        '
        'dgKisi
        '
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.dgKisi.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle41
        Me.dgKisi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgKisi.AutoGenerateColumns = False
        Me.dgKisi.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgKisi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.dgKisi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgKisi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cDaireID, Me.AdiDataGridViewTextBoxColumn, Me.SoyadiDataGridViewTextBoxColumn, Me.KimlikNoDataGridViewTextBoxColumn, Me.BabaAdiDataGridViewTextBoxColumn, Me.AnaAdiDataGridViewTextBoxColumn, Me.OncekiSoyadiDataGridViewTextBoxColumn, Me.DogumYeriDataGridViewTextBoxColumn, Me.DogumTarihiDataGridViewTextBoxColumn, Me.CinsiyetiDataGridViewTextBoxColumn, Me.CuzdanSeriDataGridViewTextBoxColumn, Me.CuzdanNoDataGridViewTextBoxColumn, Me.CuzdanKayitNoDataGridViewTextBoxColumn, Me.IlDataGridViewTextBoxColumn, Me.IlceDataGridViewTextBoxColumn, Me.MahalleDataGridViewTextBoxColumn, Me.CiltNoDataGridViewTextBoxColumn, Me.AileSiraNoDataGridViewTextBoxColumn, Me.BireySiraNoDataGridViewTextBoxColumn, Me.VerildigiYerDataGridViewTextBoxColumn, Me.VerilisTarihiDataGridViewTextBoxColumn, Me.VerilisNedeniDataGridViewTextBoxColumn, Me.cUyrugu, Me.MedeniHaliDataGridViewTextBoxColumn, Me.cDini, Me.KanGrubuDataGridViewTextBoxColumn, Me.EvAdresiDataGridViewTextBoxColumn, Me.IsAdresiDataGridViewTextBoxColumn, Me.EvTelDataGridViewTextBoxColumn, Me.IsTelDataGridViewTextBoxColumn, Me.CepTelDataGridViewTextBoxColumn, Me.cAileReisi, Me.cDaireSahibi, Me.MeslegiDataGridViewTextBoxColumn, Me.PlakaNoDataGridViewTextBoxColumn})
        Me.dgKisi.DataSource = Me.bsKisi
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgKisi.DefaultCellStyle = DataGridViewCellStyle43
        Me.dgKisi.Location = New System.Drawing.Point(6, 6)
        Me.dgKisi.Name = "dgKisi"
        Me.dgKisi.Size = New System.Drawing.Size(821, 169)
        Me.dgKisi.TabIndex = 0
        '
        'cDaireID
        '
        Me.cDaireID.DataPropertyName = "DaireID"
        Me.cDaireID.HeaderText = "DaireID"
        Me.cDaireID.Name = "cDaireID"
        Me.cDaireID.Visible = False
        '
        'AdiDataGridViewTextBoxColumn
        '
        Me.AdiDataGridViewTextBoxColumn.DataPropertyName = "Adi"
        Me.AdiDataGridViewTextBoxColumn.HeaderText = "Üye Adı"
        Me.AdiDataGridViewTextBoxColumn.Name = "AdiDataGridViewTextBoxColumn"
        '
        'SoyadiDataGridViewTextBoxColumn
        '
        Me.SoyadiDataGridViewTextBoxColumn.DataPropertyName = "Soyadi"
        Me.SoyadiDataGridViewTextBoxColumn.HeaderText = "Soyadı"
        Me.SoyadiDataGridViewTextBoxColumn.Name = "SoyadiDataGridViewTextBoxColumn"
        '
        'KimlikNoDataGridViewTextBoxColumn
        '
        Me.KimlikNoDataGridViewTextBoxColumn.DataPropertyName = "KimlikNo"
        Me.KimlikNoDataGridViewTextBoxColumn.HeaderText = "T.C. Kimlik No"
        Me.KimlikNoDataGridViewTextBoxColumn.Name = "KimlikNoDataGridViewTextBoxColumn"
        '
        'BabaAdiDataGridViewTextBoxColumn
        '
        Me.BabaAdiDataGridViewTextBoxColumn.DataPropertyName = "BabaAdi"
        Me.BabaAdiDataGridViewTextBoxColumn.HeaderText = "Baba Adı"
        Me.BabaAdiDataGridViewTextBoxColumn.Name = "BabaAdiDataGridViewTextBoxColumn"
        '
        'AnaAdiDataGridViewTextBoxColumn
        '
        Me.AnaAdiDataGridViewTextBoxColumn.DataPropertyName = "AnaAdi"
        Me.AnaAdiDataGridViewTextBoxColumn.HeaderText = "Ana Adı"
        Me.AnaAdiDataGridViewTextBoxColumn.Name = "AnaAdiDataGridViewTextBoxColumn"
        '
        'OncekiSoyadiDataGridViewTextBoxColumn
        '
        Me.OncekiSoyadiDataGridViewTextBoxColumn.DataPropertyName = "OncekiSoyadi"
        Me.OncekiSoyadiDataGridViewTextBoxColumn.HeaderText = "Önceki Soyadı"
        Me.OncekiSoyadiDataGridViewTextBoxColumn.Name = "OncekiSoyadiDataGridViewTextBoxColumn"
        '
        'DogumYeriDataGridViewTextBoxColumn
        '
        Me.DogumYeriDataGridViewTextBoxColumn.DataPropertyName = "DogumYeri"
        Me.DogumYeriDataGridViewTextBoxColumn.HeaderText = "Doğum Yeri"
        Me.DogumYeriDataGridViewTextBoxColumn.Name = "DogumYeriDataGridViewTextBoxColumn"
        '
        'DogumTarihiDataGridViewTextBoxColumn
        '
        Me.DogumTarihiDataGridViewTextBoxColumn.DataPropertyName = "DogumTarihi"
        Me.DogumTarihiDataGridViewTextBoxColumn.HeaderText = "Doğum Tarihi"
        Me.DogumTarihiDataGridViewTextBoxColumn.Name = "DogumTarihiDataGridViewTextBoxColumn"
        '
        'CinsiyetiDataGridViewTextBoxColumn
        '
        Me.CinsiyetiDataGridViewTextBoxColumn.DataPropertyName = "Cinsiyeti"
        Me.CinsiyetiDataGridViewTextBoxColumn.HeaderText = "Cinsiyeti"
        Me.CinsiyetiDataGridViewTextBoxColumn.Name = "CinsiyetiDataGridViewTextBoxColumn"
        '
        'CuzdanSeriDataGridViewTextBoxColumn
        '
        Me.CuzdanSeriDataGridViewTextBoxColumn.DataPropertyName = "CuzdanSeri"
        Me.CuzdanSeriDataGridViewTextBoxColumn.HeaderText = "Cüzdan Seri"
        Me.CuzdanSeriDataGridViewTextBoxColumn.Name = "CuzdanSeriDataGridViewTextBoxColumn"
        '
        'CuzdanNoDataGridViewTextBoxColumn
        '
        Me.CuzdanNoDataGridViewTextBoxColumn.DataPropertyName = "CuzdanNo"
        Me.CuzdanNoDataGridViewTextBoxColumn.HeaderText = "Cüzdan No"
        Me.CuzdanNoDataGridViewTextBoxColumn.Name = "CuzdanNoDataGridViewTextBoxColumn"
        '
        'CuzdanKayitNoDataGridViewTextBoxColumn
        '
        Me.CuzdanKayitNoDataGridViewTextBoxColumn.DataPropertyName = "CuzdanKayitNo"
        Me.CuzdanKayitNoDataGridViewTextBoxColumn.HeaderText = "Kayıt No"
        Me.CuzdanKayitNoDataGridViewTextBoxColumn.Name = "CuzdanKayitNoDataGridViewTextBoxColumn"
        '
        'IlDataGridViewTextBoxColumn
        '
        Me.IlDataGridViewTextBoxColumn.DataPropertyName = "Il"
        Me.IlDataGridViewTextBoxColumn.HeaderText = "İli"
        Me.IlDataGridViewTextBoxColumn.Name = "IlDataGridViewTextBoxColumn"
        '
        'IlceDataGridViewTextBoxColumn
        '
        Me.IlceDataGridViewTextBoxColumn.DataPropertyName = "Ilce"
        Me.IlceDataGridViewTextBoxColumn.HeaderText = "İlçesi"
        Me.IlceDataGridViewTextBoxColumn.Name = "IlceDataGridViewTextBoxColumn"
        '
        'MahalleDataGridViewTextBoxColumn
        '
        Me.MahalleDataGridViewTextBoxColumn.DataPropertyName = "Mahalle"
        Me.MahalleDataGridViewTextBoxColumn.HeaderText = "Mahalle"
        Me.MahalleDataGridViewTextBoxColumn.Name = "MahalleDataGridViewTextBoxColumn"
        '
        'CiltNoDataGridViewTextBoxColumn
        '
        Me.CiltNoDataGridViewTextBoxColumn.DataPropertyName = "CiltNo"
        Me.CiltNoDataGridViewTextBoxColumn.HeaderText = "Cilt No"
        Me.CiltNoDataGridViewTextBoxColumn.Name = "CiltNoDataGridViewTextBoxColumn"
        '
        'AileSiraNoDataGridViewTextBoxColumn
        '
        Me.AileSiraNoDataGridViewTextBoxColumn.DataPropertyName = "AileSiraNo"
        Me.AileSiraNoDataGridViewTextBoxColumn.HeaderText = "Aile Sıra No"
        Me.AileSiraNoDataGridViewTextBoxColumn.Name = "AileSiraNoDataGridViewTextBoxColumn"
        '
        'BireySiraNoDataGridViewTextBoxColumn
        '
        Me.BireySiraNoDataGridViewTextBoxColumn.DataPropertyName = "BireySiraNo"
        Me.BireySiraNoDataGridViewTextBoxColumn.HeaderText = "Birey Sıra No"
        Me.BireySiraNoDataGridViewTextBoxColumn.Name = "BireySiraNoDataGridViewTextBoxColumn"
        '
        'VerildigiYerDataGridViewTextBoxColumn
        '
        Me.VerildigiYerDataGridViewTextBoxColumn.DataPropertyName = "VerildigiYer"
        Me.VerildigiYerDataGridViewTextBoxColumn.HeaderText = "Verildigi Yer"
        Me.VerildigiYerDataGridViewTextBoxColumn.Name = "VerildigiYerDataGridViewTextBoxColumn"
        '
        'VerilisTarihiDataGridViewTextBoxColumn
        '
        Me.VerilisTarihiDataGridViewTextBoxColumn.DataPropertyName = "VerilisTarihi"
        Me.VerilisTarihiDataGridViewTextBoxColumn.HeaderText = "Verilis Tarihi"
        Me.VerilisTarihiDataGridViewTextBoxColumn.Name = "VerilisTarihiDataGridViewTextBoxColumn"
        '
        'VerilisNedeniDataGridViewTextBoxColumn
        '
        Me.VerilisNedeniDataGridViewTextBoxColumn.DataPropertyName = "VerilisNedeni"
        Me.VerilisNedeniDataGridViewTextBoxColumn.HeaderText = "Verilis Nedeni"
        Me.VerilisNedeniDataGridViewTextBoxColumn.Name = "VerilisNedeniDataGridViewTextBoxColumn"
        '
        'cUyrugu
        '
        Me.cUyrugu.DataPropertyName = "Uyrugu"
        Me.cUyrugu.HeaderText = "Uyruğu"
        Me.cUyrugu.Name = "cUyrugu"
        '
        'MedeniHaliDataGridViewTextBoxColumn
        '
        Me.MedeniHaliDataGridViewTextBoxColumn.DataPropertyName = "MedeniHali"
        Me.MedeniHaliDataGridViewTextBoxColumn.HeaderText = "Bedeni Hali"
        Me.MedeniHaliDataGridViewTextBoxColumn.Name = "MedeniHaliDataGridViewTextBoxColumn"
        '
        'cDini
        '
        Me.cDini.DataPropertyName = "Dini"
        Me.cDini.HeaderText = "Dini"
        Me.cDini.Name = "cDini"
        '
        'KanGrubuDataGridViewTextBoxColumn
        '
        Me.KanGrubuDataGridViewTextBoxColumn.DataPropertyName = "KanGrubu"
        Me.KanGrubuDataGridViewTextBoxColumn.HeaderText = "Kan Grubu"
        Me.KanGrubuDataGridViewTextBoxColumn.Name = "KanGrubuDataGridViewTextBoxColumn"
        '
        'EvAdresiDataGridViewTextBoxColumn
        '
        Me.EvAdresiDataGridViewTextBoxColumn.DataPropertyName = "EvAdresi"
        Me.EvAdresiDataGridViewTextBoxColumn.HeaderText = "Ev Adresi"
        Me.EvAdresiDataGridViewTextBoxColumn.Name = "EvAdresiDataGridViewTextBoxColumn"
        Me.EvAdresiDataGridViewTextBoxColumn.Width = 250
        '
        'IsAdresiDataGridViewTextBoxColumn
        '
        Me.IsAdresiDataGridViewTextBoxColumn.DataPropertyName = "IsAdresi"
        Me.IsAdresiDataGridViewTextBoxColumn.HeaderText = "İş Adresi"
        Me.IsAdresiDataGridViewTextBoxColumn.Name = "IsAdresiDataGridViewTextBoxColumn"
        Me.IsAdresiDataGridViewTextBoxColumn.Width = 250
        '
        'EvTelDataGridViewTextBoxColumn
        '
        Me.EvTelDataGridViewTextBoxColumn.DataPropertyName = "EvTel"
        Me.EvTelDataGridViewTextBoxColumn.HeaderText = "Ev Telefonu"
        Me.EvTelDataGridViewTextBoxColumn.Name = "EvTelDataGridViewTextBoxColumn"
        '
        'IsTelDataGridViewTextBoxColumn
        '
        Me.IsTelDataGridViewTextBoxColumn.DataPropertyName = "IsTel"
        Me.IsTelDataGridViewTextBoxColumn.HeaderText = "İş Telefonu"
        Me.IsTelDataGridViewTextBoxColumn.Name = "IsTelDataGridViewTextBoxColumn"
        '
        'CepTelDataGridViewTextBoxColumn
        '
        Me.CepTelDataGridViewTextBoxColumn.DataPropertyName = "CepTel"
        Me.CepTelDataGridViewTextBoxColumn.HeaderText = "Cep Telefonu"
        Me.CepTelDataGridViewTextBoxColumn.Name = "CepTelDataGridViewTextBoxColumn"
        '
        'cAileReisi
        '
        Me.cAileReisi.DataPropertyName = "AileReisi"
        Me.cAileReisi.HeaderText = "Aile Reisi"
        Me.cAileReisi.Name = "cAileReisi"
        '
        'cDaireSahibi
        '
        Me.cDaireSahibi.DataPropertyName = "DaireSahibi"
        Me.cDaireSahibi.HeaderText = "Daire Sahibi"
        Me.cDaireSahibi.Name = "cDaireSahibi"
        '
        'MeslegiDataGridViewTextBoxColumn
        '
        Me.MeslegiDataGridViewTextBoxColumn.DataPropertyName = "Meslegi"
        Me.MeslegiDataGridViewTextBoxColumn.HeaderText = "Meslegi"
        Me.MeslegiDataGridViewTextBoxColumn.Name = "MeslegiDataGridViewTextBoxColumn"
        '
        'PlakaNoDataGridViewTextBoxColumn
        '
        Me.PlakaNoDataGridViewTextBoxColumn.DataPropertyName = "PlakaNo"
        Me.PlakaNoDataGridViewTextBoxColumn.HeaderText = "Araç Plaka"
        Me.PlakaNoDataGridViewTextBoxColumn.Name = "PlakaNoDataGridViewTextBoxColumn"
        '
        'bsKisi
        '
        Me.bsKisi.DataMember = "tblKisi"
        Me.bsKisi.DataSource = Me.dsSite
        '
        'tpTahakkuklar
        '
        Me.tpTahakkuklar.Controls.Add(Me.dgDaireTahakkuk)
        Me.tpTahakkuklar.Location = New System.Drawing.Point(4, 22)
        Me.tpTahakkuklar.Name = "tpTahakkuklar"
        Me.tpTahakkuklar.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTahakkuklar.Size = New System.Drawing.Size(833, 158)
        Me.tpTahakkuklar.TabIndex = 3
        Me.tpTahakkuklar.Text = "Tahakkuklar"
        Me.tpTahakkuklar.UseVisualStyleBackColor = True
        '
        'dgDaireTahakkuk
        '
        Me.dgDaireTahakkuk.AllowUserToAddRows = False
        Me.dgDaireTahakkuk.AllowUserToDeleteRows = False
        Me.dgDaireTahakkuk.AllowUserToOrderColumns = True
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgDaireTahakkuk.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle44
        Me.dgDaireTahakkuk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDaireTahakkuk.AutoGenerateColumns = False
        Me.dgDaireTahakkuk.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgDaireTahakkuk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDaireTahakkuk.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cKayitID, Me.TarihDataGridViewTextBoxColumn1, Me.IlkEndexDataGridViewTextBoxColumn, Me.SonEndexDataGridViewTextBoxColumn, Me.BirimFiyatDataGridViewTextBoxColumn1, Me.TutarDataGridViewTextBoxColumn, Me.FaizOraniDataGridViewTextBoxColumn, Me.ToplamDataGridViewTextBoxColumn1, Me.AciklamaDataGridViewTextBoxColumn5, Me.OdemeTarihiDataGridViewTextBoxColumn, Me.cOdendi})
        Me.dgDaireTahakkuk.DataSource = Me.bsDaireTahakkuk
        Me.dgDaireTahakkuk.Location = New System.Drawing.Point(6, 6)
        Me.dgDaireTahakkuk.Name = "dgDaireTahakkuk"
        Me.dgDaireTahakkuk.Size = New System.Drawing.Size(821, 146)
        Me.dgDaireTahakkuk.TabIndex = 0
        '
        'cKayitID
        '
        Me.cKayitID.DataPropertyName = "KayitID"
        Me.cKayitID.HeaderText = "KayitID"
        Me.cKayitID.Name = "cKayitID"
        Me.cKayitID.Visible = False
        '
        'TarihDataGridViewTextBoxColumn1
        '
        Me.TarihDataGridViewTextBoxColumn1.DataPropertyName = "Tarih"
        Me.TarihDataGridViewTextBoxColumn1.HeaderText = "Tarih"
        Me.TarihDataGridViewTextBoxColumn1.Name = "TarihDataGridViewTextBoxColumn1"
        Me.TarihDataGridViewTextBoxColumn1.Width = 75
        '
        'IlkEndexDataGridViewTextBoxColumn
        '
        Me.IlkEndexDataGridViewTextBoxColumn.DataPropertyName = "IlkEndex"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.Format = "N0"
        Me.IlkEndexDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle45
        Me.IlkEndexDataGridViewTextBoxColumn.HeaderText = "İlk Endex"
        Me.IlkEndexDataGridViewTextBoxColumn.Name = "IlkEndexDataGridViewTextBoxColumn"
        Me.IlkEndexDataGridViewTextBoxColumn.Width = 75
        '
        'SonEndexDataGridViewTextBoxColumn
        '
        Me.SonEndexDataGridViewTextBoxColumn.DataPropertyName = "SonEndex"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Format = "N0"
        Me.SonEndexDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle46
        Me.SonEndexDataGridViewTextBoxColumn.HeaderText = "Son Endex"
        Me.SonEndexDataGridViewTextBoxColumn.Name = "SonEndexDataGridViewTextBoxColumn"
        Me.SonEndexDataGridViewTextBoxColumn.Width = 85
        '
        'BirimFiyatDataGridViewTextBoxColumn1
        '
        Me.BirimFiyatDataGridViewTextBoxColumn1.DataPropertyName = "BirimFiyat"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Format = "N2"
        Me.BirimFiyatDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle47
        Me.BirimFiyatDataGridViewTextBoxColumn1.HeaderText = "B.Fiyat"
        Me.BirimFiyatDataGridViewTextBoxColumn1.Name = "BirimFiyatDataGridViewTextBoxColumn1"
        Me.BirimFiyatDataGridViewTextBoxColumn1.Width = 65
        '
        'TutarDataGridViewTextBoxColumn
        '
        Me.TutarDataGridViewTextBoxColumn.DataPropertyName = "Tutar"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "N2"
        Me.TutarDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle48
        Me.TutarDataGridViewTextBoxColumn.HeaderText = "Tutar"
        Me.TutarDataGridViewTextBoxColumn.Name = "TutarDataGridViewTextBoxColumn"
        Me.TutarDataGridViewTextBoxColumn.Width = 70
        '
        'FaizOraniDataGridViewTextBoxColumn
        '
        Me.FaizOraniDataGridViewTextBoxColumn.DataPropertyName = "FaizOrani"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.Format = "N2"
        Me.FaizOraniDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle49
        Me.FaizOraniDataGridViewTextBoxColumn.HeaderText = "Faiz%"
        Me.FaizOraniDataGridViewTextBoxColumn.Name = "FaizOraniDataGridViewTextBoxColumn"
        Me.FaizOraniDataGridViewTextBoxColumn.Width = 45
        '
        'ToplamDataGridViewTextBoxColumn1
        '
        Me.ToplamDataGridViewTextBoxColumn1.DataPropertyName = "Toplam"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle50.Format = "N2"
        Me.ToplamDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle50
        Me.ToplamDataGridViewTextBoxColumn1.HeaderText = "Toplam"
        Me.ToplamDataGridViewTextBoxColumn1.Name = "ToplamDataGridViewTextBoxColumn1"
        Me.ToplamDataGridViewTextBoxColumn1.Width = 75
        '
        'AciklamaDataGridViewTextBoxColumn5
        '
        Me.AciklamaDataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AciklamaDataGridViewTextBoxColumn5.DataPropertyName = "Aciklama"
        Me.AciklamaDataGridViewTextBoxColumn5.HeaderText = "Açıklama"
        Me.AciklamaDataGridViewTextBoxColumn5.Name = "AciklamaDataGridViewTextBoxColumn5"
        '
        'OdemeTarihiDataGridViewTextBoxColumn
        '
        Me.OdemeTarihiDataGridViewTextBoxColumn.DataPropertyName = "OdemeTarihi"
        Me.OdemeTarihiDataGridViewTextBoxColumn.HeaderText = "Vadesi"
        Me.OdemeTarihiDataGridViewTextBoxColumn.Name = "OdemeTarihiDataGridViewTextBoxColumn"
        Me.OdemeTarihiDataGridViewTextBoxColumn.Width = 75
        '
        'cOdendi
        '
        Me.cOdendi.DataPropertyName = "Odendi"
        Me.cOdendi.HeaderText = "Odendi"
        Me.cOdendi.Name = "cOdendi"
        Me.cOdendi.ReadOnly = True
        Me.cOdendi.TrueValue = ""
        Me.cOdendi.Width = 60
        '
        'bsDaireTahakkuk
        '
        Me.bsDaireTahakkuk.AllowNew = False
        Me.bsDaireTahakkuk.DataMember = "tblDaireTahakkuk"
        Me.bsDaireTahakkuk.DataSource = Me.dsSite
        '
        'bsUyeBorc
        '
        Me.bsUyeBorc.AllowNew = False
        Me.bsUyeBorc.DataMember = "tblUyeBorc"
        Me.bsUyeBorc.DataSource = Me.dsSite
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmMakbuzKes})
        Me.cmsMenu.Name = "cmsMenu"
        Me.cmsMenu.Size = New System.Drawing.Size(191, 26)
        '
        'tsmMakbuzKes
        '
        Me.tsmMakbuzKes.Image = My.Resources.Resources.CariHesapDefteri
        Me.tsmMakbuzKes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmMakbuzKes.Name = "tsmMakbuzKes"
        Me.tsmMakbuzKes.Size = New System.Drawing.Size(190, 22)
        Me.tsmMakbuzKes.Text = "Makbuzu Yeniden Kes"
        '
        'pdDialog
        '
        Me.pdDialog.UseEXDialog = True
        '
        'frmSiteIslemleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(935, 540)
        Me.Controls.Add(Me.gbBlok)
        Me.Controls.Add(Me.gbUyeDefteri)
        Me.Controls.Add(Me.gbDaire)
        Me.Controls.Add(Me.ssStript)
        Me.Controls.Add(Me.lblBaslik)
        Me.Controls.Add(Me.tsBar)
        Me.KeyPreview = True
        Me.Name = "frmSiteIslemleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Site İşlemleri"
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        CType(Me.dsSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblBlok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblDaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblTahakkuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblUyeBorc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblUyeDefteri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblKisi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblPara, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblDaireTahakkuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblGelir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBlok.ResumeLayout(False)
        Me.tcSite.ResumeLayout(False)
        Me.tpBlok.ResumeLayout(False)
        CType(Me.dgBlok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSite.ResumeLayout(False)
        Me.gbSiteBilgileri.ResumeLayout(False)
        Me.gbSiteBilgileri.PerformLayout()
        CType(Me.bsSite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpParametreler.ResumeLayout(False)
        Me.tpParametreler.PerformLayout()
        CType(Me.bsSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTahakkuk.ResumeLayout(False)
        CType(Me.dgTahakkuk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGelirler.ResumeLayout(False)
        Me.gbUyeBorc.ResumeLayout(False)
        CType(Me.dgUyeBorc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDaire.ResumeLayout(False)
        CType(Me.dgDaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbUyeDefteri.ResumeLayout(False)
        Me.gbUyeDefteri.PerformLayout()
        Me.tcUyeDefteri.ResumeLayout(False)
        Me.tpUyeDefteri.ResumeLayout(False)
        Me.tpUyeDefteri.PerformLayout()
        Me.ssUyeDefteri.ResumeLayout(False)
        Me.ssUyeDefteri.PerformLayout()
        CType(Me.dgUyeDefteri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsUyeDefteri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpUyeTahsilat.ResumeLayout(False)
        Me.tpUyeTahsilat.PerformLayout()
        Me.ssParaStript.ResumeLayout(False)
        Me.ssParaStript.PerformLayout()
        CType(Me.dgPara, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsPara, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDairedekiler.ResumeLayout(False)
        CType(Me.dgKisi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsKisi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTahakkuklar.ResumeLayout(False)
        CType(Me.dgDaireTahakkuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsDaireTahakkuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsUyeBorc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents dsSite As System.Data.DataSet
    Private WithEvents bsDaireTahakkuk As System.Windows.Forms.BindingSource
    Private WithEvents bsSite As System.Windows.Forms.BindingSource
    Private WithEvents bsSystem As System.Windows.Forms.BindingSource
    Private WithEvents bsUyeBorc As System.Windows.Forms.BindingSource
    Private WithEvents bsUyeDefteri As System.Windows.Forms.BindingSource
    Private WithEvents bsKisi As System.Windows.Forms.BindingSource
    Private WithEvents bsPara As System.Windows.Forms.BindingSource
End Class
