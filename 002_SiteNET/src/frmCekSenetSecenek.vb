''' <summary>
''' A form that sets the status of one tblPara row, picked by ParaID, and writes the entries that go
''' with that status. Load fills the bank-account and transaction-name lists into myDataset and
''' prepares taHareket. It also ties each of three panels to its radio button. F5, pressed or sent
''' from the toolbar, saves the status and date; the bank choice adds a deposit row to
''' tblBankaHareket, and endorsement copies the row as an outgoing tblPara record and relabels the
''' original. Saving reads the current row of frmVadedekiler's grid, so that grid must have one, and
''' Load must have run first.
''' </summary>
Public Class frmCekSenetSecenek
    ''' <summary>
    ''' Key of the tblPara row that the status update, the endorsement copy and the relabel all
    ''' target; nothing in this form sets it.
    ''' </summary>
    Public ParaID As Integer

    Private myLocation As Point
    Private myDataset As DataSet
    Private myAdapter As SqlClient.SqlDataAdapter
    Private taHareket As SqlClient.SqlDataAdapter 'biz de kendimiz oluşturmuştuk
    Private cbHareket As SqlClient.SqlCommandBuilder 'biz oluşturmuştuk
    ''' <summary>
    ''' PrintID for the endorsement receipt; 0 means none is held yet, and it is fetched only while
    ''' it is 0.
    ''' </summary>
    Private lngPrintID As Integer

    Private Sub frmCekSenetSecenek_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                ' The answer is asked before any check, so a No leaves the database untouched.
                If MsgBox("Değişiklikleri kaydetmek istediğinize emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Kayıt Onay") = MsgBoxResult.No Then Exit Sub

                If rbCiroEdildi.Checked And cbKasa.Text = "" Then
                    MsgBox("Evrağın ciro edildiği kasa giderini seçmelisiniz.", MsgBoxStyle.Exclamation)
                    cbKasa.Focus()
                    Exit Sub
                End If


                Dim SQLString As String
                Dim mycmd As SqlClient.SqlCommand
                Dim myBankaID As Integer
                Cursor.Current = Cursors.WaitCursor

                ' Switch returns the value paired with the first checked button: for example,
                ' "bank" gives Durumu=2 and "endorsed" gives 3.
                SQLString = "Update tblPara Set TahsilatTarihi=@TahsilatTarihi , Durumu=" & _
                Microsoft.VisualBasic.Switch(rbTahsilat.Checked, 0, rbVadede.Checked, 1, rbBankada.Checked, 2, rbCiroEdildi.Checked, 3, rbKarsiliksiz.Checked, 4) & " Where ParaID=" & ParaID
                mycmd = New SqlClient.SqlCommand(SQLString, sConBag)
                mycmd.Parameters.AddWithValue("@TahsilatTarihi", dtTarih.Value)
                mycmd.ExecuteNonQuery()
                ' The same command object is reused for the stored procedures below, so the
                ' leftover @TahsilatTarihi would otherwise be sent along with them.
                mycmd.Parameters.Clear()
                If rbBankada.Checked Then
                    ' The document's amount goes into the chosen account as a plain deposit.
                    Dim drHareket As DataRow = myDataset.Tables("tblHareket").NewRow
                    With frmVadedekiler.dgVadedekiler.CurrentRow
                        drHareket("Tarih") = dtTarih.Value.Date
                        drHareket("BankaID") = cbBanka.SelectedValue
                        ' The movement amount is the sum of the row's two amount cells; for
                        ' example, 150 and 0 give a deposit of 150.
                        drHareket("Yatan") = .Cells("cTahsilat").Value + .Cells("cOdeme").Value
                        drHareket("Cekilen") = 0
                        drHareket("Masraf") = 0
                        drHareket("Aciklama") = .Cells("cAdi").Value & " " & .Cells("cBelgeNo").Value & " nolu evrak bankaya verildi"
                        drHareket("Tipi") = 0
                    End With
                    myDataset.Tables("tblHareket").Rows.Add(drHareket)
                    ' Update uses the insert command that Load built from the command builder.
                    taHareket.Update(myDataset, "tblHareket")
                End If
                If rbCiroEdildi.Checked Then
                    mycmd.CommandText = "spFindMaxPrintID"
                    mycmd.CommandType = CommandType.StoredProcedure
                    If lngPrintID = 0 Then
                        ' A DBNull or empty result leaves lngPrintID at 0, and that 0 is then
                        ' written into the new row.
                        If Not IsDBNull(mycmd.ExecuteScalar) And Not IsNothing(mycmd.ExecuteScalar) Then lngPrintID = mycmd.ExecuteScalar
                    End If
                    mycmd.CommandType = CommandType.StoredProcedure
                    mycmd.CommandText = "spConvertBankaToBankalar"
                    ' The account comes from the grid's current ParaID value, not from the ParaID
                    ' field.
                    mycmd.Parameters.AddWithValue("@ParaID", frmVadedekiler.dgVadedekiler.Item("cParaID", frmVadedekiler.dgVadedekiler.CurrentRow.Index).Value)
                    ' If the procedure gives DBNull, BankaID 1 is used.
                    myBankaID = IIf(IsDBNull(mycmd.ExecuteScalar), 1, mycmd.ExecuteScalar)
                    ' The copy keeps Vade, Miktar, OdemeTipi, BelgeNo and Kasasiz from the
                    ' original row, and sets IslemTipi 3, today's date, Cikis 1, PosID 0 and
                    ' Durumu 1.
                    SQLString = "INSERT INTO tblPara (IslemTipi, Tarih, Vade, Islem,Aciklama, Miktar, OdemeTipi, Cikis, PosID, Durumu, BelgeNo, BankaID, Kasasiz, PrintID) "
                    SQLString = SQLString + "SELECT 3, GetDate(), Vade, @Islem, @Aciklama,Miktar,OdemeTipi,1,0,1, " _
                                          & "BelgeNo," & myBankaID & ", Kasasiz," & lngPrintID & " FROM tblPara Where ParaID=" & ParaID
                    mycmd.Parameters.AddWithValue("@Islem", cbKasa.Text)
                    mycmd.Parameters.AddWithValue("@Aciklama", frmVadedekiler.dgVadedekiler.Item("cAdi", frmVadedekiler. _
                                                    dgVadedekiler.CurrentRow.Index).Value _
                                                    & " Hesabından ciro edilen evrak")
                    mycmd.CommandType = CommandType.Text
                    mycmd.CommandText = SQLString
                    mycmd.ExecuteNonQuery()
                    SQLString = "Update tblPara Set Aciklama=@Aciklama Where ParaID=" & ParaID
                    ' The @Aciklama parameter is reused with new text; @Islem stays attached, but
                    ' this UPDATE does not reference it.
                    mycmd.Parameters("@Aciklama").Value = cbKasa.Text & " Hesabına ciro edildi"
                    mycmd.CommandText = SQLString
                    mycmd.CommandType = CommandType.Text
                    mycmd.ExecuteNonQuery()
                End If
                frmVadedekiler.SuckDatas()
                Cursor.Current = Cursors.Default
                If lngPrintID > 0 Then
                    If MsgBox("Ödeme kaydettiniz ancak makbuzunu kesmediniz. Şimdi bu işlem(ler)in makbuzunu yazıcıya" & _
                      " dökmek istemisiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Yazdırma Tercihi") = MsgBoxResult.Yes Then
                        ' The PrintID is kept only when printing does not return True; declining
                        ' the print also clears it.
                        If PrintTahsilatTediye(lngPrintID) = True Then lngPrintID = 0
                    Else
                        lngPrintID = 0
                    End If
                End If
                Me.Close()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmCekSenetSecenek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each panel shows only while its button is checked; the "due" and "bounced" choices have
        ' no panel.
        gbBanka.DataBindings.Add("Visible", rbBankada, "Checked")
        gbTahsilat.DataBindings.Add("Visible", rbTahsilat, "Checked")
        gbCiro.DataBindings.Add("Visible", rbCiroEdildi, "Checked")

        ' The three panels stand where the designer put the first.
        myLocation = gbTahsilat.Location
        myDataset = New DataSet
        myAdapter = New SqlClient.SqlDataAdapter("Select BankaID,Adi + ' ' + HesapNo as Hesap from tblBanka Where Silindi=0 order by Adi", sConBag)
        ' Filtering on HareketID=0 still gives the table the columns that NewRow needs in the
        ' save.
        taHareket = New SqlClient.SqlDataAdapter("Select HareketID, Tarih, BankaID, CariID, HesapNo, Yatan, Cekilen, Masraf, Aciklama, Tipi from tblBankaHareket Where HareketID=0", sConBag)
        cbHareket = New SqlClient.SqlCommandBuilder(taHareket)

        myAdapter.Fill(myDataset, "tblBanka")
        ' Bound to the table itself: Mono's list controls do not follow "table.column" paths.
        cbBanka.DataSource = myDataset.Tables("tblBanka")
        cbBanka.ValueMember = "BankaID"
        cbBanka.DisplayMember = "Hesap"
        ' With no accounts, the bank choice is disabled, so cbBanka always has a value whenever it
        ' can be picked.
        If myDataset.Tables("tblBanka").Rows.Count = 0 Then
            rbBankada.Enabled = False
        Else
            cbBanka.SelectedIndex = 0
        End If
        ' The same adapter is reused with new text, so that cbKasa offers every distinct Islem
        ' already in tblPara.
        myAdapter.SelectCommand.CommandText = "Select distinct(Islem) as Islemler from tblPara"
        myAdapter.Fill(myDataset, "tblIslem")
        cbKasa.DataSource = myDataset.Tables("tblIslem")
        cbKasa.DisplayMember = "Islemler"
        ' The list starts with no selection, so the user must pick one; the endorsement check on
        ' F5 depends on this.
        cbKasa.SelectedIndex = -1

        ' The generated commands are assigned here so that taHareket.Update can use them.
        taHareket.UpdateCommand = cbHareket.GetUpdateCommand
        taHareket.DeleteCommand = cbHareket.GetDeleteCommand
        taHareket.InsertCommand = cbHareket.GetInsertCommand

        taHareket.Fill(myDataset, "tblHareket")


    End Sub

    ''' <summary>
    ''' All three panels share one location, so whichever is visible takes the same spot. Mono
    ''' raises VisibleChanged as the designer adds the panels, before Load has stored the location:
    ''' they stay where the designer put them until then.
    ''' </summary>
    Private Sub myGroup_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbTahsilat.VisibleChanged, gbCiro.VisibleChanged, gbBanka.VisibleChanged
        If myLocation.IsEmpty Then Exit Sub
        Dim GrupBox As GroupBox
        GrupBox = sender
        GrupBox.Location = myLocation
    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Toolbar items carry a key in their Tag, so a click runs the same KeyDown path as F5 or
        ' Escape.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub
End Class
