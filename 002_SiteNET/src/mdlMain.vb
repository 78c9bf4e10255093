Imports System.Data.SqlClient

''' <summary>
''' The connection that every form shares and the work done once a user has logged in.
''' </summary>
Module mdlMain
    Public sConBag As New SqlConnection
    Public myConnectionString As String = ""
    ''' <summary>True when frmUpdate has downloaded updates for the updater to install.</summary>
    Public blnNewUpdates As Boolean = False

    ''' <summary>
    ''' Opens sConBag with the connection string frmLogin built. Not the program's entry point.
    ''' </summary>
    Public Sub main()
        sConBag.Close()
        sConBag.ConnectionString = myConnectionString
        sConBag.Open()
    End Sub

    ''' <summary>
    ''' Runs after a successful login: reads the season's settings into ProgramParametreleri and
    ''' records the running revision, which the updater compares with the numbered programs.
    ''' </summary>
    Public Sub StartUpProcesses()
        Dim cmd As New SqlCommand("Select Sifre, TahakkukYuvarla from tblSystem", sConBag)
        Using rReader As SqlDataReader = cmd.ExecuteReader()
            If rReader.Read() Then
                ProgramParametreleri.AdminPassword = IIf(IsDBNull(rReader("Sifre")), "", rReader("Sifre"))
                ProgramParametreleri.TahakkukYuvarla = IIf(IsDBNull(rReader("TahakkukYuvarla")), False, rReader("TahakkukYuvarla"))
            End If
        End Using
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Site.Net3", "Version", My.Application.Info.Version.Revision)
        ' A new season has no site row: the wizard sets it up.
        cmd.CommandText = "Select Count(*) from tblSite"
        If cmd.ExecuteScalar() = 0 Then frmStartupWizard.ShowDialog()
        PrepareSiteTree()
        ' The update notice checks the update server on its own timer.
        frmUpdate.Show()
    End Sub

    ''' <summary>
    ''' The key a toolbar button's Tag names, such as "{F5}" or "{ESC}"; none without a Tag. The
    ''' buttons raise their form's KeyDown with it (Mono's SendKeys delivers no F-key or Escape).
    ''' </summary>
    Public Function TagKey(ByVal tag As Object) As Keys
        If String.IsNullOrEmpty(CStr(tag)) Then Return Keys.None
        If CStr(tag) = "{ESC}" Then Return Keys.Escape
        Return [Enum].Parse(GetType(Keys), CStr(tag).Trim("{"c, "}"c))
    End Function

    ''' <summary>
    ''' Ends the cell and the row being edited in every grid below parent and writes every bound
    ''' box, as Validate does (Mono's does nothing). A new row that nothing was typed into stays out
    ''' of its table.
    ''' </summary>
    Public Sub EndGridEdits(ByVal parent As Control)
        For Each c As Control In parent.Controls
            For Each b As Binding In c.DataBindings
                b.WriteValue()
            Next
            If TypeOf c Is DataGridView AndAlso Not IsNothing(CType(c, DataGridView).DataSource) Then
                Dim dg As DataGridView = CType(c, DataGridView)
                dg.EndEdit()
                Dim cm As CurrencyManager = dg.BindingContext(dg.DataSource, dg.DataMember)
                If cm.Position >= 0 AndAlso Not (TypeOf cm.Current Is DataRowView AndAlso CType(cm.Current, DataRowView).IsNew) Then cm.EndCurrentEdit()
            End If
            EndGridEdits(c)
        Next
    End Sub

    Private ReadOnly NewRowEditing As Reflection.FieldInfo = GetType(DataGridView).GetField("new_row_editing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
    Private ReadOnly IsBinding As Reflection.FieldInfo = GetType(DataGridView).GetField("is_binding", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    ''' <summary>Deletes the grid's current row from its table (Mono's Rows.Remove only takes it off the grid).</summary>
    Public Sub DeleteBoundRow(ByVal dg As DataGridView)
        Dim drvCurrent As DataRowView = CType(dg.CurrentRow.DataBoundItem, DataRowView)
        ' Left first: Mono's grid would stay on the index of a deleted last row, its new row, and
        ' start a row there that the next refill can't leave.
        dg.CurrentCell = Nothing
        drvCurrent.Delete()
    End Sub

    ''' <summary>
    ''' Lets every bound grid below parent keep the rows typed into its new row. Mono's grid
    ''' loses them: its new row adds, cancels and adds again table rows as the cell moves. So the
    ''' row is added here: entering the new row starts a table row with the grid's default values
    ''' that stands in for the grid's own new row (as on Windows, it is the last row) until one of
    ''' its cells' values is changed, which keeps it; leaving it untouched drops it.
    ''' </summary>
    Public Sub TypedRows(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is DataGridView AndAlso Not IsNothing(NewRowEditing) Then TypedRowsOf(CType(c, DataGridView))
            TypedRows(c)
        Next
    End Sub

    Private Sub TypedRowsOf(ByVal dg As DataGridView)
        Dim pending As DataRowView = Nothing, typed As Boolean = False, busy As Boolean = False, stale As Boolean = False
        Dim manager As Func(Of CurrencyManager) = Function() CType(dg.BindingContext(dg.DataSource, dg.DataMember), CurrencyManager)
        ' Mono lists a kept row twice: the rows are shown again, on the same cell.
        Dim reshow As Action = Sub()
                                   Dim col As Integer = dg.CurrentCellAddress.X, focused As Boolean = dg.ContainsFocus
                                   busy = True
                                   stale = False
                                   Try
                                       ' No cell of a row that goes stays current.
                                       dg.CurrentCell = Nothing
                                       manager().Refresh()
                                       If col >= 0 AndAlso manager().Position >= 0 Then dg.CurrentCell = dg.Rows(manager().Position).Cells(col)
                                       If focused Then dg.Focus()
                                   Finally
                                       busy = False
                                   End Try
                               End Sub
        ' The rows are shown again once the event is over, unless the next new row is being
        ' started, which shows them when it is.
        Dim reshowLater As Action = Sub()
                                        stale = True
                                        dg.BeginInvoke(Sub()
                                                           If stale AndAlso Not busy Then reshow()
                                                       End Sub)
                                    End Sub
        Dim keep As Action = Sub()
                                 manager().EndCurrentEdit()
                                 pending = Nothing
                                 reshowLater()
                             End Sub
        ' The first change of a value in the started row (typed, chosen or ticked) brings the
        ' grid's own new row back below it.
        Dim changed As EventHandler = Sub(s, e)
                                          If busy OrElse typed OrElse IsNothing(pending) OrElse IsNothing(dg.CurrentRow) OrElse dg.CurrentRow.DataBoundItem IsNot pending Then Exit Sub
                                          If TypeOf s Is Control AndAlso CType(s, Control).Text = CStr(dg.CurrentCell.FormattedValue) Then Exit Sub
                                          typed = True
                                          dg.AllowUserToAddRows = True
                                      End Sub
        ' Mono's grid gives the keyboard to nothing when its editor closes without a click (Escape,
        ' or a type chosen from a list): the grid keeps it.
        Dim refocus As Action = Sub() If Not dg.IsCurrentCellInEditMode AndAlso Not dg.ContainsFocus Then dg.Focus()
        ' A type clicked in a list ends the edit at once, as Return after one chosen by keys does:
        ' Mono's failed commit would otherwise hold back the Tab or click that leaves the cell.
        Dim chosen As EventHandler = Sub(s, e) dg.EndEdit()
        ' An edit of the started row taken back with Escape leaves it unchanged (Mono's CancelEdit
        ' raises no CellEndEdit), and the grid's new row goes again.
        Dim cancelled As PreviewKeyDownEventHandler = Sub(s, e)
                                                          If e.KeyCode <> Keys.Escape Then Exit Sub
                                                          ' The grab a list opened again leaves on the editor is let go before the grid disposes it.
                                                          CType(s, Control).Capture = True : CType(s, Control).Capture = False
                                                          dg.BeginInvoke(refocus)
                                                          If Not typed OrElse IsNothing(pending) Then Exit Sub
                                                          typed = False
                                                          dg.BeginInvoke(Sub() dg.AllowUserToAddRows = False)
                                                      End Sub
        AddHandler dg.EditingControlShowing, Sub(s, e)
                                                 RemoveHandler e.Control.TextChanged, changed
                                                 RemoveHandler e.Control.PreviewKeyDown, cancelled
                                                 ' Mono's combo editor opens on the item last chosen in the grid, and leaves the keys to
                                                 ' the grid (a Down both moves its list and leaves the cell): it is put on the cell's own
                                                 ' item and takes the keyboard.
                                                 If TypeOf e.Control Is ComboBox Then
                                                     CType(e.Control, ComboBox).SelectedValue = dg.CurrentCell.Value
                                                     RemoveHandler CType(e.Control, ComboBox).SelectionChangeCommitted, chosen
                                                     AddHandler CType(e.Control, ComboBox).SelectionChangeCommitted, chosen
                                                     dg.BeginInvoke(Sub() e.Control.Focus())
                                                 End If
                                                 AddHandler e.Control.TextChanged, changed
                                                 AddHandler e.Control.PreviewKeyDown, cancelled
                                             End Sub
        AddHandler dg.CellContentClick, Sub(s, e)
                                              If e.ColumnIndex >= 0 AndAlso TypeOf dg.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then changed(Nothing, e)
                                          End Sub
        ' A started row that goes otherwise (deleted, its list reset or unbound) gives the grid
        ' its new row back.
        Dim gone As Action = Sub()
                                 If IsNothing(pending) OrElse (Not IsNothing(dg.DataSource) AndAlso manager().List.IndexOf(pending) >= 0) Then Exit Sub
                                 pending = Nothing
                                 dg.AllowUserToAddRows = True
                             End Sub
        AddHandler dg.RowsRemoved, Sub(s, e) gone()
        AddHandler dg.DataSourceChanged, Sub(s, e) gone()
        AddHandler dg.RowEnter, Sub(s, e)
                                    If busy OrElse IsNothing(dg.DataSource) Then Exit Sub
                                    ' Keeping a row moves the grid's new row down, and until the rows are shown
                                    ' again the rows below the list's stand where the new row was.
                                    Dim entersNewRow As Boolean = e.RowIndex = dg.NewRowIndex OrElse (stale AndAlso e.RowIndex >= manager().Count)
                                    If Not IsNothing(pending) AndAlso dg.Rows(e.RowIndex).DataBoundItem IsNot pending Then
                                        If typed Then
                                            keep()
                                        Else
                                            ' Left with nothing changed: dropped (its RowsRemoved gives the new row back), and the rows shown again (Mono listed it twice as the cell left it).
                                            pending.Delete()
                                            reshowLater()
                                        End If
                                    End If
                                    If Not IsNothing(pending) OrElse Not entersNewRow Then Exit Sub
                                    ' Mono's grid can enter a list's last row before its own new row is added (NewRowIndex
                                    ' then names that row): none is started there. Binding a list, it adds no row of its own
                                    ' then; otherwise it is kept from adding one (the reset of its rows that follows ends that).
                                    If dg.RowCount <= manager().Count Then
                                        If Not CBool(IsBinding.GetValue(dg)) Then NewRowEditing.SetValue(dg, True)
                                        Exit Sub
                                    End If
                                    busy = True
                                    manager().AddNew()
                                    pending = manager().Current
                                    typed = False
                                    ' The grid adds no row of its own for this one.
                                    NewRowEditing.SetValue(dg, True)
                                    dg.BeginInvoke(Sub()
                                                       Try
                                                           NewRowEditing.SetValue(dg, False)
                                                           If stale Then reshow()
                                                           busy = True
                                                           ' The started row is the grid's new row: the grid's own goes until a value
                                                           ' is changed. The defaults see the rows the grid's new row would.
                                                           dg.AllowUserToAddRows = False
                                                           GetType(DataGridView).GetMethod("OnDefaultValuesNeeded", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dg, New Object() {New DataGridViewRowEventArgs(dg.CurrentRow)})
                                                       Finally
                                                           busy = False
                                                       End Try
                                                   End Sub)
                                End Sub
        ' Mono leaves the keyboard on the button last pressed when a grid's cell is clicked.
        AddHandler dg.CellMouseDown, Sub(s, e) If Not dg.ContainsFocus Then dg.Focus()
        ' Mono's row-header click selects the row but leaves the current row where it was and the
        ' keyboard where it was (and raises no cell event): the grid takes both, as on Windows, so
        ' that F4 and Sil take the row chosen (with no current cell, on its first shown cell: Mono's
        ' GetFirstColumn finds none).
        AddHandler dg.MouseDown, Sub(s, e)
                                     Dim hit As DataGridView.HitTestInfo = dg.HitTest(e.X, e.Y)
                                     If hit.Type <> DataGridViewHitTestType.RowHeader Then Exit Sub
                                     If Not dg.ContainsFocus Then dg.Focus()
                                     If hit.RowIndex <> dg.CurrentCellAddress.Y Then dg.CurrentCell = dg.Rows(hit.RowIndex).Cells(If(dg.CurrentCellAddress.X >= 0, dg.CurrentCellAddress.X, dg.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).First(Function(c) c.Visible).Index))
                                 End Sub
        ' Mono's own Delete takes a last row off the list before its row off the grid, and enters
        ' its new row between: the chosen rows are deleted as F4 does, the current cell left first,
        ' which leaves Mono none chosen to delete.
        AddHandler dg.KeyDown, Sub(s, e)
                                   If e.KeyCode <> Keys.Delete OrElse Not dg.AllowUserToDeleteRows Then Exit Sub
                                   Dim doomed As List(Of DataRowView) = dg.SelectedRows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)).ToList
                                   If doomed.Count = 0 Then Exit Sub
                                   dg.CurrentCell = Nothing
                                   doomed.ForEach(Sub(r) r.Delete())
                               End Sub
        AddHandler dg.CellEndEdit, Sub(s, e)
                                       If Not busy AndAlso typed AndAlso Not IsNothing(pending) Then keep()
                                   End Sub
        ' Mono's combo cells neither show nor take the names of their list's items: both are looked up here.
        AddHandler dg.CellFormatting, Sub(s, e)
                                          Dim item As DataRowView = ComboItem(dg, e.ColumnIndex, e.Value, False)
                                          If IsNothing(item) Then Exit Sub
                                          e.Value = item(CType(dg.Columns(e.ColumnIndex), DataGridViewComboBoxColumn).DisplayMember)
                                          e.FormattingApplied = True
                                      End Sub
        AddHandler dg.DataError, Sub(s, e)
                                     If Not dg.IsCurrentCellInEditMode OrElse IsNothing(dg.EditingControl) OrElse e.ColumnIndex <> dg.CurrentCellAddress.X OrElse e.RowIndex <> dg.CurrentCellAddress.Y Then Exit Sub
                                     Dim item As DataRowView = ComboItem(dg, e.ColumnIndex, dg.EditingControl.Text, True)
                                     If IsNothing(item) Then Exit Sub
                                     e.ThrowException = False
                                     Dim value As Object = item(CType(dg.Columns(e.ColumnIndex), DataGridViewComboBoxColumn).ValueMember)
                                     If dg.CurrentCell.Value.ToString <> value.ToString Then
                                         dg.CurrentCell.Value = value
                                         changed(Nothing, e)
                                     End If
                                     ' A type chosen in the started row keeps it, as a typed value does when its edit ends.
                                     dg.BeginInvoke(Sub()
                                                        Dim focused As Boolean = dg.ContainsFocus
                                                        ' Mono's open list leaves the pointer grabbed for the editor that
                                                        ' CancelEdit disposes: the grab is let go first.
                                                        If Not IsNothing(dg.EditingControl) Then dg.EditingControl.Capture = True : dg.EditingControl.Capture = False
                                                        dg.CancelEdit()
                                                        If focused Then refocus()
                                                        If IsNothing(pending) Then Exit Sub
                                                        If typed Then
                                                            keep()
                                                        ElseIf Not pending.IsNew Then
                                                            ' Mono's failed EndEdit added the untouched started row to the table: it goes,
                                                            ' and the grid's new row is started again in its place.
                                                            Dim col As Integer = dg.CurrentCellAddress.X
                                                            pending.Delete()
                                                            reshow()
                                                            dg.CurrentCell = dg.Rows(dg.NewRowIndex).Cells(col)
                                                        End If
                                                    End Sub)
                                 End Sub
    End Sub

    ''' <summary>The item of a combo column's list (a DataView) whose value, or name, is key.</summary>
    Private Function ComboItem(ByVal dg As DataGridView, ByVal column As Integer, ByVal key As Object, ByVal byName As Boolean) As DataRowView
        If column < 0 OrElse IsNothing(key) OrElse Not TypeOf dg.Columns(column) Is DataGridViewComboBoxColumn Then Return Nothing
        Dim combo As DataGridViewComboBoxColumn = CType(dg.Columns(column), DataGridViewComboBoxColumn)
        If Not TypeOf combo.DataSource Is DataView Then Return Nothing
        For Each item As DataRowView In CType(combo.DataSource, DataView)
            If item(If(byName, combo.DisplayMember, combo.ValueMember)).ToString = key.ToString Then Return item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The flat's address from its block, floor and door, e.g. "A Blok Kat: 2 No: 4".
    ''' </summary>
    Public Function DaireAdresi(ByVal DaireID As Long) As String
        Dim cmd As New SqlCommand("Select b.BlokAdi, d.Kat, d.KapiNo from tblDaire d inner join tblBlok b on d.BlokID = b.BlokID Where d.DaireID=@DaireID", sConBag)
        cmd.Parameters.AddWithValue("@DaireID", DaireID)
        Using rReader As SqlDataReader = cmd.ExecuteReader()
            If Not rReader.Read() Then Return ""
            Return rReader("BlokAdi").ToString & " Kat: " & rReader("Kat").ToString & " No: " & rReader("KapiNo").ToString
        End Using
    End Function

    ''' <summary>
    ''' Writes the flat's standing from its ledger into two labels: a title that says debt or
    ''' credit, and the amount.
    ''' </summary>
    Public Sub CalculatePeriodRemainder(ByVal DaireID As Long, ByVal lblTitle As Label, ByVal lblValue As Label)
        Dim cmd As New SqlCommand("Select ISNULL(SUM(Kalan), 0) from tblUyeDefteri Where DaireID=@DaireID", sConBag)
        cmd.Parameters.AddWithValue("@DaireID", DaireID)
        Dim decKalan As Decimal = cmd.ExecuteScalar()
        If decKalan > 0 Then
            lblTitle.Text = "Borç Bakiyesi:"
            lblTitle.ForeColor = Color.Red
        ElseIf decKalan < 0 Then
            lblTitle.Text = "Alacak Bakiyesi:"
            lblTitle.ForeColor = Color.Green
        Else
            lblTitle.Text = "Bakiye:"
            lblTitle.ForeColor = Color.Black
        End If
        lblValue.Text = Format(Math.Abs(decKalan), "N2")
    End Sub

    ''' <summary>
    ''' Prints the receipt of the entries saved under PrintID with the Test form's drawing. False
    ''' when the printing was cancelled or failed.
    ''' </summary>
    Public Function PrintTahsilatTediye(ByVal PrintID As Long) As Boolean
        Dim frmMakbuz As New Test
        Try
            frmMakbuz.HareketID = PrintID
            If frmMakbuz.psSetup.ShowDialog() = DialogResult.Cancel Then Return False
            frmMakbuz.pdDocument.Print()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        Finally
            frmMakbuz.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The receipt number (PrintID) of a tblPara row, or 0.
    ''' </summary>
    Public Function FindPrintID(ByVal ParaID As Long) As Long
        Dim cmd As New SqlCommand("Select PrintID from tblPara Where ParaID=@ParaID", sConBag)
        cmd.Parameters.AddWithValue("@ParaID", ParaID)
        Dim oPrintID As Object = cmd.ExecuteScalar()
        Return IIf(IsNothing(oPrintID) OrElse IsDBNull(oPrintID), 0, oPrintID)
    End Function

    ''' <summary>
    ''' Fills the main window's tree of the site: each block of tblBlok with its flats of tblDaire.
    ''' </summary>
    Public Sub PrepareSiteTree()
        Dim dsTree As New DataSet
        Dim daTree As New SqlDataAdapter("Select BlokID, BlokAdi from tblBlok Where Silindi=0 Order by BlokAdi", sConBag)
        daTree.Fill(dsTree, "tblBlok")
        daTree.SelectCommand.CommandText = "Select DaireID, BlokID, KapiNo, DaireSahibi from tblDaire Order by DaireID"
        daTree.Fill(dsTree, "tblDaire")
        With frmMain.tvSite
            .BeginUpdate()
            .Nodes.Clear()
            For Each drBlok As DataRow In dsTree.Tables("tblBlok").Rows
                Dim nBlok As TreeNode = .Nodes.Add(drBlok("BlokAdi").ToString)
                nBlok.Tag = drBlok("BlokID")
                For Each drDaire As DataRow In dsTree.Tables("tblDaire").Select("BlokID=" & drBlok("BlokID").ToString)
                    Dim nDaire As TreeNode = nBlok.Nodes.Add("Kapı " & drDaire("KapiNo").ToString & " " & drDaire("DaireSahibi").ToString)
                    nDaire.Tag = drDaire("DaireID")
                Next
            Next
            .ExpandAll()
            .EndUpdate()
        End With
    End Sub

End Module
