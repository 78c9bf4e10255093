' Windows form for entering a manual cash-register income or expense entry (IslemTipi 3),
' optionally paid by cheque, note, POS card or bank transfer. F5, or the matching toolbar button,
' validates the amounts and asks the right detail dialog for the payment type. HareketKaydet then
' adds the tblPara row and, for POS, one tblPosUst header and its tblPosAlt instalment rows to the
' form-wide dsSite. It writes them to the database and deletes the entry whose id is in lngParaID.
' lngPrintID ties the saved row to the receipt that PrepareReport prints.
Imports System.Data.SqlClient

Public Class frmKasaGelirGider
    ''' <summary>
    ''' Cleared once Load has finished.
    ''' </summary>
    Private blnLoadMode As Boolean = True
    ''' <summary>
    ''' Set by the caller before showing the form; value 1 makes closing the form call
    ''' frmGunSonu.SuckDatas.
    ''' </summary>
    Public bytLoadMode As Byte
    ''' <summary>
    ''' Id of a tblPara row that is deleted after each successful save.
    ''' </summary>
    Public lngParaID As Long
    ''' <summary>
    ''' Filled from spFindMaxPrintID just before the row is built, and used again by PrepareReport
    ''' to find that same row.
    ''' </summary>
    Private lngPrintID As Integer

    ''' <summary>
    ''' Lives as long as the form, so its tables stay filled between saves and between receipt
    ''' prints.
    ''' </summary>
    Dim dsSite As New DataSet

    Private Sub frmKasaGelirGider_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bytLoadMode = 1 Then
            frmGunSonu.SuckDatas()
        End If
    End Sub

    Private Sub frmKasaGelirGider_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter moves to the next field; the KeyPress handler swallows the Enter character
                ' itself.
                SendKeys.Send("{Tab}")
            Case Keys.Escape
                Me.Close()
            Case Keys.F5
                ' The box being typed into has not lost the focus yet: both are turned into
                ' numbers (empty or non-numeric text is 0) as its LostFocus does.
                txtOdenen_LostFocus(txtOdenen, Nothing)
                txtOdenen_LostFocus(txtTahsilat, Nothing)
                ' At least one side must be non-zero. If both are filled in, HareketKaydet takes
                ' the collection amount and records the entry as income.
                If CDec(txtOdenen.Text) = 0 And CDec(txtTahsilat.Text) = 0 Then
                    MsgBox("Ödenen veya Tahsilat miktarı girilmesi zorunludur.", MsgBoxStyle.Critical, "Uyarı")
                    Exit Sub
                End If

                If cbIslem.Text = "" Then
                    MsgBox("İşlem Tipinin belirlemeniz gerekmektedir.", MsgBoxStyle.Information)
                    Me.cbIslem.Focus()
                    Exit Sub
                End If

                ' The dialog's default instance is used, so its fields stay readable after it
                ' closes. HareketKaydet reads them and disposes the dialog after building the row.
                Dim frmBelge As frmBelgeKaydet = frmBelgeKaydet

                If cbOdemeTipi.SelectedValue = 2 Or cbOdemeTipi.SelectedValue = 3 Then
                    ' Cheque (2) or note (3): the dialog is told whether this is money coming in.
                    frmBelge.blnTahsilat = CDec(txtTahsilat.Text) > 0
                    frmBelge.ShowDialog()
                    If Not frmBelge.blnEvrakOK Then Exit Sub
                End If

                If cbOdemeTipi.SelectedValue = 5 Then
                    frmBelge.blnTahsilat = False
                    ' Transfer (5) reuses the document dialog with relabelled fields and today's
                    ' date as the due date.
                    frmBelge.gbBelge.Text = "Havale Bilgileri"
                    frmBelge.lblEvrakNo.Text = "Havale No:"
                    frmBelge.mskVade.Text = Now.ToShortDateString
                    frmBelge.ShowDialog()
                    If Not frmBelge.blnEvrakOK Then Exit Sub
                End If

                frmBelge = Nothing

                If cbOdemeTipi.SelectedValue = 4 Then
                    ' POS (4) is only accepted for collections; a non-zero paid amount ends the
                    ' save without a message.
                    If CDec(txtOdenen.Text) > 0 Then Exit Sub

                    ' The amount to be charged is handed to the POS dialog through its Tag.
                    frmPosKaydet.Tag = txtTahsilat.Text
                    frmPosKaydet.ShowDialog()
                    If Not frmPosKaydet.blnEvrakOK Then Exit Sub
                End If

                Cursor.Current = Cursors.WaitCursor

                ' A cancelled receipt question or a failed save keeps the typed values, so the
                ' user can try again.
                If Not HareketKaydet() Then Cursor.Current = Cursors.Default : Exit Sub

                ' Clears the form for the next entry. The payment type goes back to cash (1).
                txtTahsilat.Text = "0,00"
                txtOdenen.Text = "0,00"
                mskTarih.Text = Now
                cbIslem.SelectedIndex = -1
                txtAciklama.Text = ""
                cbOdemeTipi.SelectedValue = 1

                cbIslem.Focus()

                Cursor.Current = Cursors.Default

        End Select
    End Sub

    Private Function HareketKaydet() As Boolean
        Dim bytSayac As Byte
        Dim intPosID As Integer
        Dim sCommand As New SqlCommand("", sConBag)
        Dim decMiktar As Decimal
        Dim qu As MsgBoxResult

        ' IIf evaluates both sides, so both boxes must already hold numbers. Example: collection
        ' 150,00 and paid 0,00 give Miktar 150.
        decMiktar = IIf(CDec(txtTahsilat.Text) > 0, CDec(txtTahsilat.Text), CDec(txtOdenen.Text)) 'Miktar
        ' OkCancel (1) Or AbortRetryIgnore (2) gives the value 3, which is YesNoCancel. Yes saves
        ' and prints, No saves only, Cancel saves nothing.
        qu = MsgBox("Bu işlemin makbuzunu yazıcıdan çıkarmak istermisiniz?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "İşlem Onay")

        If qu = MsgBoxResult.Cancel Then Return False


        My.Application.DoEvents()

        Dim sDAAnaPara As New SqlDataAdapter("SELECT top 1 ParaID, CariID, IslemID, IslemTipi,Islem, Tarih, Vade, TahsilatTarihi, Aciklama, Miktar, Iskonto, OdemeTipi, Cikis, PosID, Durumu, BelgeNo, BankaID, SeriNo, Kasasiz, PrintID FROM tblPara", sConBag)
        Dim sDAAnaPos As New SqlDataAdapter("SELECT top 1 PosID, Tarih, CariID, KartNo, BankaID, KesintiMiktari, TaksitAdedi,Tutar, Aciklama FROM tblPosUst", sConBag)
        Dim sDAAltPos As New SqlDataAdapter("SELECT top 1 PosAltID,PosID, Tarih, Miktar FROM tblPosAlt", sConBag)

        sCommand.CommandText = "spFindMaxPrintID"
        sCommand.CommandType = CommandType.StoredProcedure
        ' When the procedure returns nothing or DBNull, lngPrintID keeps whatever value it already
        ' had.
        If Not (IsDBNull(sCommand.ExecuteScalar) Or IsNothing(sCommand.ExecuteScalar)) Then
            lngPrintID = sCommand.ExecuteScalar
        End If
        sCommand.CommandType = CommandType.Text

        tssBar.Value = 30
        tssLabel.Text = "Kasa İşlemi Kaydediliyor.."
        My.Application.DoEvents()


        Dim cbAnaPara As New SqlCommandBuilder(sDAAnaPara)
        Dim cbAnaPos As SqlCommandBuilder
        Dim cbAltPos As SqlCommandBuilder

        sDAAnaPara.InsertCommand = cbAnaPara.GetInsertCommand()
        sDAAnaPara.UpdateCommand = cbAnaPara.GetUpdateCommand()
        ' Fill with TOP 1 brings in the table's columns (and at most one existing row). Only rows
        ' added afterwards are in the Added state, so Update inserts just those.
        sDAAnaPara.Fill(dsSite, "tblPara")

        Dim drAnaPara As DataRow
        Dim drAnaPos As DataRow
        Dim drAltPos As DataRow
        drAnaPara = dsSite.Tables("tblPara").NewRow

        With drAnaPara
            .Item("CariID") = 0
            .Item("IslemID") = 0
            .Item("Tarih") = mskTarih.Text
            .Item("IslemTipi") = 3
            .Item("Islem") = cbIslem.Text
            ' Cikis is True for an expense, that is when no collection amount was entered.
            .Item("Cikis") = Not (CDec(txtTahsilat.Text) > 0)
            .Item("Aciklama") = txtAciklama.Text
            .Item("Kasasiz") = 0
            ' Cash and POS entries are stored with Durumu 0 and others with 1.
            ' Transfers are set back to 0 further down.
            .Item("Durumu") = IIf(cbOdemeTipi.SelectedValue = 1 Or cbOdemeTipi.SelectedValue = 4, 0, 1)
            ' A payment type value of 0 is stored as cash (1).
            .Item("OdemeTipi") = IIf(cbOdemeTipi.SelectedValue = 0, 1, cbOdemeTipi.SelectedValue)
            .Item("Vade") = mskTarih.Text
            .Item("Miktar") = decMiktar
            .Item("Iskonto") = 0
            .Item("PrintID") = lngPrintID

            ' Cash and POS entries are marked as collected on the entry date itself.
            If cbOdemeTipi.SelectedValue = 1 Or cbOdemeTipi.SelectedValue = 4 Then .Item("TahsilatTarihi") = mskTarih.Text

            If cbOdemeTipi.SelectedValue = 2 Or cbOdemeTipi.SelectedValue = 3 Or cbOdemeTipi.SelectedValue = 5 Then
                ' Document-based payments take their due date and document number from
                ' frmBelgeKaydet. This replaces the entry date put in Vade above.
                .Item("Vade") = frmBelgeKaydet.mskVade.Text
                .Item("BelgeNo") = frmBelgeKaydet.txtEvrakNo.Text
            End If

            If cbOdemeTipi.SelectedValue = 4 Then 'Pos
                .Item("BelgeNo") = frmPosKaydet.txtEvrakNo.Text
                .Item("BankaID") = frmPosKaydet.cbBanka.SelectedValue
                .Item("Vade") = frmPosKaydet.mskVade.Text

                sCommand.CommandText = "spFindMaxPosUstID"
                ' A DBNull result starts the POS id at 1. The same id links the tblPara row, the
                ' header and every instalment row.
                intPosID = IIf(IsDBNull(sCommand.ExecuteScalar), 1, sCommand.ExecuteScalar)
                .Item("PosID") = intPosID
            End If

            If cbOdemeTipi.SelectedValue = 2 Then
                ' A cheque with no bank chosen gets BankaID 0.
                .Item("BankaID") = IIf(frmBelgeKaydet.cbBanka.Text <> "", frmBelgeKaydet.cbBanka.SelectedValue, 0)
            End If

            If cbOdemeTipi.SelectedValue = 5 Then
                .Item("TahsilatTarihi") = mskTarih.Text
                .Item("Durumu") = 0
                .Item("BankaID") = frmBelgeKaydet.cbBanka.SelectedValue
            End If


        End With

        dsSite.Tables("tblPara").Rows.Add(drAnaPara)

        If cbOdemeTipi.SelectedValue = 4 Then
            cbAnaPos = New SqlCommandBuilder(sDAAnaPos)

            sDAAnaPos.InsertCommand = cbAnaPos.GetInsertCommand()
            sDAAnaPos.UpdateCommand = cbAnaPos.GetUpdateCommand()
            sDAAnaPos.Fill(dsSite, "tblPosUst")

            drAnaPos = dsSite.Tables("tblPosUst").NewRow
            With drAnaPos
                .Item("PosID") = intPosID
                .Item("Tarih") = mskTarih.Text
                .Item("CariID") = 0
                .Item("KartNo") = frmPosKaydet.txtEvrakNo.Text
                .Item("BankaID") = frmPosKaydet.cbBanka.SelectedValue
                .Item("KesintiMiktari") = CDec(frmPosKaydet.txtKesinti.Text)
                ' A commissioned sale is stored as a single instalment; otherwise the instalment
                ' count comes from the dialog.
                .Item("TaksitAdedi") = IIf(frmPosKaydet.chkKomisyonlu.Checked, 1, frmPosKaydet.nuTaksit.Value)
                .Item("Tutar") = decMiktar
                .Item("Aciklama") = frmPosKaydet.txtAciklama.Text
            End With
            dsSite.Tables("tblPosUst").Rows.Add(drAnaPos)

            cbAltPos = New SqlCommandBuilder(sDAAltPos)

            sDAAltPos.InsertCommand = cbAltPos.GetInsertCommand()
            sDAAltPos.UpdateCommand = cbAltPos.GetUpdateCommand()
            sDAAltPos.Fill(dsSite, "tblPosAlt")


            If Not frmPosKaydet.chkKomisyonlu.Checked Then
                ' The total is split evenly. Example: 300 over 3 instalments gives 100 each.
                decMiktar = decMiktar / frmPosKaydet.nuTaksit.Value
            End If


            ' One row per instalment, each one month after the previous. With a due date of 15.03
            ' and 3 instalments the dates are 15.03, 15.04 and 15.05.
            For bytSayac = 1 To IIf(frmPosKaydet.chkKomisyonlu.Checked, 1, frmPosKaydet.nuTaksit.Value)
                drAltPos = dsSite.Tables("tblPosAlt").NewRow
                With drAltPos
                    .Item("PosID") = intPosID
                    .Item("Tarih") = CDate(frmPosKaydet.mskVade.Text).AddMonths(bytSayac - 1)
                    .Item("Miktar") = decMiktar

                End With
                My.Application.DoEvents()
                dsSite.Tables("tblPosAlt").Rows.Add(drAltPos)
            Next

        End If

        If cbOdemeTipi.SelectedValue = 2 Or cbOdemeTipi.SelectedValue = 3 Or cbOdemeTipi.SelectedValue = 5 Then
            frmBelgeKaydet.Dispose()
        End If

        tssBar.Value = 100

        If cbOdemeTipi.SelectedValue = 4 Then
            ' The POS header is written before its instalment lines, and both before the tblPara
            ' row that refers to the same PosID.
            sDAAnaPos.Update(dsSite, "tblPosUst")
            sDAAltPos.Update(dsSite, "tblPosAlt")
        End If

        sDAAnaPara.Update(dsSite, "tblPara")

        tssBar.Value = 0
        tssLabel.Text = ""

        ' Runs only after the new row has been inserted. The old entry is replaced only once its
        ' successor exists.
        sCommand.CommandText = "Delete from tblPara Where ParaID=" & lngParaID
        sCommand.CommandType = CommandType.Text
        sCommand.ExecuteNonQuery()

        If qu = MsgBoxResult.Yes Then
            ' Printing happens after the save, so it finds the row by the lngPrintID just stored.
            PrepareReport()
        End If
        Return True
    End Function

    Private Sub frmKasaGelirGider_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            Case ChrW(Keys.Enter)
                ' Stops the Enter character from reaching the focused control once KeyDown has
                ' already turned it into a Tab.
                e.Handled = True
        End Select
    End Sub

    Private Sub frmKasaGelirGider_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Form load olduguda yapılacak tüm işlemler..
        Dim arIslemTipi As New ArrayList
        ' Banks come in DefaultPos order, highest first. Deleted banks are left out.
        Dim sDA As New SqlDataAdapter("Select * from tblBanka Where Silindi=0 Order by DefaultPos Desc", sConBag)

        sDA.Fill(dsSite, "tblBanka")

        arIslemTipi.Add(New DictionaryEntry(1, "Nakit"))
        arIslemTipi.Add(New DictionaryEntry(2, "Çek"))
        arIslemTipi.Add(New DictionaryEntry(3, "Senet"))

        ' The POS option appears only when at least one bank has Pos=1. The transfer option
        ' appears only when a bank with a positive id exists.
        If dsSite.Tables("tblBanka").Select("Pos=1").Length > 0 Then
            arIslemTipi.Add(New DictionaryEntry(4, "Pos Cihazı"))
        End If

        If dsSite.Tables("tblBanka").Select("BankaID>0").Length > 0 Then
            arIslemTipi.Add(New DictionaryEntry(5, "Havale"))
        End If

        cbOdemeTipi.DataSource = arIslemTipi
        cbOdemeTipi.DisplayMember = "value"
        cbOdemeTipi.ValueMember = "key"

        ' The operation box offers every distinct operation text already in tblPara. A new text
        ' can still be typed in.
        sDA.SelectCommand.CommandText = "Select distinct(Islem) as Islemler from tblPara"

        sDA.Fill(dsSite, "tblIslem")


        ' Bound to the table itself: Mono's list controls do not follow "table.column" paths.
        cbIslem.DataSource = dsSite.Tables("tblIslem")
        cbIslem.DisplayMember = "Islemler"
        ' Starts with no selection, so F5 asks for an operation until one is chosen or typed.
        cbIslem.SelectedIndex = -1

        mskTarih.Text = Now
        blnLoadMode = False

    End Sub

    Private Sub PrepareReport()
        Try
            Dim rRapor As New rptKasaIslemFisi

            Dim sDA As SqlDataAdapter

            ' The tables are emptied before refilling, because dsSite keeps its rows from earlier
            ' prints.
            If dsSite.Tables.Contains("tblSite") Then
                dsSite.Tables("tblSite").Clear()
            End If

            sDA = New SqlDataAdapter("SELECT * from tblSite", sConBag)
            sDA.Fill(dsSite, "tblSite")

            ' Cikis splits Miktar into Gelir (income) and Gider (expense). The other column is 0.
            sDA.SelectCommand.CommandText = "SELECT Top 1 Tarih,Islem,Aciklama, Case Cikis When 0 Then Miktar When 1 then 0 End as Gelir,Case Cikis When 1 Then Miktar When 0 then 0 End as Gider,dbo.fnOdemeTipi(OdemeTipi) AS OdemeTipi FROM dbo.tblPara Where PrintID=" & lngPrintID
            If dsSite.Tables.Contains("tblKasaFisi") Then
                dsSite.Tables("tblKasaFisi").Clear()
            End If
            sDA.Fill(dsSite, "tblKasaFisi")

            rRapor.Database.Tables("spKasaIslemFisi").SetDataSource(dsSite.Tables("tblKasaFisi"))
            rRapor.Database.Tables("tblSite").SetDataSource(dsSite.Tables("tblSite"))

            ' Two copies are proposed. The user can change this in the dialog.
            pdDialog.PrinterSettings.Copies = 2

            If pdDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then

                rRapor.PrintOptions.PrinterName = pdDialog.PrinterSettings.PrinterName

                ' Prints pages 1 to the number of tblSite rows, with collation.
                rRapor.PrintToPrinter(pdDialog.PrinterSettings.Copies, True, 1, dsSite.Tables("tblSite").Rows.Count)
            End If

        Catch ex As Exception
            ' Report or printer errors are shown to the user; the entry has already been saved by
            ' then.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStrip_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip.ItemClicked
        ' Turns the clicked button's Tag into a key through TagKey and raises KeyDown. Toolbar
        ' buttons therefore follow the same paths as the keyboard shortcuts, for example F5 to
        ' save.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub

    Private Sub txtOdenen_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOdenen.LostFocus, txtTahsilat.LostFocus
        ' Empty or non-numeric text becomes 0. The value is then rewritten with two decimals in
        ' the current culture's number format, which the "0,00" reset text assumes uses a comma.
        If Not IsNumeric(sender.text) Then
            sender.text = "0"
        End If
        sender.text = Format(CDec(sender.text), "N2")
    End Sub

End Class
