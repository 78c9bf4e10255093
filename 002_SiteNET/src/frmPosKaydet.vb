''' <summary>
''' Records a POS payment. The user picks a bank, an instalment count and the commission option, and
''' the form reads the matching tblPosFaiz row to fill in the deduction rate, the deduction amount
''' and the due date. Load fills the bank list through SetDefaults, then lifts the blnLoadMode guard
''' and runs KesintiHesapla once. After that, any change of bank, instalment count or commission box
''' runs it again. The deduction is worked out from the amount held in the form's Tag, and the rate
''' and amount boxes recompute each other when they lose focus.
''' </summary>
Public Class frmPosKaydet
    ''' <summary>
    ''' The caller reads this after the dialog closes; it stays False unless F5 is pressed while a
    ''' bank is selected.
    ''' </summary>
    Public blnEvrakOK As Boolean = False
    Dim myDataset As New DataSet
    ''' <summary>
    ''' Uses the sConBag connection; SetDefaults sets its select text before each fill.
    ''' </summary>
    Dim myAdapter As New System.Data.SqlClient.SqlDataAdapter("", sConBag)

    Private Sub frmPosKaydet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F5
                ' Only a bank with an ID above zero marks the entry as accepted. Closing a dialog shown
                ' with ShowDialog only hides it, so the caller can still read its fields (Hide would
                ' leave Mono's next dialog unseen).
                If cbBanka.SelectedValue > 0 Then blnEvrakOK = True
                Call Me.Close()
            Case Keys.Enter
                SendKeys.SendWait("{TAB}")
        End Select
    End Sub

    Private Sub SetDefaults()
        Dim strSQL As String
        strSQL = "Select BankaID,Adi from tblBanka " & _
        "Where Pos=1 AND Silindi=0 " & _
        "Order By DefaultPos Desc"
        myAdapter.SelectCommand.CommandText = strSQL
        ' Clearing the table before Fill keeps a repeated call from appending duplicate bank rows.
        If myDataset.Tables.Contains("tblBanka") Then
            myDataset.Tables("tblBanka").Clear()
        End If
        myAdapter.Fill(myDataset, "tblBanka")

        ' Bound to the table itself: Mono's list controls do not follow "table.column" paths.
        cbBanka.DataSource = myDataset.Tables("tblBanka")
        cbBanka.ValueMember = "BankaID"
        cbBanka.DisplayMember = "Adi"
        ' Banks are ordered by DefaultPos descending, so index 0 is the default POS bank.
        If myDataset.Tables("tblBanka").Rows.Count > 0 Then cbBanka.SelectedIndex = 0
    End Sub

    Private Sub frmPosKaydet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Swallows the Enter character, so Enter acts only through the KeyDown handler's Tab move.
        If e.KeyChar = Chr(Keys.Enter) Then e.Handled = True
    End Sub

    Private Sub frmPosKaydet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mskVade.Text = Now.ToShortDateString
        SetDefaults()
        ' The guard is lifted only after the list is bound, so SelectedIndexChanged events raised
        ' while binding do not run the lookup.
        blnLoadMode = False
        If cbBanka.Items.Count > 0 Then cbBanka.SelectedIndex = 0
        KesintiHesapla()
    End Sub

    ''' <summary>
    ''' Text that is not a date falls back to today.
    ''' </summary>
    Private Sub mskVade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mskVade.LostFocus
        If Not IsDate(mskVade.Text) Then
            mskVade.Text = Now.ToShortDateString
        End If
    End Sub

    Public Sub New()
        InitializeComponent()

        BindControlsToAdress(Me.gbBelge)

    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' A toolbar item acts as the key that TagKey returns for its Tag, reusing the KeyDown
        ' handling.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub

    Dim blnLoadMode As Boolean = True
    Private Sub KesintiHesapla()
        If blnLoadMode Then Exit Sub

        ' With no valid bank selected, the method skips the lookup and leaves the fields as they
        ' are.
        If cbBanka.SelectedValue = -1 Then Exit Sub
        If IsNothing(cbBanka.SelectedValue) Then Exit Sub

        Dim strSQL As String
        ' The checkbox picks the rate column: Vadesiz when checked, Vadeli otherwise. The same
        ' choice picks the day column further down.
        strSQL = "Select " & IIf(chkKomisyonlu.Checked, "Vadesiz", "Vadeli") & " from tblPosFaiz " & _
        "Where Taksit=@Taksit AND BankaID=@BankaID"
        Dim cmd As New System.Data.SqlClient.SqlCommand(strSQL, sConBag)
        cmd.Parameters.AddWithValue("@Taksit", nuTaksit.Value)
        cmd.Parameters.AddWithValue("@BankaID", cbBanka.SelectedValue)
        ' If no row matches this bank and instalment count, the tag, rate and amount reset to zero
        ' and the due date to now.
        If IsNothing(cmd.ExecuteScalar) Then
            nuTaksit.Tag = 0
            txtKesintiOrani.Text = "0"
            txtKesinti.Text = "0,00"
            mskVade.Text = Now
        Else
            txtKesintiOrani.Text = Format(cmd.ExecuteScalar, "N3")
            strSQL = "Select FaizID from tblPosFaiz " & _
                            "Where Taksit=@Taksit AND BankaID=@BankaID"
            cmd.CommandText = strSQL
            ' The instalment box's Tag keeps the FaizID of the matched rate row.
            nuTaksit.Tag = cmd.ExecuteScalar
            ' Deduction = amount × rate / 100; for example, a Tag of 1000 and a rate of 2.500 give
            ' 25.00.
            txtKesinti.Text = Format(CDec(Me.Tag) * CSng(txtKesintiOrani.Text) / 100, "N2")

            strSQL = "Select " & IIf(chkKomisyonlu.Checked, "VadesizGun", "VadeliGun") & " from tblPosFaiz " & _
            "Where Taksit=@Taksit AND BankaID=@BankaID"
            cmd.CommandText = strSQL
            ' The due date is today plus the row's day count, for example 30 days ahead.
            mskVade.Text = Now.AddDays(CInt(cmd.ExecuteScalar)).ToShortDateString
        End If
    End Sub

    Private Sub cbBanka_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBanka.SelectedIndexChanged
        KesintiHesapla()
    End Sub

    Private Sub nuTaksit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nuTaksit.ValueChanged
        KesintiHesapla()
    End Sub

    Private Sub chkKomisyonlu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKomisyonlu.CheckedChanged
        KesintiHesapla()
    End Sub

    Private Sub txtKesintiOrani_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKesintiOrani.LostFocus
        If Not IsNumeric(txtKesintiOrani.Text) Then
            txtKesintiOrani.Text = Format(0, "N3")
        End If
        ' Rate text that is not numeric becomes 0, so the amount also becomes zero.
        txtKesinti.Text = Format(CDec(Me.Tag) * CSng(txtKesintiOrani.Text) / 100, "N2")
    End Sub

    Private Sub txtKesinti_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKesinti.LostFocus
        If Not IsNumeric(txtKesinti.Text) Then
            txtKesinti.Text = Format(0, "N2")
        End If
        ' This is the inverse of the rate formula: deducting 25 from 1000 gives 25 / 1000 × 100 =
        ' 2.500.
        txtKesintiOrani.Text = Format(CSng(txtKesinti.Text) / CDec(Me.Tag) * 100, "N3")
    End Sub
End Class
