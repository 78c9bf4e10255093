' Records bank account movements entered on a form, inserting each one as a new row of
' tblBankaHareket. On load, SetDefaults fills the operation list and two copies of the active bank
' list into the shared dataset, then clears blnLoadMode so the operation combo's change handler
' starts reacting. F5, pressed on the keyboard or sent by a toolbar item through OnKeyDown,
' validates the entry and calls HareketKaydet, which inserts the row and then calls ClearFields to
' reset the inputs.
Imports System.Data.SqlClient

Public Class frmBankaHareket

    ''' <summary>
    ''' Stays True until the form's Load finishes, so selection changes raised while SetDefaults
    ''' binds cbIslem don't run the operation handler.
    ''' </summary>
    Private blnLoadMode As Boolean = True
    ''' <summary>
    ''' Shared by SetDefaults, which fills tblBanka and tblBanka2, and HareketKaydet, which fills
    ''' tblBankaHareket.
    ''' </summary>
    Dim myDataset As New DataSet

#Region "Form Aksiyonları"

    Private Sub frmBankaHareket_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' With no bank accounts the group is disabled and every key but Escape is ignored.
        If gbBanka.Enabled = False And e.KeyCode <> Keys.Escape Then Exit Sub
        Cursor.Current = Cursors.WaitCursor

        Dim cmdSave As New SqlCommand("", sConBag)

        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    SendKeys.Send("{TAB}")
                    Return
                Case Keys.F5
                    If cbBanka.Text = "" Then
                        MsgBox("Banka adı geçilemez.", MsgBoxStyle.Information, "Site.NET3 Banka Hareketi")
                        cbBanka.Focus()
                        Cursor.Current = Cursors.Default
                        Exit Sub
                    End If
                    ' CDec throws on non-numeric text, and the Catch below turns that into a
                    ' message box. At least one of the three amounts must be positive; for example
                    ' 0, 0 and 5 passes.
                    If Not (CDec(txtYatan.Text) > 0 Or CDec(txtCekilen.Text) > 0 Or CDec(txtKesinti.Text) > 0) Then
                        MsgBox("İşlem miktarı veya kesinti boş geçilemez.", MsgBoxStyle.Information, "Site.NET3 Banka Hareketi")
                        txtYatan.Focus()
                        Cursor.Current = Cursors.Default
                        Exit Sub
                    End If
                    ' Value 3 is bank-to-bank transfer, the only operation where the two bank
                    ' combos must differ.
                    If cbIslem.SelectedValue = 3 And cbBanka2.Text = cbBanka.Text Then
                        MsgBox("İki bankayı da aynı seçtiniz. Lütfen farklı bir banka belirleyiniz.", MsgBoxStyle.Critical, "Mükerrer Banka")
                        cbBanka2.Focus()
                        Exit Sub
                    Else

                        HareketKaydet()

                    End If

                Case Keys.Escape
                    Me.Close()

            End Select

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub HareketKaydet()
        If MsgBox("Bu bilgileri kaydetmek istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Kayıt Onay") = MsgBoxResult.No Then Exit Sub

        ' Top 1 only gives the adapter and command builder the table schema. Update sends just the
        ' row added below, because rows loaded by Fill stay Unchanged.
        Dim dsCommand As New SqlDataAdapter("Select Top 1 HareketID, Tarih, BankaID, CariID, HesapNo, Yatan, Cekilen, Masraf, Aciklama, Tipi from tblBankaHareket", sConBag)
        Dim myBuilder As New SqlCommandBuilder(dsCommand)
        dsCommand.Fill(myDataset, "tblBankaHareket")
        dsCommand.InsertCommand = myBuilder.GetInsertCommand()
        dsCommand.UpdateCommand = myBuilder.GetUpdateCommand()
        Dim myRow As DataRow = myDataset.Tables("tblBankaHareket").NewRow()

        With myRow
            .Item("Tarih") = CDate(mskTarih.Text)
            .Item("BankaID") = cbBanka.SelectedValue
            ' With no second bank chosen, CariID is left as DBNull.
            If Not (cbBanka2.SelectedValue = -1 Or IsNothing(cbBanka2.SelectedValue)) Then
                .Item("CariID") = cbBanka2.SelectedValue
            End If
            .Item("Yatan") = CDec(txtYatan.Text)
            .Item("Cekilen") = CDec(txtCekilen.Text)
            .Item("Masraf") = CDec(txtKesinti.Text)
            .Item("Aciklama") = txtAciklama.Text
            .Item("Tipi") = cbIslem.SelectedValue
        End With

        myDataset.Tables("tblBankaHareket").Rows.Add(myRow)

        dsCommand.Update(myDataset.Tables("tblBankaHareket"))

        MsgBox("Bilgiler başarıyla kaydedildi", MsgBoxStyle.Information)
        ClearFields()
    End Sub

    ''' <summary>
    ''' Puts the form back to its starting state after a save. Setting cbBanka2 to -1 means the next
    ''' row gets no CariID unless a second bank is picked.
    ''' </summary>
    Private Sub ClearFields()
        mskTarih.Text = Now
        cbIslem.SelectedValue = 0
        cbBanka.SelectedValue = 0
        cbBanka2.SelectedValue = -1
        txtYatan.Text = "0,00"
        txtCekilen.Text = "0,00"
        txtKesinti.Text = "0,00"
        txtAciklama.Text = ""
        mskTarih.Focus()
    End Sub
