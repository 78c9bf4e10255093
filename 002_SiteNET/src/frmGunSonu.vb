' Loads day-end cash and bank movements for a date range and shows them in two grid tabs with
' totals. A date change or a new type choice runs SuckDatas, which fills tblDetayli and tblKasa
' from two stored procedures and then calls ApplyFilter. ApplyFilter builds one row filter for
' both views and calls CalculateGridSum. CalculateGridSum totals the selected tab and runs its own
' queries for carried-over and period cash and bank balances and pending amounts. blnLoadMode
' keeps the handlers idle until Load has set the dates, and F4, F9 and Escape (keys or toolbar)
' delete the current row, print or close.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmGunSonu

    ''' <summary>
    ''' One adapter runs both grid queries in turn. SuckDatas rebuilds its command text and
    ''' parameters before each Fill, because the command keeps whatever the previous query set.
    ''' </summary>
    Dim taKasa As New SqlDataAdapter("spGunSonuDetayli", sConBag)
    ''' <summary>
    ''' Stays True until Load has set both dates, so SuckDatas and ApplyFilter return at once for
    ''' events raised before then.
    ''' </summary>
    Dim blnLoadMode As Boolean = True
    ''' <summary>
    ''' Written by ApplyFilter and read by CalculateGridSum, so the Compute totals use the same
    ''' condition as the visible grid rows.
    ''' </summary>
    Dim myFilter As String = ""

    ''' <summary>
    ''' The radio buttons only change the in-memory filter; no query runs.
    ''' </summary>
    Private Sub myCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbGiren.CheckedChanged, rbCikan.CheckedChanged, rbHepsi.CheckedChanged
        ApplyFilter()
    End Sub

    ''' <summary>
    ''' Either date reloads both tables from the server.
    ''' </summary>
    Private Sub myTarih_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtTarih1.ValueChanged, dtTarih2.ValueChanged
        SuckDatas()
    End Sub

    Private Sub mySelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbIslemTipi.SelectedIndexChanged, cbIslemler.SelectedIndexChanged
        ' The type is sent with the query, so a new type loads its rows again.
        If sender Is cbIslemTipi Then SuckDatas() Else ApplyFilter()
    End Sub

    ''' <summary>
    ''' Marks an Enter key press as handled.
    ''' </summary>
    Private Sub frmGunSonu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Toolbar buttons reuse the keyboard path: the key that TagKey gives for the item's Tag goes
    ''' to OnKeyDown, which raises frmGunSonu_KeyDown.
    ''' </summary>
    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        Me.Focus()
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub
    Public Sub SuckDatas()
        If blnLoadMode Then
            Exit Sub
        End If
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Without this, the previous run's parameters, including an @Islem that is no longer
            ' wanted, would stay on the command.
            taKasa.SelectCommand.Parameters.Clear()
            taKasa.SelectCommand.CommandText = "spGunSonuDetayli"
            taKasa.SelectCommand.CommandType = CommandType.StoredProcedure
            taKasa.SelectCommand.Parameters.Add("@Tarih1", SqlDbType.DateTime)
            taKasa.SelectCommand.Parameters.Add("@Tarih2", SqlDbType.DateTime)
            taKasa.SelectCommand.Parameters("@Tarih1").Value = dtTarih1.Value.AddDays(-1)
            taKasa.SelectCommand.Parameters("@Tarih2").Value = dtTarih2.Value
            ' @Islem is sent only when a type is chosen. Changing the type queries again.
            If cbIslemTipi.Text <> "" Then
                taKasa.SelectCommand.Parameters.Add("@Islem", SqlDbType.VarChar)
                taKasa.SelectCommand.Parameters("@Islem").Value = cbIslemTipi.Text
            End If
            ' Fill adds to the rows a table already holds, so clearing first leaves only this
            ' query's rows.
            tblDetayli.Clear()
            taKasa.Fill(tblDetayli)

            ' The second procedure takes the same parameters. CommandType is still StoredProcedure
            ' from the first query.
            taKasa.SelectCommand.Parameters.Clear()
            taKasa.SelectCommand.CommandText = "spGunSonuKasa"
            taKasa.SelectCommand.Parameters.Add("@Tarih1", SqlDbType.DateTime)
            taKasa.SelectCommand.Parameters.Add("@Tarih2", SqlDbType.DateTime)
            taKasa.SelectCommand.Parameters("@Tarih1").Value = dtTarih1.Value.AddDays(-1)
            taKasa.SelectCommand.Parameters("@Tarih2").Value = dtTarih2.Value
            If cbIslemTipi.Text <> "" Then
                taKasa.SelectCommand.Parameters.Add("@Islem", SqlDbType.VarChar)
                taKasa.SelectCommand.Parameters("@Islem").Value = cbIslemTipi.Text
            End If
            tblKasa.Clear()

            taKasa.Fill(tblKasa)


            'Filter Uygular 
            ApplyFilter()
            ' The cursor is reset on both the success and error paths.
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' An error only shows its message. Tables cleared before the failure stay empty until
            ' the next successful load.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a DataView row filter from conditions that each end in "And ", then strips the last
    ''' one. Kasa Giderleri, type X and Giren give "AdiSoyadi='Kasa İşlemi' And Islem='X' And
    ''' Gelir&gt;0". With Hepsi and no combo choice the filter is empty and every row shows.
    ''' </summary>
    Private Sub ApplyFilter()
        If blnLoadMode Then
            Exit Sub
        End If
        myFilter = ""
        If cbIslemler.Text <> "" Then
            ' Only these two texts add a condition; any other cbIslemler text adds nothing.
            If cbIslemler.Text = "Kasa Giderleri" Then
                myFilter = "AdiSoyadi=" & "'Kasa İşlemi' And "
            End If
            If cbIslemler.Text = "Site Gelirleri" Then
                myFilter = "AdiSoyadi<>" & "'Kasa İşlemi' And "
            End If
        End If

        If cbIslemTipi.Text <> "" Then
            ' Single quotes are doubled so a type name containing one stays a valid string literal
            ' in the filter expression.
            myFilter &= "Islem=" & "'" & cbIslemTipi.Text.Replace("'", "''") & "' And "
        End If

        If rbGiren.Checked Then
            myFilter &= "Gelir>0"
        End If
        If rbCikan.Checked Then
            myFilter &= "Gider>0"
        End If
        If myFilter.Length > 0 Then
            ' A trailing "And " remains only when no radio condition was added after the combo
            ' conditions.
            If myFilter.Substring(myFilter.Length - 4) = "And " Then
                myFilter = myFilter.Substring(0, myFilter.Length - 4)
            End If
        End If
        ' Both views share one filter, so switching tabs shows consistent rows without
        ' refiltering.
        dvDetayli.RowFilter = myFilter
        dvKasa.RowFilter = myFilter
        CalculateGridSum()
    End Sub
    ''' <summary>
    ''' Labels are reset first so no stale value remains when a table or query returns no rows. The
    ''' later CDec calls read these label texts back as numbers.
    ''' </summary>
    Private Sub CalculateGridSum()
        lblGelir.Text = "0,00"
        lblGider.Text = "0,00"
        lblGunlukKasa.Text = "0,00"
        lblDevredenKasa.Text = "0,00"
        lblDevredenBanka.Text = "0,00"
        lblGunlukBanka.Text = "0,00"
        lblVadedekiGelir.Text = "0,00"
        lblVadedekiGider.Text = "0,00"

        lblAciklama.Text = "Tarihler arası gelir gider farkı 0,00 YTL'dir"
        Dim sdaGunluk As SqlDataAdapter
        ' Income and expense totals come only from the table behind the selected tab.
        Select Case tcKasa.SelectedTab.Name
            Case "tpKasaDetayli"
                If dvDetayli.Table.Rows.Count > 0 Then
                    ' Compute returns DBNull when no row matches the filter; IIf turns that into
                    ' 0.
                    lblGelir.Text = Format(CDec(IIf(IsDBNull(dvDetayli.Table.Compute("Sum(Gelir)", myFilter)), 0, _
                    dvDetayli.Table.Compute("Sum(Gelir)", myFilter))), "N2")
                    lblGider.Text = Format(CDec(IIf(IsDBNull(dvDetayli.Table.Compute("Sum(Gider)", myFilter)), 0, dvDetayli.Table.Compute("Sum(Gider)", myFilter))), "N2")
                    ' The difference is worked out from the formatted label texts, so 1500 income
                    ' and 400 expense show a difference of 1100 with two decimals.
                    lblAciklama.Text = "Tarihler arası gelir gider farkı " & Format(CDec(lblGelir.Text) - CDec(lblGider.Text), "N2") & " YTL'dir"
                End If
            Case "tpKasaIslemleri"
                If dvKasa.Table.Rows.Count > 0 Then
                    lblGelir.Text = Format(CDec(IIf(IsDBNull(dvKasa.Table.Compute("Sum(Gelir)", myFilter)), 0, dvKasa.Table.Compute("Sum(Gelir)", myFilter))), "N2")
                    lblGider.Text = Format(CDec(IIf(IsDBNull(dvKasa.Table.Compute("Sum(Gider)", myFilter)), 0, dvKasa.Table.Compute("Sum(Gider)", myFilter))), "N2")
                    lblAciklama.Text = "Tarihler arası gelir gider farkı " & Format(CDec(lblGelir.Text) - CDec(lblGider.Text), "N2") & " YTL'dir"
                End If
        End Select
        'GÜNLÜK KASA DEVREDEN GELİRLER
        sdaGunluk = New SqlDataAdapter("spGunSonuKasa", sConBag)
        sdaGunluk.SelectCommand.CommandType = CommandType.StoredProcedure
        sdaGunluk.SelectCommand.Parameters.Clear()

        sdaGunluk.SelectCommand.Parameters.Add("@Tarih1", SqlDbType.DateTime)
        sdaGunluk.SelectCommand.Parameters.Add("@Tarih2", SqlDbType.DateTime)
        sdaGunluk.SelectCommand.Parameters("@Tarih1").Value = Now.AddYears(-50)
        sdaGunluk.SelectCommand.Parameters("@Tarih2").Value = dtTarih1.Value.AddDays(-1)

        ' The dataset tables are created by the first Fill and cleared on later calls so rows do
        ' not pile up.
        If dsSite.Tables.Contains("tblDevreden") Then
            dsSite.Tables("tblDevreden").Clear()
        End If
        sdaGunluk.Fill(dsSite, "tblDevreden")

        sdaGunluk.SelectCommand.Parameters("@Tarih1").Value = dtTarih1.Value.AddDays(-1)
        sdaGunluk.SelectCommand.Parameters("@Tarih2").Value = dtTarih2.Value

        If dsSite.Tables.Contains("tblGunluk") Then
            dsSite.Tables("tblGunluk").Clear()
        End If
        sdaGunluk.Fill(dsSite, "tblGunluk")

        If dsSite.Tables("tblDevreden").Rows.Count > 0 Then
            ' An empty filter sums every returned row, whatever the grid filter is.
            lblDevredenKasa.Text = Format(dsSite.Tables("tblDevreden").Compute("sum(Gelir)-sum(Gider)", ""), "N2")
        End If
        If dsSite.Tables("tblGunluk").Rows.Count > 0 Then
            lblGunlukKasa.Text = Format(dsSite.Tables("tblGunluk").Compute("sum(Gelir)-sum(Gider)", ""), "N2")
        End If
        ' The total adds the two label values, which stay at zero when their queries return no
        ' rows.
        lblToplamKasa.Text = Format(CDec(lblGunlukKasa.Text) + CDec(lblDevredenKasa.Text), "N2")

        'GÜNLÜK BANKA DEVREDEN GELİRLER
        sdaGunluk.SelectCommand.CommandText = "spBankaHesapDefteri"
        sdaGunluk.SelectCommand.Parameters.Clear()

        sdaGunluk.SelectCommand.Parameters.Add("@Tarih1", SqlDbType.DateTime)
        sdaGunluk.SelectCommand.Parameters.Add("@Tarih2", SqlDbType.DateTime)
        sdaGunluk.SelectCommand.Parameters("@Tarih1").Value = Now.AddYears(-50)
        sdaGunluk.SelectCommand.Parameters("@Tarih2").Value = dtTarih1.Value.AddDays(-1)

        If dsSite.Tables.Contains("tblDevredenBanka") Then
            dsSite.Tables("tblDevredenBanka").Clear()
        End If
        sdaGunluk.Fill(dsSite, "tblDevredenBanka")

        sdaGunluk.SelectCommand.Parameters("@Tarih1").Value = dtTarih1.Value.AddDays(-1)
        sdaGunluk.SelectCommand.Parameters("@Tarih2").Value = dtTarih2.Value

        If dsSite.Tables.Contains("tblGunlukBanka") Then
            dsSite.Tables("tblGunlukBanka").Clear()
        End If
        sdaGunluk.Fill(dsSite, "tblGunlukBanka")

        If dsSite.Tables("tblDevredenBanka").Rows.Count > 0 Then
            lblDevredenBanka.Text = Format(dsSite.Tables("tblDevredenBanka").Compute("sum(Yatan)-sum(Cekilen)-sum(Masraf)", ""), "N2")
        End If
        If dsSite.Tables("tblGunlukBanka").Rows.Count > 0 Then
            lblGunlukBanka.Text = Format(dsSite.Tables("tblGunlukBanka").Compute("sum(Yatan)-sum(Cekilen)-sum(Masraf)", ""), "N2")
        End If

        lblToplamBanka.Text = Format(CDec(lblGunlukBanka.Text) + CDec(lblDevredenBanka.Text), "N2")

        'Vadedekiler
        sdaGunluk.SelectCommand.CommandText = "spVadedekiler"
        sdaGunluk.SelectCommand.Parameters.Clear()

        sdaGunluk.SelectCommand.Parameters.Add("@Tarih", SqlDbType.DateTime)
        sdaGunluk.SelectCommand.Parameters("@Tarih").Value = dtTarih2.Value

        If dsSite.Tables.Contains("tblVadedekiler") Then
            dsSite.Tables("tblVadedekiler").Clear()
        End If
        sdaGunluk.Fill(dsSite, "tblVadedekiler")

        If dsSite.Tables("tblVadedekiler").Rows.Count > 0 Then
            lblVadedekiGelir.Text = Format(dsSite.Tables("tblVadedekiler").Compute("sum(Tahsilat)", ""), "N2")
            lblVadedekiGider.Text = Format(dsSite.Tables("tblVadedekiler").Compute("sum(Odeme)", ""), "N2")
        End If


    End Sub

    ''' <summary>
    ''' Escape closes, F4 deletes the current row and F9 prints; toolbar clicks arrive here too.
    ''' </summary>
    Private Sub frmGunSonu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F4
                DeleteItem()
            Case Keys.F9
                PrepareReport()
        End Select
    End Sub
    ''' <summary>
    ''' Deletes the row under the grid cursor of the selected tab after confirmation and, if an
    ''' admin password is set, after frmConfirmPassword sets PasswordConfirmed. A table id of 1
    ''' targets tblPara by ParaID and 2 targets tblBankaHareket by HareketID; the data is then
    ''' reloaded.
    ''' </summary>
    Private Sub DeleteItem()
        Dim sqlDelete As New SqlCommand("", sConBag)

        Select Case tcKasa.SelectedTab.Name
            Case "tpKasaDetayli"
                ' An empty filtered view leaves nothing to delete.
                If dvDetayli.Count = 0 Then Exit Sub
                If MsgBox("Bu Kaydı silmek istediğinizden emin misiniz?", _
                      MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Silme Onay") _
                      = MsgBoxResult.No Then Exit Sub
                If ProgramParametreleri.AdminPassword.Length > 0 Then
                    frmConfirmPassword.ShowDialog()
                    If Not ProgramParametreleri.PasswordConfirmed Then
                        Exit Sub
                    End If
                End If
                If dgDetayli.Item("cTableID", dgDetayli.CurrentRow.Index).Value = 1 Then
                    sqlDelete.CommandText = "Delete from tblPara Where ParaID=@IslemID"
                    sqlDelete.Parameters.AddWithValue("@IslemID", dgDetayli.Item("cIslemID", dgDetayli.CurrentRow.Index).Value)
                ElseIf dgDetayli.Item("cTableID", dgDetayli.CurrentRow.Index).Value = 2 Then
                    sqlDelete.CommandText = "Delete from tblBankaHareket Where HareketID=@IslemID"
                    sqlDelete.Parameters.AddWithValue("@IslemID", dgDetayli.Item("cIslemID", dgDetayli.CurrentRow.Index).Value)
                End If
            Case "tpKasaIslemleri"
                If dvKasa.Count = 0 Then Exit Sub
                If MsgBox("Bu Kaydı silmek istediğinizden emin misiniz?", _
                      MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Silme Onay") = _
                      MsgBoxResult.No Then Exit Sub
                If ProgramParametreleri.AdminPassword.Length > 0 Then
                    frmConfirmPassword.ShowDialog()
                    If Not ProgramParametreleri.PasswordConfirmed Then
                        Exit Sub
                    End If
                End If
                If dgKasa.Item("cTableID2", dgKasa.CurrentRow.Index).Value = 1 Then
                    sqlDelete.CommandText = "Delete from tblPara Where ParaID=@IslemID"
                    sqlDelete.Parameters.AddWithValue("@IslemID", dgKasa.Item("cIslemID2", dgKasa.CurrentRow.Index).Value)
                ElseIf dgKasa.Item("cTableID2", dgKasa.CurrentRow.Index).Value = 2 Then
                    sqlDelete.CommandText = "Delete from tblBankaHareket Where HareketID=@IslemID"
                    sqlDelete.Parameters.AddWithValue("@IslemID", _
                        dgKasa.Item("cIslemID2", dgKasa.CurrentRow.Index).Value)
                End If
        End Select
        ' Nothing to delete on the day-end tab or for a row of another table.
        If sqlDelete.CommandText = "" Then Exit Sub
        sqlDelete.ExecuteNonQuery()
        ' Reloading refreshes the grids and all totals after the delete.
        SuckDatas()
    End Sub
    ''' <summary>
    ''' Exits when tblDetayli has no rows. Otherwise it feeds the selected tab's filtered view to
    ''' the report, so the report shows the same rows as the grid.
    ''' </summary>
    Private Sub PrepareReport()
        If dvDetayli.Table.Rows.Count = 0 Then Exit Sub
        Dim rptG As rptGunSonuDetayli
        Dim formFields As FormulaFieldDefinitions
        Try
            Cursor.Current = Cursors.WaitCursor
            rptG = New rptGunSonuDetayli
            formFields = rptG.DataDefinition.FormulaFields
            My.Application.DoEvents()

            Select Case tcKasa.SelectedTab.Name
                Case "tpKasaDetayli"
                    rptG.Database.Tables("spGunSonuDetayli").SetDataSource(dvDetayli)
                    ' Formula text is wrapped in double quotes so the report reads it as a string
                    ' literal.
                    formFields("fBaslik").Text = """" & "Gün Sonu Detaylı Rapor" & """"
                Case "tpKasaIslemleri"
                    rptG.Database.Tables("spGunSonuDetayli").SetDataSource(dvKasa)
                    formFields("fBaslik").Text = """" & "Gün Sonu Kasa Raporu" & """"
            End Select


            rptG.Database.Tables("tblSite").SetDataSource(dsSite.Tables("tblSite"))
            formFields("TarihAraligi").Text = """" & dtTarih1.Value.ToShortDateString & " - " & dtTarih2.Value.ToShortDateString & """"
            ' The balance fields copy the label texts, so they show the values from the last
            ' CalculateGridSum run.
            formFields("fDevredenKasa").Text = """" & lblDevredenKasa.Text & """"
            formFields("fDevredenBanka").Text = """" & lblDevredenBanka.Text & """"
            formFields("fGunlukKasa").Text = """" & lblGunlukKasa.Text & """"
            formFields("fGunlukBanka").Text = """" & lblGunlukBanka.Text & """"
            formFields("fToplamKasa").Text = """" & lblToplamKasa.Text & """"
            formFields("fToplamBanka").Text = """" & lblToplamBanka.Text & """"
            formFields("fVadedekiGelir").Text = """" & lblVadedekiGelir.Text & """"
            formFields("fVadedekiGider").Text = """" & lblVadedekiGider.Text & """"

            frmReportViewer.crvReport.ReportSource = rptG
            ' The viewer opens as an MDI child of frmMain.
            frmReportViewer.MdiParent = frmMain

            frmReportViewer.Show()
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters. Both dates are set while blnLoadMode is still True, so their ValueChanged
    ''' events skip the query. Only then is the flag cleared and the lookups loaded before the first
    ''' load.
    ''' </summary>
    Private Sub frmGunSonu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        dtTarih1.Value = Now
        dtTarih2.Value = Now
        blnLoadMode = False
        PrepareDatas()
        SuckDatas()
    End Sub

    ''' <summary>
    ''' Loads tblSite for the report and the distinct Islem values for the type combo. The alias
    ''' KasaIslem is the combo's DisplayMember.
    ''' </summary>
    Private Sub PrepareDatas()
        Dim sdaAuto As New SqlDataAdapter("Select * from tblSite", sConBag)
        sdaAuto.Fill(dsSite, "tblSite")
        sdaAuto.SelectCommand.CommandText = "Select Distinct(Islem) as KasaIslem from tblPara Order by Islem"
        If dsSite.Tables.Contains("tblKasaIslem") Then
            dsSite.Tables("tblKasaIslem").Clear()
        End If
        sdaAuto.Fill(dsSite, "tblKasaIslem")
        ' Bound to the table itself: Mono's list controls do not follow "table.column" paths.
        cbIslemTipi.DataSource = dsSite.Tables("tblKasaIslem")
        cbIslemTipi.DisplayMember = "KasaIslem"
        ' No type starts selected, so the first load asks for all types.
        cbIslemTipi.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Switching tabs needs no new grid query, but CalculateGridSum still reruns its balance
    ''' queries.
    ''' </summary>
    Private Sub tcKasa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcKasa.SelectedIndexChanged
        CalculateGridSum()
    End Sub

    Private Sub llIslemTipi_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llIslemTipi.LinkClicked
        ' Clearing the selection raises SelectedIndexChanged, which loads the rows again without
        ' the type.
        Me.cbIslemTipi.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Clearing this combo raises SelectedIndexChanged, which only refilters the loaded rows.
    ''' </summary>
    Private Sub llIslemler_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llIslemler.LinkClicked
        Me.cbIslemler.SelectedIndex = -1
    End Sub
End Class
