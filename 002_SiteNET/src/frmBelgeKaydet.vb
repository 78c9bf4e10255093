Imports System.Data.SqlClient
Public Class frmBelgeKaydet
    Public blnEvrakOK As Boolean = False
    ''' <summary>
    ''' Must be set before Load, because SetDefaults reads it to pick the bank table.
    ''' </summary>
    Public blnTahsilat As Boolean
    Private Sub frmBelgeKaydet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F5
                blnEvrakOK = True
                ' Closing a dialog shown with ShowDialog only hides it, so the caller can still read
                ' the entered fields and blnEvrakOK (Hide would leave Mono's next dialog unseen).
                Me.Close()
            Case Keys.Enter
                System.Windows.Forms.SendKeys.SendWait("{TAB}")
        End Select
    End Sub
    Private myDataset As New DataSet
    Private myAdapter As New SqlDataAdapter("", sConBag)
    Private Sub SetDefaults()
        Dim strSQL As String = "Select BankaID,Adi from tblBanka Where Silindi=0"
        If blnTahsilat Then
            strSQL = "Select BankalarID,Adi from tblBankalar"
        End If

        If myDataset.Tables.Contains("tblBankalar") Then
            myDataset.Tables("tblBankalar").Clear()
        End If


        myAdapter.SelectCommand.CommandText = strSQL
        myAdapter.Fill(myDataset, "tblBankalar")
        ' Bound to the table itself: Mono's list controls do not follow "table.column" paths.
        cbBanka.DataSource = myDataset.Tables("tblBankalar")
        If blnTahsilat Then
            cbBanka.ValueMember = "BankalarID"
        Else
            cbBanka.ValueMember = "BankaID"
        End If
        cbBanka.DisplayMember = "Adi"

    End Sub

    Private Sub frmBelgeKaydet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is already turned into a Tab in KeyDown, so its character is swallowed here.
        If e.KeyChar = ChrW(Keys.Enter) Then
            'Bloke et
            e.Handled = True
        End If
    End Sub

    Private Sub frmBelgeKaydet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mskVade.Text = Now.ToShortDateString
        SetDefaults()
    End Sub

    Private Sub mskVade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mskVade.LostFocus
        If Not IsDate(mskVade.Text) Then
            mskVade.Text = Now.ToShortDateString
        End If
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BindControlsToAdress(gbBelge)

    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Each toolbar button replays its Tag as keystrokes, so clicking Kaydet sends F5 and Kapat
        ' sends ESC through the KeyDown handler.
        OnKeyDown(New KeyEventArgs(TagKey(e.ClickedItem.Tag)))
    End Sub
End Class