#Region "KORUMA KODLARI 1-2"

    ''' <summary>
    ''' The call on the next lines comes after InitializeComponent, because gbBanka only exists once
    ''' the designer code has run.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Bağlı denetimleri yükleme
        BindControlsToAdress(gbBanka)
        'Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Non-numeric text becomes 0, then the value is shown with two decimals in the current
    ''' culture. For example, "12,5" becomes "12,50" under a comma-decimal culture, which keeps the
    ''' CDec checks in KeyDown from failing.
    ''' </summary>
    Private Sub txt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYatan.LostFocus, txtCekilen.LostFocus, txtKesinti.LostFocus
        Dim txtTutar As TextBox = CType(sender, TextBox)
        If Not IsNumeric(txtTutar.Text) Then
            txtTutar.Text = "0"
        End If
        txtTutar.Text = Format(CDec(txtTutar.Text), "N2")
    End Sub

    Private Sub frmBankaHareket_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' KeyDown has already turned Enter into Tab, so the Enter character is marked as handled
        ' here.
        If e.KeyChar = Chr(Keys.Enter) Then e.Handled = True
    End Sub

    Private Sub frmBankaHareket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDefaults()
        blnLoadMode = False
    End Sub

    Private Sub SetDefaults()

        Dim arrlist As New ArrayList

        arrlist.Add(New DictionaryEntry(0, "Hesaba Para Yatır-Çek"))
        arrlist.Add(New DictionaryEntry(2, "Kasa-Banka Para Transferi"))

        Dim control As New SqlCommand("Select count(BankaID) from tblBanka Where Silindi=0", sConBag)

        ' Bank-to-bank transfer is only offered when at least two undeleted banks exist.
        If CInt(control.ExecuteScalar()) > 1 Then arrlist.Add(New DictionaryEntry(3, "Bankadan Bankaya Transfer"))

        cbIslem.DataSource = arrlist                'DataSource
        cbIslem.DisplayMember = "Value"             'DisplayMember
        cbIslem.ValueMember = "Key"                 'ValueMember
        cbIslem.SelectedIndex = 0

        mskTarih.Text = Now

        ' Clearing first stops a repeat call from adding the banks twice.
        If myDataset.Tables.Contains("tblBanka") Then myDataset.Tables("tblBanka").Clear()
        If myDataset.Tables.Contains("tblBanka2") Then myDataset.Tables("tblBanka2").Clear()
        Dim dsCommand As New SqlDataAdapter("Select BankaID,Adi + ' ' + HesapNo as Hesap from tblBanka Where Silindi=0 order by Adi", sConBag)

        ' Two separate tables give the two combos their own binding positions, so choosing in one
        ' doesn't move the other.
        dsCommand.Fill(myDataset, "tblBanka")   'Banka bilgilerini aktar
        dsCommand.Fill(myDataset, "tblBanka2")  'Banka 2 bilgilerini aktar

        ' Bound to the table itself: Mono's list controls do not follow "table.column" paths.
        cbBanka.DataSource = myDataset.Tables("tblBanka")
        cbBanka.DisplayMember = "Hesap"
        cbBanka.ValueMember = "BankaID"

        ' With no banks, KeyDown ignores every key except Escape.
        If myDataset.Tables("tblBanka").Rows.Count = 0 Then
            gbBanka.Enabled = False
        End If

        cbBanka2.DataSource = myDataset.Tables("tblBanka2")
        cbBanka2.DisplayMember = "Hesap"
        cbBanka2.ValueMember = "BankaID"
        cbBanka2.SelectedIndex = -1

    End Sub

    Private Sub cbIslem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbIslem.SelectedIndexChanged

        If blnLoadMode = True Then Exit Sub

        ' Goes by position, not value: indexes 0, 1 and 2 hold values 0, 2 and 3. Index 2 exists
        ' only when the bank-to-bank item was added.
        Select Case cbIslem.SelectedIndex

            Case 0, 1
                cbBanka2.Enabled = False
                cbBanka2.SelectedIndex = -1
                txtCekilen.Enabled = True
            ' A bank-to-bank transfer needs a target bank, and its amount comes from txtYatan, so
            ' the withdrawal field is zeroed and locked.
            Case 2
                cbBanka2.Enabled = True
                cbBanka2.SelectedIndex = 0
                txtCekilen.Text = "0,00"
                txtCekilen.Enabled = False
        End Select
    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Passes the key that TagKey gives for the clicked item's Tag to the KeyDown logic, so the
        ' toolbar buttons act like their shortcut keys.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub
End Class
