''' <summary>
''' The main screen of an open season: blocks and flats, site information, parameters, dues, and
''' the chosen flat's member operations (ledger, collections, residents, accruals).
''' </summary>
Public Class frmSiteIslemleri
    Private blnLoadMode As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' Mono's BindingSource does not find a DataMember table in a DataSet (and forgets the
        ' DataMember when the designer then sets the DataSet): bind the table itself.
        Dim tables() As DataTable = {tblSite, tblSystem, tblUyeBorc, tblUyeDefteri, tblKisi, tblPara, tblDaireTahakkuk}
        Dim sources() As BindingSource = {bsSite, bsSystem, bsUyeBorc, bsUyeDefteri, bsKisi, bsPara, bsDaireTahakkuk}
        For i As Integer = 0 To sources.Length - 1
            sources(i).DataMember = ""
            sources(i).DataSource = tables(i)
        Next
        ' Its own binding context: as an MDI child it would share the main window's, which Mono
        ' does not hand to the boxes of a second child (they stayed empty and saved nothing).
        Me.BindingContext = New BindingContext
        ' A season with no start date yet: Mono's binding cannot show a NULL in the date box.
        DateTimePicker1.DataBindings(0).NullValue = Today
        TypedRows(Me)
        cAGelirID.DataSource = tblGelir.DefaultView : cAGelirID.DisplayMember = "Gelir" : cAGelirID.ValueMember = "GelirID"
        cGelirID.DataSource = tblGelir.DefaultView : cGelirID.DisplayMember = "Gelir" : cGelirID.ValueMember = "GelirID"
        ' The three groups share the window: blocks and the site's tabs on top, the flats on the
        ' left, the chosen flat's member operations beside them. The site's boxes and the charge
        ' types grid scroll into view where the top is lower than they need.
        gbBlok.Dock = DockStyle.Top
        gbBlok.Height = 230
        For Each tp As TabPage In New TabPage() {tpSite, tpParametreler}
            tp.AutoScroll = True
            tp.AutoScrollMinSize = New Size(0, 300)
        Next
        gbDaire.Dock = DockStyle.Left
        gbDaire.Width = 400
        gbUyeDefteri.Dock = DockStyle.Fill
        gbBlok.BringToFront()
        gbDaire.BringToFront()
        gbUyeDefteri.BringToFront()
    End Sub

    Private Sub frmSiteIslemleri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        taBlok = New SqlClient.SqlDataAdapter("Select BlokID,BlokAdi,KatSayisi,IlkKat,KatBasiDaire,BaslangicKapiNo,TekKat,Dukkan from tblBlok Where Silindi=0", sConBag)
        taDaire = New SqlClient.SqlDataAdapter("Select BlokID,DaireID,Kat,KapiNo,IlkBakiye,Dukkan,Avukatta,IslemTarihi,IslemMiktari,Aciklama,DaireSahibi,KimlikNo,EvTel,IsTel,CepTel from tblDaire", sConBag)
        taSite = New SqlClient.SqlDataAdapter("Select SiteID,SiteAdi,Adres,IlILce,MahalleKoy,CaddeSokak,Telefon,Fax,Yonetici from tblSite", sConBag)
        taSystem = New SqlClient.SqlDataAdapter("Select SystemID,TahakkukYuvarla,BilesikFaiz,Sezon,AylikFaiz from tblSystem", sConBag)
        taTahakkuk = New SqlClient.SqlDataAdapter("Select TahakkukID,Tahakkuk,BirimFiyat,Aciklama,Gun,Faiz from tblTahakkuk", sConBag)
        taUyeBorc = New SqlClient.SqlDataAdapter("Select BorcID,Tarih,BorcTipi,Aciklama,Miktar,Faiz,Vade,GelirID from tblUyeBorc", sConBag)
        taKisi = New SqlClient.SqlDataAdapter("Select * from tblKisi Where DaireID=@DaireID", sConBag)
        cbBlok = New SqlClient.SqlCommandBuilder(taBlok)
        cbDaire = New SqlClient.SqlCommandBuilder(taDaire)
        cbSite = New SqlClient.SqlCommandBuilder(taSite)
        cbSystem = New SqlClient.SqlCommandBuilder(taSystem)
        cbTahakkuk = New SqlClient.SqlCommandBuilder(taTahakkuk)
        cbUyeBorc = New SqlClient.SqlCommandBuilder(taUyeBorc)
        cbKisi = New SqlClient.SqlCommandBuilder(taKisi)
        taGelir = New SqlClient.SqlDataAdapter("Select GelirID,Gelir,Silindi from tblGelir", sConBag)
        taKisi.SelectCommand.Parameters.Add("@DaireID", SqlDbType.Int).Value = 0
        taGelir.Fill(tblGelir)
        taBlok.Fill(tblBlok)
        taDaire.Fill(tblDaire)
        taSite.Fill(tblSite)
        taSystem.Fill(tblSystem)
        taTahakkuk.Fill(tblTahakkuk)
        taUyeBorc.Fill(tblUyeBorc)
        blnLoadMode = False
        Me.WindowState = FormWindowState.Maximized
        ProcessDatas()
    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Buttons replay their Tag as a keystroke, which KeyPreview sends to KeyDown.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub

    Private Sub frmSiteIslemleri_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                If tcSite.SelectedTab Is tpBlok AndAlso dgBlok.Focused Then
                    frmBlokTanitimi.ShowDialog()
                Else
                    If IsNothing(dgBlok.CurrentRow) OrElse IsNothing(dgBlok.CurrentRow.DataBoundItem) Then Exit Sub
                    frmDaireTanitimi.txtBlokKodu.Text = CType(dgBlok.CurrentRow.DataBoundItem, DataRowView).Item("BlokID").ToString
                    frmDaireTanitimi.ShowDialog()
                End If
            Case Keys.F4
                DeleteCurrentRow()
            Case Keys.F5
                SaveDatas()
            Case Keys.F8
                If IsNothing(dgDaire.CurrentRow) Then Exit Sub
                With frmCariHareket
                    .FormKaynak = Me.Name
                    .blnTahsilat = True
                    .Show()
                    .txtDaireKodu.Text = CStr(SelectedDaireID())
                    .txtDaireKodu_KeyDown(Me, New KeyEventArgs(Keys.Enter))
                End With
            Case Keys.F9
                frmMizan.MdiParent = frmMain
                frmMizan.Show()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>The grid whose current row F4 deletes: the focused one, or the flats.</summary>
    Private Sub DeleteCurrentRow()
        Dim dgCurrent As DataGridView = dgDaire
        For Each dg As DataGridView In New DataGridView() {dgBlok, dgTahakkuk, dgUyeBorc, dgKisi}
            If dg.Focused OrElse dg.ContainsFocus Then dgCurrent = dg
        Next
        If IsNothing(dgCurrent.CurrentRow) OrElse dgCurrent.CurrentRow.IsNewRow Then Exit Sub
        If MsgBox("Bu satırı silmek istediğinize emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Silme Onay") = MsgBoxResult.No Then Exit Sub
        If ProgramParametreleri.AdminPassword.Length > 0 Then
            frmConfirmPassword.ShowDialog()
            If Not ProgramParametreleri.PasswordConfirmed Then Exit Sub
        End If
        DeleteBoundRow(dgCurrent)
    End Sub

    ''' <summary>
    ''' Writes the changed tables; changed dues also run spUpdateDepts with their ids, as the
    ''' wizard does.
    ''' </summary>
    Private Sub SaveDatas()
        Try
            Me.Validate()
            EndGridEdits(Me)
            bsSite.EndEdit()
            bsSystem.EndEdit()
            bsUyeBorc.EndEdit()
            Dim chgRecords As DataTable = tblUyeBorc.GetChanges(DataRowState.Modified)
            taBlok.Update(tblBlok)
            taDaire.Update(tblDaire)
            taSite.Update(tblSite)
            taSystem.Update(tblSystem)
            taTahakkuk.Update(tblTahakkuk)
            taUyeBorc.Update(tblUyeBorc)
            taKisi.Update(tblKisi)
            If Not IsNothing(chgRecords) Then
                Dim chgDepts As New List(Of String)
                For Each dr As DataRow In chgRecords.Rows
                    chgDepts.Add(dr("BorcID").ToString)
                Next
                Dim cmdSp As New SqlClient.SqlCommand("spUpdateDepts", sConBag)
                cmdSp.CommandType = CommandType.StoredProcedure
                cmdSp.Parameters.AddWithValue("@Depts", String.Join(", ", chgDepts))
                cmdSp.ExecuteNonQuery()
            End If
            ProgramParametreleri.TahakkukYuvarla = chkYuvarla.Checked
            ' New rows get their ids from the database (the residents' when ProcessDatas refills them).
            tblBlok.Clear()
            taBlok.Fill(tblBlok)
            tblDaire.Clear()
            taDaire.Fill(tblDaire)
            tblTahakkuk.Clear()
            taTahakkuk.Fill(tblTahakkuk)
            PrepareSiteTree()
            ProcessDatas()
            MsgBox("Bilgiler kaydedildi.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Function SelectedDaireID() As Integer
        If IsNothing(dgDaire.CurrentRow) OrElse IsNothing(dgDaire.CurrentRow.DataBoundItem) Then Return 0
        Dim oDaireID As Object = CType(dgDaire.CurrentRow.DataBoundItem, DataRowView).Item("DaireID")
        Return IIf(IsDBNull(oDaireID), 0, oDaireID)
    End Function

    ''' <summary>
    ''' Reloads the chosen flat's ledger, collections, residents, accruals and totals (frmCariHareket
    ''' calls it when it closes).
    ''' </summary>
    Public Sub ProcessDatas()
        If blnLoadMode Then Exit Sub
        Dim iDaireID As Integer = SelectedDaireID()
        Dim daUye As New SqlClient.SqlDataAdapter("Select * from tblUyeDefteri Where DaireID=@DaireID Order by Vade", sConBag)
        daUye.SelectCommand.Parameters.AddWithValue("@DaireID", iDaireID)
        tblUyeDefteri.Clear()
        daUye.Fill(tblUyeDefteri)
        daUye.SelectCommand.CommandText = "Select ParaID, Tarih, BelgeNo, Aciklama, Miktar, Iskonto, dbo.fnOdemeTipi(OdemeTipi) as OdemeTipi from tblPara Where IslemTipi=0 And CariID=@DaireID Order by Tarih"
        tblPara.Clear()
        daUye.Fill(tblPara)
        daUye.SelectCommand.CommandText = "Select k.KayitID, k.DaireID, k.TahakkukID, k.Tarih, k.IlkEndex, k.SonEndex, k.BirimFiyat, u.Miktar as Tutar, k.FaizOrani, u.Toplam, u.BorcTipi as Aciklama, k.OdemeTarihi, CASE WHEN u.Kalan <= 0 THEN 1 ELSE 0 END as Odendi " & _
            "from tblDaireTahakkuk k inner join tblUyeDefteri u on u.IslemID = k.KayitID * 10 + 2 Where k.DaireID=@DaireID Order by k.Tarih"
        tblDaireTahakkuk.Clear()
        daUye.Fill(tblDaireTahakkuk)
        taKisi.SelectCommand.Parameters("@DaireID").Value = iDaireID
        ' Refilled unbound: the emptied grid would start a typed row (TypedRows) that the rows
        ' filled in after it commit or hide.
        dgKisi.DataSource = Nothing
        tblKisi.Clear()
        taKisi.Fill(tblKisi)
        dgKisi.DataSource = bsKisi

        lblAdiSoyadi.Text = "" : lblAdres.Text = "" : lblEvTelefonu.Text = "" : lblIsTelefonu.Text = "" : lblCepTelefonu.Text = "" : lblKimlikNo.Text = ""
        If iDaireID > 0 Then
            With CType(dgDaire.CurrentRow.DataBoundItem, DataRowView)
                lblAdiSoyadi.Text = .Item("DaireSahibi").ToString
                lblEvTelefonu.Text = .Item("EvTel").ToString
                lblIsTelefonu.Text = .Item("IsTel").ToString
                lblCepTelefonu.Text = .Item("CepTel").ToString
                lblKimlikNo.Text = .Item("KimlikNo").ToString
            End With
            lblAdres.Text = DaireAdresi(iDaireID)
        End If
        lblGecikenBorc.Text = Format(SumOf(tblUyeDefteri, "Kalan", "Vade < #" & Now.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"), "N2")
        lblBorcToplami.Text = Format(SumOf(tblUyeDefteri, "Toplam", ""), "N2")
        lblTahsilatToplami.Text = Format(SumOf(tblUyeDefteri, "Odenen", ""), "N2")
        lblNetBakiye.Text = Format(SumOf(tblUyeDefteri, "Kalan", ""), "N2")
        tssBorc.Text = Format(SumOf(tblUyeDefteri, "Miktar", ""), "N2")
        tssFaiz.Text = Format(SumOf(tblUyeDefteri, "Faiz", ""), "N2")
        tssToplam.Text = lblBorcToplami.Text
        tssOdenen.Text = lblTahsilatToplami.Text
        tssKalan.Text = lblNetBakiye.Text
        tssTahsilat.Text = Format(SumOf(tblPara, "Miktar", ""), "N2")
        tssIskonto.Text = Format(SumOf(tblPara, "Iskonto", ""), "N2")
    End Sub

    Private Function SumOf(ByVal tbl As DataTable, ByVal column As String, ByVal filter As String) As Decimal
        If tbl.Rows.Count = 0 Then Return 0
        Dim oSum As Object = tbl.Compute("Sum(" & column & ")", filter)
        Return IIf(IsDBNull(oSum), 0, oSum)
    End Function

    Private Sub dgDaire_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDaire.SelectionChanged
        ProcessDatas()
    End Sub

    Private Sub chkFaiz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFaiz.CheckedChanged
        If blnLoadMode OrElse tblSystem.Rows.Count = 0 Then Exit Sub
        tblSystem.Rows(0).Item("BilesikFaiz") = chkFaiz.Checked
    End Sub

    Private Sub dgDaire_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgDaire.DefaultValuesNeeded
        ' A new flat belongs to the chosen block and starts like one from frmDaireTanitimi.
        If Not IsNothing(dgBlok.CurrentRow) AndAlso Not IsNothing(dgBlok.CurrentRow.DataBoundItem) Then
            e.Row.Cells("cBlokID").Value = CType(dgBlok.CurrentRow.DataBoundItem, DataRowView).Item("BlokID")
        End If
        e.Row.Cells("IlkBakiyeDataGridViewTextBoxColumn").Value = 0
        e.Row.Cells("DukkanDataGridViewCheckBoxColumn").Value = False
        e.Row.Cells("AvukattaDataGridViewCheckBoxColumn").Value = False
        e.Row.Cells("IslemMiktariDataGridViewTextBoxColumn").Value = 0
    End Sub

    Private Sub dgKisi_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgKisi.DefaultValuesNeeded
        e.Row.Cells("cDaireID").Value = SelectedDaireID()
        e.Row.Cells("cAileReisi").Value = False
        e.Row.Cells("cDaireSahibi").Value = False
    End Sub

    ''' <summary>The grid the reprint menu was opened on.</summary>
    Private dgMenu As DataGridView

    ''' <summary>A right click on a collection or an accrual opens the reprint menu.</summary>
    Private Sub dgPara_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgPara.CellMouseClick, dgDaireTahakkuk.CellMouseClick
        If e.Button <> Windows.Forms.MouseButtons.Right OrElse e.RowIndex < 0 Then Exit Sub
        Dim dg As DataGridView = CType(sender, DataGridView)
        dg.CurrentCell = dg.Rows(e.RowIndex).Cells(e.ColumnIndex)
        dgMenu = dg
        cmsMenu.Show(Cursor.Position)
    End Sub

    Private Sub tsmMakbuzKes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmMakbuzKes.Click
        If dgMenu Is dgDaireTahakkuk Then
            ' The accrual's slip, as frmTahakkukOlustur prints the marked ones.
            If IsNothing(dgDaireTahakkuk.CurrentRow) Then Exit Sub
            Dim dsFis As New DataSet
            Dim taFis As New SqlClient.SqlDataAdapter("spTahakkukYazdir", sConBag)
            taFis.SelectCommand.CommandType = CommandType.StoredProcedure
            taFis.SelectCommand.Parameters.AddWithValue("@KayitID", CType(dgDaireTahakkuk.CurrentRow.DataBoundItem, DataRowView).Item("KayitID"))
            taFis.Fill(dsFis, "spTahakkukYazdir")
            Dim crTahakkuk As New rptTahakkukFisiKes
            crTahakkuk.Database.Tables("spTahakkukFisi").SetDataSource(dsFis.Tables("spTahakkukYazdir"))
            crTahakkuk.Database.Tables("tblSite").SetDataSource(tblSite)
            Dim pdDialog As New PrintDialog
            If pdDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                crTahakkuk.PrintOptions.PrinterName = pdDialog.PrinterSettings.PrinterName
                crTahakkuk.PrintToPrinter(pdDialog.PrinterSettings.Copies, True, 0, 0)
            End If
            Exit Sub
        End If
        If IsNothing(dgPara.CurrentRow) Then Exit Sub
        PrintTahsilatTediye(FindPrintID(CType(dgPara.CurrentRow.DataBoundItem, DataRowView).Item("ParaID")))
    End Sub

    Private Sub tcSite_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcSite.SelectedIndexChanged
        lblBaslik.Text = tcSite.SelectedTab.Text
    End Sub

    ''' <summary>
    ''' A page is scrolled back to its top as it is left: Mono loses a hidden page's scroll offset
    ''' but not its boxes', and lays the site group out again from there.
    ''' </summary>
    Private Sub tcSite_Deselecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tcSite.Deselecting
        e.TabPage.AutoScrollPosition = Point.Empty
    End Sub

    Private Sub tcUyeDefteri_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcUyeDefteri.SelectedIndexChanged
        ProcessDatas()
        lblBaslik.Text = tcUyeDefteri.SelectedTab.Text
    End Sub

    Private Sub llPassword_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llPassword.LinkClicked
        frmChangePassword.ShowDialog()
    End Sub

End Class
