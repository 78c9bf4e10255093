''' <summary>
''' Records a collection or a payment against a flat's account, and can edit an existing record. On
''' load it builds the payment-type list; when an existing record id is set, a timer defers loading
''' that record until the form is shown. Pressing Enter on the flat code looks up the owner and
''' rebinds the list of open debts, and choosing a debt proposes its remainder as the amount. F5
''' checks the input, opens the document or card dialog when the payment type needs one, and then
''' saves through HareketKaydet. Saves made before a receipt is printed share one print id, which F9
''' or closing the form prints together. All queries run on the shared command and connection, so
''' each step resets the command type and parameters it relies on.
''' </summary>
Public Class frmCariHareket

    ''' <summary>
    ''' Shared by the save, load and debt-list code, each filling its own named table: "tblPara",
    ''' "tblLoad", "tblPosUst", "tblPosAlt" and "tblUyeDefteri".
    ''' </summary>
    Private myDataset As DataSet = New DataSet
    Private myAdapter As SqlClient.SqlDataAdapter = _
        New SqlClient.SqlDataAdapter("", sConBag)
    Private myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand("", sConBag)
    Private rReader As SqlClient.SqlDataReader
    ''' <summary>
    ''' While True, cbBorc_SelectedIndexChanged ignores the events raised by rebinding the debt
    ''' list, so the amount box is not overwritten. BakiyeHesapla sets it on entry and clears it on
    ''' exit.
    ''' </summary>
    Private blnLoadMode As Boolean = True
    ''' <summary>
    ''' Print id that groups the saves not yet printed. It is 0 when nothing is pending, is taken
    ''' from spFindMaxPrintID at the first save, and goes back to 0 after a successful print or a
    ''' declined prompt.
    ''' </summary>
    Dim lngPrintID As Long = 0

    ''' <summary>
    ''' True for a collection and False for a payment. It is written to the record's Cikis column
    ''' inverted.
    ''' </summary>
    Public blnTahsilat As Boolean
    ''' <summary>
    ''' Id of the tblPara row being edited, or 0 for a new entry. When greater than 0, it triggers
    ''' deferred loading and keeps ClearFields from wiping the entry fields.
    ''' </summary>
    Public lngHareketID As Long

    Friend FormKaynak As String

    Private Sub frmCariHareket_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub frmCariHareket_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Reset so that the next opening of the form starts as a new entry.
        lngHareketID = Nothing

        If lngPrintID > 0 Then
            ' Offered only when at least one save has a print id and no receipt was printed. The
            ' id is kept if printing fails; choosing No discards it.
            If MsgBox(IIf(blnTahsilat, "Tahsilat", "Tediye") & " kaydettiniz ancak makbuzunu kesmediniz. Şimdi bu işlem(ler)in makbuzunu yazıcıya dökmek istemisiniz?", _
             MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Yazdırma Tercihi") = MsgBoxResult.Yes Then
                tssLabel.Text = "Tahsilat/Tediye Fişi Kesiliyor.."
                If PrintTahsilatTediye(lngPrintID) Then
                    lngPrintID = Nothing
                End If
                tssLabel.Text = ""
            Else
                lngPrintID = Nothing
            End If
        End If

        ' The calling form is refreshed only when it identified itself through FormKaynak. The
        ' value is then cleared for the next opening.
        If FormKaynak = "frmSiteIslemleri" Then
            frmSiteIslemleri.ProcessDatas()
        End If
        FormKaynak = ""
    End Sub

    Private Sub frmCariHareket_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter moves to the next control; the form's KeyPress swallows the Enter
                ' character itself.
                System.Windows.Forms.SendKeys.Send("{TAB}")
            Case Keys.F1
                Cursor.Current = Cursors.Default
                Application.DoEvents()
                With frmUyeListesi
                    ' The member list is told which form opened it, using this form's name.
                    .SourceForm = Me.Name
                    .Show()
                End With

            Case Keys.F5
                ' The checks run in this order: a debt must be chosen, then amount or discount
                ' must be non-zero. Exceeding the remaining debt asks for confirmation only on
                ' collections. The box being typed into has not lost the focus yet: both are
                ' turned into numbers (empty or non-numeric text is 0) as its LostFocus does.
                myTxtLostFocus(txtIslemMiktari, Nothing)
                myTxtLostFocus(txtIskonto, Nothing)
                If cbBorc.Text = "" Then
                    MsgBox("Borç tipini seçmelisiniz veya üyenin ödemesi gereken borç bulunmamaktadır. Tahsilat yapamazsınız.", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf CDec(txtIslemMiktari.Text) = 0 And CDec(txtIskonto.Text) = 0 Then
                    MsgBox("İşlem Miktarı veya İskonto miktarı girilmesi zorunludur.", MsgBoxStyle.Critical, "Uyarı")
                    Exit Sub
                ElseIf CDec(txtIslemMiktari.Text) + CDec(txtIskonto.Text) > CDec(lblBorcBakiye.Text) And blnTahsilat Then
                    If MsgBox("Girdiğiniz tahsilat miktarı borç miktarından büyüktür. Yinede kaydetmek istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Tahsilat Onay") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

                ' Types 2 and 3 (cheque and note) need document details. Cancelling the dialog
                ' leaves blnEvrakOK False, and the entry is not saved.
                If cbOdemeTipi.SelectedValue = 2 Or cbOdemeTipi.SelectedValue = 3 Then
                    With frmBelgeKaydet
                        .blnTahsilat = blnTahsilat
                        .ShowDialog()
                        If Not .blnEvrakOK Then
                            Exit Sub
                        End If
                    End With
                ElseIf cbOdemeTipi.SelectedValue = 5 Then
                    With frmBelgeKaydet
                        ' Type 5 reuses the document dialog with its direction flag inverted and
                        ' relabelled for transfer details. The due date defaults to today.
                        .blnTahsilat = Not blnTahsilat
                        .gbBelge.Text = "Havale Bilgileri"
                        .lblEvrakNo.Text = "Havale No:"
                        .mskVade.Text = Now.ToShortDateString
                        .ShowDialog()
                        If Not .blnEvrakOK Then
                            Exit Sub
                        End If
                    End With
                End If

                If cbOdemeTipi.SelectedValue = 4 Then
                    With frmPosKaydet
                        ' The card dialog receives the amount through its Tag.
                        .Tag = txtIslemMiktari.Text
                        .ShowDialog()
                        If Not .blnEvrakOK Then
                            Exit Sub
                        End If
                    End With
                End If

                Cursor.Current = Cursors.WaitCursor
                ' On failure HareketKaydet has already shown the error and rolled back the
                ' dataset, so the entry is kept for another try.
                If Not HareketKaydet() Then Exit Sub

                txtIslemMiktari.Text = "0,00"
                mskTarih.Text = Now
                lblBorcBakiye.Text = "0,00"
                txtAciklama.Text = ""
                txtIskonto.Text = "0,00"

                chkKasasiz.Checked = False
                txtIslemMiktari.Focus()
                Cursor.Current = Cursors.Default

            Case Keys.F9
                tssLabel.Text = "Tahsilat/Tediye Fişi Kesiliyor.."
                ' Prints every save that shares the current print id. The id is cleared only when
                ' printing succeeds.
                If PrintTahsilatTediye(lngPrintID) Then
                    lngPrintID = Nothing
                End If
                tssLabel.Text = ""
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub LoadDatas()
        ' The record is read into its own "tblLoad" table. Only its first row is used.
        myAdapter.SelectCommand.CommandText = "Select * from tblPara Where ParaID=" & lngHareketID
        myAdapter.SelectCommand.CommandType = CommandType.Text
        myAdapter.Fill(myDataset, "tblLoad")
        With myDataset.Tables("tblLoad")
            If .Rows.Count > 0 Then
                With .Rows(0)

                    txtDaireKodu.Text = .Item("CariID")
                    Dim myKeys As New KeyEventArgs(Keys.Enter)
                    ' Simulates Enter on the flat code, which looks up the owner and rebinds the
                    ' debts. Because lngHareketID is set, ClearFields keeps the entry fields. That
                    ' lookup also proposes the debt's remainder as the amount, and the stored
                    ' amount written below replaces it, so the order matters.
                    txtDaireKodu_KeyDown(Me, myKeys)
                    mskTarih.Text = CDate(IIf(IsDBNull(.Item("Tarih")), Now, .Item("tarih")))
                    ' A null Cikis counts as a collection.
                    If CBool(IIf(IsDBNull(.Item("Cikis")), False, .Item("Cikis"))) Then
                        blnTahsilat = False
                    Else
                        blnTahsilat = True
                    End If

                    txtIslemMiktari.Text = Format(IIf(IsDBNull(.Item("Miktar")), 0, .Item("Miktar")), "N2")
                    txtIskonto.Text = Format(IIf(IsDBNull(.Item("Iskonto")), 0, .Item("Iskonto")), "N2")
                    Dim OdemeTipi As Integer = IIf(IsDBNull(.Item("OdemeTipi")), 1, .Item("OdemeTipi"))

                    ' A null or 0 payment type is shown as cash (1), as it is at save time.
                    If OdemeTipi = 0 Then OdemeTipi = 1

                    Me.cbOdemeTipi.SelectedValue = OdemeTipi
                    Me.txtAciklama.Text = CStr(IIf(IsDBNull(.Item("Aciklama")), "", .Item("Aciklama")))

                    ' A null debt id selects the debt with IslemID 1, if the list has one.
                    Me.cbBorc.SelectedValue = CInt(IIf(IsDBNull(.Item("IslemID")), 1, .Item("IslemID")))
                    Me.chkKasasiz.Checked = CBool(IIf(IsDBNull(.Item("Kasasiz")), False, .Item("Kasasiz")))

                    txtIslemMiktari.Focus()
                End With
            Else
                MsgBox("Bu cari hareket bilgileri bulunamadı.", MsgBoxStyle.Critical)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Writes the entry as a new tblPara row. Card payments also get a tblPosUst header and one
    ''' tblPosAlt row per instalment. When editing, the old row is deleted afterwards, so an edit
    ''' becomes a replacement insert plus a delete. The optional parameters are not read in this
    ''' body.
    ''' </summary>
    Private Function HareketKaydet(Optional ByVal TaksitAltId As Integer = 0, Optional ByVal Miktar As Decimal = 0, Optional ByVal Iskonto As Decimal = 0) As Boolean
        Dim PosUstId As Integer
        Try
            Application.DoEvents()
            ' Each "top 1" query exists only so that the command builders can learn the table
            ' schema and produce insert and update commands.
            Dim myAdapterPara As SqlClient.SqlDataAdapter = _
                   New SqlClient.SqlDataAdapter("SELECT top 1 ParaID, CariID, IslemID, IslemTipi, Tarih, Vade, TahsilatTarihi, Aciklama, Miktar, Iskonto, OdemeTipi, Cikis, PosID, Durumu, BelgeNo, BankaID, SeriNo, Kasasiz, PrintID FROM tblPara", sConBag)
            Dim myAdapterPos As SqlClient.SqlDataAdapter = _
        New SqlClient.SqlDataAdapter("SELECT top 1 PosID, Tarih, CariID, KartNo, BankaID, KesintiMiktari, TaksitAdedi,Tutar, Aciklama FROM tblPosUst", sConBag)
            Dim myAdapterTaksit As SqlClient.SqlDataAdapter = _
       New SqlClient.SqlDataAdapter("SELECT top 1 PosAltID,PosID, Tarih, Miktar FROM tblPosAlt", sConBag)
            myCommand.CommandText = "spFindMaxPrintID"
            myCommand.CommandType = CommandType.StoredProcedure

            ' Only the first save of a group fetches a print id. Later saves reuse it until
            ' printing resets it to 0, so one receipt covers all of them.
            If lngPrintID = 0 AndAlso Not (IsDBNull(myCommand.ExecuteScalar) Or IsNothing(myCommand.ExecuteScalar)) Then lngPrintID = myCommand.ExecuteScalar

            tssBar.Value = 30
            tssLabel.Text = "Cari Hareketler Kaydediliyor.."
            Application.DoEvents()

            Dim myParaBuilder As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(myAdapterPara)
            myAdapterPara.InsertCommand = myParaBuilder.GetInsertCommand

            myAdapterPara.UpdateCommand = myParaBuilder.GetUpdateCommand

            myAdapterPara.Fill(myDataset, "tblPara")

            Dim myRowPara As DataRow = myDataset.Tables("tblPara").NewRow()
            With myRowPara
                .Item("CariID") = txtDaireKodu.Text
                .Item("IslemID") = cbBorc.SelectedValue
                .Item("Tarih") = mskTarih.Text
                .Item("IslemTipi") = 0
                .Item("Cikis") = Not blnTahsilat
                .Item("Aciklama") = txtAciklama.Text
                .Item("Kasasiz") = IIf(chkKasasiz.Checked, 1, 0)
                ' Status is 0 for cash and card, and later also for transfer. It is 1 for cheque
                ' and note.
                .Item("Durumu") = IIf(cbOdemeTipi.SelectedValue = 1 Or cbOdemeTipi.SelectedValue = 4, 0, 1)
                ' Type 0 is stored as cash (1), matching LoadDatas.
                .Item("OdemeTipi") = IIf(cbOdemeTipi.SelectedValue = 0, 1, cbOdemeTipi.SelectedValue)
                .Item("Vade") = mskTarih.Text
                .Item("Miktar") = txtIslemMiktari.Text
                .Item("Iskonto") = txtIskonto.Text
                ' Every row of the group carries the same print id, which is how the receipt finds
                ' them.
                .Item("PrintID") = lngPrintID

                ' The collection date is set now only for cash and card; the transfer case below
                ' adds it as well. Cheque and note rows are left without it.
                If cbOdemeTipi.SelectedValue = 1 Or cbOdemeTipi.SelectedValue = 4 Then
                    .Item("TahsilatTarihi") = mskTarih.Text
                End If

                If cbOdemeTipi.SelectedValue = 2 Or cbOdemeTipi.SelectedValue = 3 Or cbOdemeTipi.SelectedValue = 5 Then
                    ' Values are read from the document dialog after it closes. It must not be
                    ' disposed before this point; it is disposed further down.
                    .Item("Vade") = frmBelgeKaydet.mskVade.Text
                    .Item("BelgeNo") = frmBelgeKaydet.txtEvrakNo.Text
                End If
                If cbOdemeTipi.SelectedValue = 4 Then
                    .Item("BelgeNo") = frmPosKaydet.txtEvrakNo.Text
                    .Item("BankaID") = frmPosKaydet.cbBanka.SelectedValue
                    .Item("Vade") = frmPosKaydet.mskVade.Text
                    ' The command type is still StoredProcedure from the print-id lookup. If the
                    ' procedure returns null, the header id becomes 1. The same id links the
                    ' tblPara row, the header and the instalments.
                    myCommand.CommandText = "spFindMaxPosUstID"
                    PosUstId = IIf(IsDBNull(myCommand.ExecuteScalar), 1, myCommand.ExecuteScalar())
                    .Item("PosID") = PosUstId
                End If

                If cbOdemeTipi.SelectedValue = 2 Then
                    ' A cheque with no bank chosen stores bank id 0.
                    .Item("BankaID") = IIf(frmBelgeKaydet.cbBanka.Text = "", 0, frmBelgeKaydet.cbBanka.SelectedValue)
                End If

                If cbOdemeTipi.SelectedValue = 5 Then
                    .Item("TahsilatTarihi") = mskTarih.Text
                    .Item("Durumu") = 0
                    .Item("BankaID") = frmBelgeKaydet.cbBanka.SelectedValue
                End If

            End With
            myDataset.Tables("tblPara").Rows.Add(myRowPara)

            If cbOdemeTipi.SelectedValue = 4 Then
                Dim myPosUstBuilder As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(myAdapterPos)
                myAdapterPos.InsertCommand = myPosUstBuilder.GetInsertCommand
                myAdapterPos.UpdateCommand = myPosUstBuilder.GetUpdateCommand
                myAdapterPos.Fill(myDataset, "tblPosUst")

                Dim myRowPos As DataRow = myDataset.Tables("tblPosUst").NewRow()
                With myRowPos
                    .Item("PosID") = PosUstId
                    .Item("Tarih") = mskTarih.Text
                    .Item("CariID") = txtDaireKodu.Text
                    .Item("KartNo") = frmPosKaydet.txtEvrakNo.Text
                    .Item("BankaID") = frmPosKaydet.cbBanka.SelectedValue
                    .Item("KesintiMiktari") = CDec(frmPosKaydet.txtKesinti.Text)
                    ' A card with commission is booked as a single instalment; otherwise the
                    ' dialog's instalment count is used.
                    .Item("TaksitAdedi") = IIf(frmPosKaydet.chkKomisyonlu.Checked, 1, frmPosKaydet.nuTaksit.Value)
                    .Item("Tutar") = CDec(txtIslemMiktari.Text)
                    .Item("Aciklama") = frmPosKaydet.txtAciklama.Text
                End With
                myDataset.Tables("tblPosUst").Rows.Add(myRowPos)

                Dim myPosAltBuilder As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(myAdapterTaksit)
                myAdapterTaksit.InsertCommand = myPosAltBuilder.GetInsertCommand
                myAdapterTaksit.UpdateCommand = myPosAltBuilder.GetUpdateCommand
                myAdapterTaksit.Fill(myDataset, "tblPosAlt")
                Dim myRowTaksit As DataRow
                Dim DBTaksit As Decimal = CDec(txtIslemMiktari.Text)
                ' Splits the amount evenly: 1.200,00 over 3 instalments gives 400,00 each.
                If Not frmPosKaydet.chkKomisyonlu.Checked Then DBTaksit = DBTaksit / frmPosKaydet.nuTaksit.Value
                Dim chi As Byte
                For chi = 1 To IIf(frmPosKaydet.chkKomisyonlu.Checked, 1, frmPosKaydet.nuTaksit.Value)
                    myRowTaksit = myDataset.Tables("tblPosAlt").NewRow()
                    With myRowTaksit
                        .Item("PosID") = PosUstId
                        ' The first instalment falls on the card due date, and each later one a
                        ' month further on. For 3 instalments due on the 15th of a month, the
                        ' dates are that 15th and the 15th of the next two months.
                        .Item("Tarih") = CDate(frmPosKaydet.mskVade.Text).AddMonths(chi - 1)
                        .Item("Miktar") = DBTaksit
                    End With
                    Application.DoEvents()
                    myDataset.Tables("tblPosAlt").Rows.Add(myRowTaksit)
                Next
            End If

            If cbOdemeTipi.SelectedValue = 2 Or cbOdemeTipi.SelectedValue = 3 Or cbOdemeTipi.SelectedValue = 5 Then
                ' Disposed only after all its values have been copied into the row.
                frmBelgeKaydet.Dispose()
            End If

            tssBar.Value = 100
            ' The card header and instalments are sent before the tblPara row that refers to the
            ' header id.
            If cbOdemeTipi.SelectedValue = 4 Then
                myAdapterPos.Update(myDataset, "tblPosUst")
                myAdapterTaksit.Update(myDataset, "tblPosAlt")
            End If
            myAdapterPara.Update(myDataset, "tblPara")

            ' Runs after the new row is stored, so a failed insert never loses the original
            ' record. For a new entry the id is 0.
            myCommand.CommandText = "Delete from tblPara Where ParaID=" & lngHareketID
            myCommand.CommandType = CommandType.Text
            myCommand.ExecuteNonQuery()
            Application.DoEvents()

            ' Recomputes the balance and the open debts so that the list shows the remainders
            ' after this save.
            BakiyeHesapla()

            tssLabel.Text = "Bilgiler başarıyla kaydedildi."
            tssBar.Value = 0
            ' Leaves the shared command as plain text for the next query.
            myCommand.CommandType = CommandType.Text

            txtIslemMiktari.Text = "0,00"
            mskTarih.Text = Now
            lblBorcBakiye.Text = "0,00"
            txtAciklama.Text = ""
            txtIskonto.Text = "0,00"
            chkKasasiz.Checked = False
            Return True

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            tssLabel.Text = "Bilgiler kaydedilemedi"
            tssBar.Value = 0
            ' The rows not written are dropped, so the next save does not send them again.
            myDataset.RejectChanges()

            MsgBox("Ödeme Tahsilat bilgileri kaydedilemedi. " & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Beklenmeyen Durum")
            Return False
        End Try
    End Function

    Private Sub frmCariHareket_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Stops the Enter character that KeyDown turned into a Tab from reaching the focused
        ' control.
        If e.KeyChar = Chr(Keys.Enter) Then e.Handled = True
    End Sub

    Private Sub frmCariHareket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDefaults()
        If lngHareketID > 0 Then
            ' Loading waits for the timer so that it happens after the form is shown and its
            ' controls are bound.
            tmrLoad.Enabled = True
        End If
    End Sub

    Private Sub SetDefaults()
        Dim arrList As New ArrayList
        ' The payment-type ids here are the values the save and load code tests: 1 cash, 2 cheque,
        ' 3 note, 4 card, 5 transfer.
        arrList.Add(New DictionaryEntry(1, "Nakit"))
        arrList.Add(New DictionaryEntry(2, "Çek"))
        arrList.Add(New DictionaryEntry(3, "Senet"))
        myCommand.CommandText = "Select * from tblBanka Where Pos=1 and Silindi=0"

        ' ExecuteScalar yields nothing when the query has no row, so card payment is offered only
        ' if a non-deleted bank is marked for POS.
        If Not (IsDBNull(myCommand.ExecuteScalar) Or IsNothing(myCommand.ExecuteScalar)) Then
            arrList.Add(New DictionaryEntry(4, "Kredi Kartı"))
        End If

        myCommand.CommandText = "Select * from tblBanka Where Silindi=0"

        If Not (IsDBNull(myCommand.ExecuteScalar) Or IsNothing(myCommand.ExecuteScalar)) Then
            ' Transfer is offered only when at least one non-deleted bank exists.
            arrList.Add(New DictionaryEntry(5, "Banka Havalesi"))
        End If

        cbOdemeTipi.DataSource = arrList
        cbOdemeTipi.DisplayMember = "Value"
        cbOdemeTipi.ValueMember = "Key"
        mskTarih.Text = Now.ToShortDateString
    End Sub

    Sub New()
        InitializeComponent()

        ' Runs after InitializeComponent, because the group boxes must already exist.
        BindControlsToAdress(gbCariHesap)
        BindControlsToAdress(gbIslem)
    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Toolbar buttons map their Tag to a key and go through the form's key handler, so buttons
        ' and shortcuts share one path.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub

    Public Sub txtDaireKodu_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDaireKodu.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' The previous flat's details are cleared even if the new code is invalid.
        ClearFields()
        ' A flat code is a number; anything else looks nothing up.
        If Not IsNumeric(txtDaireKodu.Text) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        myCommand.CommandText = "spFindDaireWithID"
        myCommand.CommandType = CommandType.StoredProcedure
        ' This parameter stays on the shared command until BakiyeHesapla clears it. Each Enter
        ' adds it once and BakiyeHesapla removes it, so the next lookup does not add a duplicate.
        myCommand.Parameters.Add("@DaireID", SqlDbType.BigInt)
        myCommand.Parameters(0).Value = txtDaireKodu.Text
        rReader = myCommand.ExecuteReader()

        If rReader.Read() Then
            lblDaireSahibi.Text = rReader("DaireSahibi").ToString
            lblKimlikNo.Text = rReader("KimlikNo").ToString
            lblTelefonu.Text = rReader("EvTel").ToString
            lblMobil.Text = rReader("CepTel").ToString
        Else
            txtDaireKodu.Focus()
        End If
        ' The reader is closed before any other query runs on the same connection.
        rReader.Close()
        lblAdresi.Text = DaireAdresi(txtDaireKodu.Text)

        BakiyeHesapla()
        If myDataset.Tables("tblUyeDefteri").Rows.Count > 0 Then
            cbBorc.SelectedIndex = 0
            ' Setting the index to 0 raises no event when it already was 0, so the handler is
            ' called directly to fill the remaining debt and the amount.
            cbBorc_SelectedIndexChanged(Me, Nothing)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BakiyeHesapla()
        blnLoadMode = True
        ' Converts the flat code with CLng before the length check below, so the code must already
        ' be numeric.
        CalculatePeriodRemainder(CLng(txtDaireKodu.Text), lblBakiyeBaslik, lblBakiye)
        ' Removes the @DaireID added by the flat lookup and returns the shared command to text
        ' mode.
        myCommand.Parameters.Clear()
        myCommand.CommandType = CommandType.Text
        If txtDaireKodu.Text.Length > 0 Then
            Dim myAdapter As SqlClient.SqlDataAdapter = _
        New SqlClient.SqlDataAdapter("SELECT    IslemID,  ltrim(rtrim(BorcTipi)) + ' - ' +convert(varchar(max),Kalan) as BorcTipi,Kalan " & _
                                    "FROM dbo.tblUyeDefteri Where Kalan>0 And DaireID=@DaireID", sConBag)
            myAdapter.SelectCommand.Parameters.AddWithValue("@DaireID", CLng(txtDaireKodu.Text))
            If myDataset.Tables.Contains("tblUyeDefteri") Then
                ' Fill appends rows, so the old list is emptied first; otherwise debts would
                ' appear twice.
                myDataset.Tables("tblUyeDefteri").Clear()
            End If
            myAdapter.Fill(myDataset, "tblUyeDefteri")
            ' Bound to the table itself: Mono's list controls do not follow "table.column" paths.
            With cbBorc
                .DataSource = myDataset.Tables("tblUyeDefteri")
                .DisplayMember = "BorcTipi"
                .ValueMember = "IslemID"
            End With
        End If
        blnLoadMode = False
    End Sub

    Public Sub ClearFields()
        lblDaireSahibi.Text = ""
        lblKimlikNo.Text = ""
        lblAdresi.Text = ""
        lblTelefonu.Text = ""
        lblMobil.Text = ""
        lblBakiyeBaslik.Text = "Bakiye:"
        lblBakiyeBaslik.ForeColor = Color.Black

        ' When editing, the loaded amount, date, description and discount are kept.
        If lngHareketID > 0 Then Exit Sub

        txtIslemMiktari.Text = "0,00"
        mskTarih.Text = Now
        lblBorcBakiye.Text = "0,00"
        txtAciklama.Text = ""
        txtIskonto.Text = "0,00"
        chkKasasiz.Checked = False
    End Sub

    Private Sub myTxtLostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIslemMiktari.LostFocus, txtIskonto.LostFocus
        Dim myTxt As TextBox = CType(sender, TextBox)
        ' Text that is not a number becomes 0. The value is then formatted with two decimals in
        ' the current culture: with a comma-decimal culture, as the "0,00" literals assume, "1500"
        ' becomes "1.500,00".
        If Not IsNumeric(myTxt.Text) Then myTxt.Text = "0"
        myTxt.Text = Format(CDec(myTxt.Text), "N2")
    End Sub

    Private Sub tmrLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLoad.Tick
        ' Disabled first, so the timer acts as a one-shot and the record is loaded only once.
        tmrLoad.Enabled = False
        LoadDatas()
    End Sub

    Private Sub cbBorc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBorc.SelectedIndexChanged
        ' Skips the events raised while BakiyeHesapla rebinds the list, as well as the case of no
        ' selection or no debts.
        If blnLoadMode Then Exit Sub

        If cbBorc.SelectedIndex = -1 Then Exit Sub
        If myDataset.Tables("tblUyeDefteri").Rows.Count = 0 Then Exit Sub

        Dim myRows() As DataRow = _
        myDataset.Tables("tblUyeDefteri").Select("IslemID=" & cbBorc.SelectedValue, "")

        If myRows.GetUpperBound(0) <> -1 Then
            lblBorcBakiye.Text = Format(myRows(0).Item("Kalan"), "N2")
            txtIslemMiktari.Text = lblBorcBakiye.Text
        End If
    End Sub
End Class
