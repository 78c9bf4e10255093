' Runs a step-by-step setup wizard that collects site, block, dues, electricity accrual and option
' data in hosted user controls, then writes all of it to the database at the end. One current-step
' field drives navigation. The Next and Back handlers move it between the step controls and then
' call UpdateWizard, which sets the buttons, highlights the matching side label and brings the
' step to the front. Next validates each step before leaving it and builds a text summary when
' entering the summary step. Reaching the last step runs DoProcs, which clears tables, saves each
' step's data, generates apartment rows per block and reports progress on the final page.
Option Explicit On
Imports System.Text
Imports System.Data.SqlClient
Imports Site.NET.mdlMain
Public Class frmStartupWizard
    ''' <summary>
    ''' Both fonts are created once and shared by every step label, so SetStepLabel only swaps
    ''' references instead of building fonts on each call.
    ''' </summary>
    Private _NotSelectedStepFont As New Font("Arial", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Private _SelectStepFont As New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    ''' <summary>
    ''' Every navigation decision compares this control's Name with the step controls' names, so
    ''' each step control needs a distinct Name for the branches to tell them apart.
    ''' </summary>
    Private _currentStep As UserControl

    ''' <summary>
    ''' Resets every control in the label panel to the unselected look, then restyles only the given
    ''' label, so exactly the passed label appears selected.
    ''' </summary>
    Private Sub SetStepLabel(ByVal lbl As Label)
        pnlLabels.SuspendLayout()
        Dim currentControl As Control
        For Each currentControl In pnlLabels.Controls
            currentControl.BackColor = Color.Transparent
            currentControl.Font = _NotSelectedStepFont
            currentControl.ForeColor = Color.White
        Next

        ' The selected label takes the form's own back colour, so it visually joins the content
        ' area while the others stay transparent with white text.
        lbl.BackColor = Me.BackColor
        lbl.Font = _SelectStepFont
        lbl.ForeColor = Color.Black
        pnlLabels.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Each If is independent rather than chained, so when step names are distinct only the
    ''' matching branch sets the buttons and label for the current step.
    ''' </summary>
    Private Sub UpdateWizard()
        pnlContent.SuspendLayout()
        If _currentStep.Name = UcGenelBakis.Name Then
            btnBack.Enabled = False
            btnNext.Enabled = True
            btnNext.Text = "İleri >"
            btnCancel.Enabled = True

            SetStepLabel(lblGenel)
        End If
        If _currentStep.Name = UcSiteBilgileri.Name Then
            btnBack.Enabled = True
            btnNext.Enabled = True
            btnNext.Text = "İleri >"
            btnCancel.Enabled = True
            SetStepLabel(lblSite)
        End If

        If _currentStep.Name = UcBlok.Name Then
            btnBack.Enabled = True
            btnNext.Enabled = True
            btnNext.Text = "İleri >"
            btnCancel.Enabled = True

            SetStepLabel(lblBlok)
        End If

        If _currentStep.Name = UcAidat.Name Then
            btnBack.Enabled = True
            btnNext.Enabled = True
            btnNext.Text = "İleri >"
            btnCancel.Enabled = True
            SetStepLabel(lblAidat)
        End If

        If _currentStep.Name = UcElektrik.Name Then
            btnBack.Enabled = True
            btnNext.Enabled = True
            btnNext.Text = "İleri >"
            btnCancel.Enabled = True
            SetStepLabel(lblElektrik)
        End If

        If _currentStep.Name = UcSecenekler.Name Then
            btnBack.Enabled = True
            btnNext.Enabled = True
            btnNext.Text = "İleri >"
            btnCancel.Enabled = True
            SetStepLabel(lblSecenekler)
        End If

        If _currentStep.Name = UcOzet.Name Then
            btnBack.Enabled = True
            btnNext.Enabled = True
            ' On the summary step Next reads "Bitir"; clicking it moves to the last step, and that
            ' move is what starts the save.
            btnNext.Text = "Bitir"
            btnCancel.Enabled = True
            SetStepLabel(lblOzet)
        End If

        If _currentStep.Name = UcSon.Name Then
            ' All buttons are disabled while saving runs; DoProcs re-enables Next at the end, and
            ' on this step Next ("Kapat") closes the form.
            btnBack.Enabled = False
            btnNext.Enabled = False
            btnNext.Text = "Kapat"
            btnCancel.Enabled = False
            btnHelp.Enabled = False
            SetStepLabel(lblSon)
        End If
        ' The step controls share pnlContent, so bringing the current one to the front and filling
        ' the panel hides the others behind it.
        _currentStep.BringToFront()
        _currentStep.Dock = DockStyle.Fill
        pnlContent.ResumeLayout()
        ' The save starts only after layout resumes, so the final page is already shown before the
        ' long, UI-thread-blocking work begins.
        If _currentStep.Name = UcSon.Name Then
            DoProcs()

        End If

    End Sub
    ''' <summary>
    ''' Saves in a fixed order: site, then blocks and apartments, then dues, then accruals and
    ''' system settings, then options. After each stage it advances the progress bar on the final
    ''' page (20, 40, 60, 80, 90, 100).
    ''' </summary>
    Private Sub DoProcs()
        Cursor.Current = Cursors.WaitCursor
        ' A single command object is reused for every table clear; only its CommandText changes
        ' before each ExecuteNonQuery.
        Dim cmdDelete As New SqlCommand("Delete from tblBlok", sConBag)
        UcSon.lblStage.Text = "Site Bilgileri"
        UcSon.lblProgress.Text = "Site Bilgileri oluşturuluyor..."
        UcSiteBilgileri.bsSite.EndEdit()
        UcSiteBilgileri.taSite.Update(UcSiteBilgileri.tblSite)
        ' The work runs on the UI thread, so DoEvents lets the stage label, message and bar
        ' repaint between stages.
        My.Application.DoEvents()
        UcSon.pbBar.Value = 20
        UcSon.lblStage.Text = "Bloklar ve Daireler"
        UcSon.lblProgress.Text = "Bloklar ve Daireler Oluşturuluyor..."
        ' Blocks and apartments are cleared before the block rows are written back. As a result,
        ' InsertHomes' query afterwards finds every saved block without apartments and generates
        ' apartments for all of them.
        cmdDelete.ExecuteNonQuery()
        cmdDelete.CommandText = "Delete from tblDaire"
        cmdDelete.ExecuteNonQuery()
        UcBlok.taBlok.Update(UcBlok.tblBlok)
        My.Application.DoEvents()
        InsertHomes()
        ' Inserts the apartment rows InsertHomes just added to tblDaire, using the commands built
        ' from the command builder in the constructor.
        taDaire.Update(tblDaire)
        My.Application.DoEvents()
        UcSon.pbBar.Value = 40
        UcSon.lblStage.Text = "Aidat ve Borçlar Bilgileri"
        UcSon.lblProgress.Text = "Üyelere ait aidat ve borçlar kaydediliyor..."
        cmdDelete.CommandText = "Delete from tblUyeBorc"
        cmdDelete.ExecuteNonQuery()
        InsertDebts()
        My.Application.DoEvents()
        UcSon.pbBar.Value = 60
        UcSon.lblStage.Text = "Tahakkuk Bilgileri"
        UcSon.lblProgress.Text = "Tahakkuk bilgileri ve parametreler kaydediliyor..."
        cmdDelete.CommandText = "Delete from tblTahakkuk"
        cmdDelete.ExecuteNonQuery()
        UcElektrik.taTahakkuk.Update(UcElektrik.tblTahakkuk)
        UcElektrik.bsSystem.EndEdit()
        UcElektrik.taSystem.Update(UcElektrik.tblSystem)
        My.Application.DoEvents()
        UcSon.pbBar.Value = 80
        UcSon.lblStage.Text = "Program Parametreleri"
        UcSon.lblProgress.Text = "Program parametreler kaydediliyor..."
        UcSecenekler.bsSystem.EndEdit()
        UcSecenekler.taSystem.Update(UcSecenekler.tblSystem)
        My.Application.DoEvents()
        UcSon.pbBar.Value = 90
        UcSon.lblStage.Text = "Program Bilgileri"
        UcSon.lblProgress.Text = "Bilgiler ve ayarlar uygulanıyor..."
        PrepareSiteTree()
        ' Copies the rounding checkbox into the shared program parameters so the choice applies in
        ' the running program, not only in the saved settings.
        ProgramParametreleri.TahakkukYuvarla = UcElektrik.chkYuvarla.Checked
        frmMain.PrepareBackGround()
        UcSon.pbBar.Value = 100
        UcSon.lblStage.Text = ""
        UcSon.lblProgress.Text = "Kayıtlar başarıyla uygulandı!"
        btnNext.Enabled = True
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Maps each step to its predecessor. On the first step no branch matches and the step is
    ''' unchanged, though Back is disabled there anyway.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If _currentStep.Name = UcSiteBilgileri.Name Then
            _currentStep = UcGenelBakis
        ElseIf _currentStep.Name = UcBlok.Name Then
            _currentStep = UcSiteBilgileri
        ElseIf _currentStep.Name = UcAidat.Name Then
            _currentStep = UcBlok
        ElseIf _currentStep.Name = UcElektrik.Name Then
            _currentStep = UcAidat
        ElseIf _currentStep.Name = UcSecenekler.Name Then
            _currentStep = UcElektrik
        ElseIf _currentStep.Name = UcOzet.Name Then
            _currentStep = UcSecenekler
        ElseIf _currentStep.Name = UcSon.Name Then
            _currentStep = UcOzet
        End If
        UpdateWizard()
    End Sub
    ''' <summary>
    ''' Moves forward one step after validating the current one. Any validation failure leaves
    ''' through Exit Sub before UpdateWizard, so the wizard stays on the same step.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If _currentStep.Name = UcGenelBakis.Name Then
            _currentStep = UcSiteBilgileri
            UcSiteBilgileri.txtSiteAdi.Focus()
        ElseIf _currentStep.Name = UcSiteBilgileri.Name Then
            If UcSiteBilgileri.txtSiteAdi.Text = "" Then
                MessageBox.Show(Me, "Lütfen devam etmeden önce Site Adını giriniz", "Site Genel Bilgileri.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                UcSiteBilgileri.txtSiteAdi.Focus()
                Exit Sub
            End If
            If UcSiteBilgileri.txtTelefon.Text = "" Then
                MessageBox.Show(Me, "Lütfen devam etmeden önce Sitenin Telefonunu giriniz", "Site Genel Bilgileri.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                UcSiteBilgileri.txtTelefon.Focus()
                Exit Sub
            End If
            If UcSiteBilgileri.txtAdres.Text = "" Then
                MessageBox.Show(Me, "Lütfen devam etmeden önce Sitenin Adresini giriniz", "Site Genel Bilgileri.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                UcSiteBilgileri.txtAdres.Focus()
                Exit Sub
            End If
            _currentStep = UcBlok
        ElseIf _currentStep.Name = UcBlok.Name Then
            ' Validate and the grid's EndEdit commit any cell still being edited, so the row count
            ' below and the bound table include what the user just typed.
            UcBlok.Validate()
            EndGridEdits(UcBlok)
            UcBlok.dgBlok.EndEdit()
            If UcBlok.dgBlok.Rows.Count < 2 Then
                MessageBox.Show(Me, "Lütfen devam etmeden önce en az 1 Blok tanımlayınız.", "Site Blok Tanımlama.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            _currentStep = UcAidat
        ElseIf _currentStep.Name = UcAidat.Name Then
            UcAidat.Validate()
            EndGridEdits(UcAidat)
            UcAidat.dgUyeBorc.EndEdit()
            If UcAidat.dgUyeBorc.Rows.Count < 2 Then
                MessageBox.Show(Me, "Lütfen devam etmeden önce en az 1 Aidat veya Üye Borcu tanımlayınız.", "Aidat Tanımlama.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            _currentStep = UcElektrik
        ElseIf _currentStep.Name = UcElektrik.Name Then
            UcElektrik.Validate()
            EndGridEdits(UcElektrik)
            UcElektrik.dgTahakkuk.EndEdit()
            If UcElektrik.dgTahakkuk.Rows.Count < 2 Then
                MessageBox.Show(Me, "Lütfen devam etmeden önce Elektrik Tahakkuk bilgilerini tanımlayınız.", "Elektrik Tahakkuk Tanımlama.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            _currentStep = UcSecenekler
        ElseIf _currentStep.Name = UcSecenekler.Name Then
            If Not UcSecenekler.chkOnay.Checked Then
                MessageBox.Show(Me, "Lütfen devam edebilmeniz için onay kutucuğunu işaretleyiniz.", "Sihirbaz onay.", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Exit Sub
            End If
            _currentStep = UcOzet

            ' The summary is built here, on entering the summary step. Edits made after going Back
            ' are reflected only when Next passes through the options step again.
            Dim summAppend As New StringBuilder

            summAppend.AppendLine("Site Bilgileri;").AppendLine(" ")
            Dim myTempControl2 As Control
            For Each myTempControl2 In UcSiteBilgileri.gbSiteBilgileri.Controls
                ' Labels are appended without a trailing space and other controls with one, so a
                ' caption and its value run together as "caption value ".
                If TypeOf (myTempControl2) Is Label Then
                    summAppend.Append(myTempControl2.Text)
                Else
                    summAppend.Append(myTempControl2.Text).Append(" ")
                End If

            Next

            summAppend.AppendLine(" ").AppendLine("Blok Bilgileri;")
            Dim iRow As Integer
            With UcBlok.dgBlok
                ' The grid's last row is the empty new-row placeholder, so it is skipped. The
                ' Rows.Count < 2 check before this step keeps Count - 2 from going negative.
                For iRow = 0 To .Rows.Count - 2
                    ' Columns are read by position 0 to 4. For example, a row A, 5, 1, 2, 1 yields
                    ' "A 5 katlı. İlk Katı: 1. Her katta 2 daire var. İlk kapı no :1". Reordering
                    ' the grid's columns changes this text.
                    summAppend.Append(.Item(0, iRow).Value & " ").Append(.Item(1, iRow).Value & " katlı. İlk Katı: ").Append(.Item(2, iRow).Value & _
                    ". Her katta ").Append(.Item(3, iRow).Value & " daire var. İlk kapı no :").Append(.Item(4, iRow).Value).AppendLine(" ")
                Next
            End With
            summAppend.AppendLine(" ").AppendLine("Üye Aidat ve Borç Bilgileri;")
            Dim iRow2 As Integer
            With UcAidat.dgUyeBorc
                For iRow2 = 0 To .Rows.Count - 2
                    ' Uses columns 1, 5 and 3 of the dues grid by position, skipping the new-row
                    ' placeholder the same way as the block loop.
                    summAppend.Append(.Item(1, iRow2).Value & " Tarihli ").Append(.Item(5, iRow2).Value & " TL'lik aidat. ").Append(.Item(3, iRow2).Value).AppendLine(" ")
                Next
            End With
            summAppend.AppendLine(" ").AppendLine(IIf(UcSecenekler.chkFaiz.Checked, "Bileşik faiz kullan", "Bileşik Faiz Kullanma"))
            summAppend.AppendLine("Zemin Teması;").AppendLine(UcSecenekler.llZemin.Text)
            UcOzet.txtOzet.Text = summAppend.ToString
        ElseIf _currentStep.Name = UcOzet.Name Then
            ' Switching to the last step makes the following UpdateWizard call run DoProcs.
            _currentStep = UcSon
        ElseIf _currentStep.Name = UcSon.Name Then
            Me.Close()
            Exit Sub
        End If
        UpdateWizard()
    End Sub
    ''' <summary>
    ''' Saves the dues table and then passes the IDs of the rows that were edited (not added) to the
    ''' spUpdateDepts stored procedure as one comma-separated string.
    ''' </summary>
    Private Sub InsertDebts()
        ' Modified rows must be captured before Update, because the adapter accepts the changes
        ' while saving and GetChanges would then return Nothing.
        Dim chgRecords As DataTable = UcAidat.tblUyeBorc.GetChanges(DataRowState.Modified)
        Dim cmdSp As New SqlCommand("spUpdateDepts", sConBag)
        cmdSp.CommandType = CommandType.StoredProcedure
        UcAidat.taUyeBorc.Update(UcAidat.tblUyeBorc)
        Dim chgDepts As String = ""
        If Not IsNothing(chgRecords) Then
            Dim iCount As Integer
            ' chgRecords is non-Nothing only with at least one row, so Count - 1 is at least 0.
            For iCount = 0 To chgRecords.Rows.Count - 1
                chgDepts &= chgRecords.Rows(iCount).Item("BorcID").ToString & ", "
            Next
            ' Drops the trailing separator. For example, IDs 4 and 7 build "4, 7, ", which becomes
            ' "4, 7".
            chgDepts = chgDepts.Substring(0, chgDepts.Length - 2)
            UcAidat.taUyeBorc.Update(UcAidat.tblUyeBorc)
            cmdSp.Parameters.AddWithValue("@Depts", chgDepts)
            cmdSp.ExecuteNonQuery()
        End If
        ' Clears the parameter collection so the command holds no leftover @Depts value.
        cmdSp.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Generates apartment rows in tblDaire for each block that has none in the database; DoProcs
    ''' writes them out afterwards.
    ''' </summary>
    Private Sub InsertHomes()
        ' The subquery lists blocks that already have apartments, so only blocks without any are
        ' returned; with none, the method returns early.
        Dim daInsertHome As New SqlDataAdapter("Select  * from tblBlok Where BlokID not in ( " _
            & "Select BlokID from tblDaire Group by BlokID)", sConBag)
        Dim bTemp As New DataSet
        daInsertHome.Fill(bTemp, "myBloks")
        Dim drNew As DataRow
        Dim myBloks As DataTable = bTemp.Tables("myBloks")
        If myBloks.Rows.Count = 0 Then Exit Sub
        Dim iBlok As Integer
        Dim kapiNo As Integer
        Dim iKat As Integer
        Dim ilkKat As Integer
        Dim iHome As Byte
        With myBloks
            For iBlok = 0 To .Rows.Count - 1
                ' Door numbers restart from each block's starting number (1 when null) and keep
                ' counting across that block's floors.
                kapiNo = IIf(IsDBNull(.Rows(iBlok).Item("BaslangicKapiNo")), 1, .Rows(iBlok).Item("BaslangicKapiNo"))
                ' katSayisi floors run from IlkKat up. IlkKat 1, katSayisi 3, KatBasiDaire 2,
                ' BaslangicKapiNo 1 gives floors 1 to 3 and doors 1 to 6; IlkKat 0 gives floors 0
                ' to 2, and no floors makes no apartments. A negative first floor, or one over 255,
                ' throws in CByte.
                ilkKat = IIf(IsDBNull(.Rows(iBlok).Item("IlkKat")), 1, .Rows(iBlok).Item("IlkKat"))
                For iKat = CByte(ilkKat) To ilkKat + IIf(IsDBNull(.Rows(iBlok).Item("katSayisi")), 1, .Rows(iBlok).Item("katSayisi")) - 1
                    ' With KatBasiDaire null, one apartment per floor is made. For example,
                    ' katSayisi 2 with starting door 10 gives door 10 on the first floor and door
                    ' 11 on the second. Because iHome is a Byte, the per-floor count must fit 0 to
                    ' 255, and 0 makes none.
                    For iHome = 1 To CByte(IIf(IsDBNull(.Rows(iBlok).Item("KatBasiDaire")), 1, .Rows(iBlok).Item("KatBasiDaire")))
                        ' New rows take tblDaire's schema, which exists only after the
                        ' constructor's Fill; each is added in the Added state for the later
                        ' insert.
                        drNew = tblDaire.NewRow
                        drNew.Item("BlokID") = .Rows(iBlok).Item("BlokID")
                        drNew.Item("KapiNo") = kapiNo
                        drNew.Item("Kat") = iKat
                        drNew.Item("IlkBakiye") = 0
                        drNew.Item("Dukkan") = IIf(IsDBNull(.Rows(iBlok).Item("Dukkan")), False, .Rows(iBlok).Item("Dukkan"))
                        drNew.Item("Avukatta") = 0
                        drNew.Item("IslemMiktari") = 0
                        tblDaire.Rows.Add(drNew)
                        kapiNo += 1
                    Next
                Next
            Next
        End With
    End Sub
    ''' <summary>
    ''' Apartment adapter and table shared by the constructor, InsertHomes and DoProcs. Field
    ''' initializers run before the constructor body, so they exist by the time it uses them.
    ''' </summary>
    Private taDaire As New SqlDataAdapter("SELECT DaireID, BlokID, Kat, KapiNo, DaireSahibi, KimlikNo,IsTel,CepTel,EvTel, IlkBakiye, Dukkan, Avukatta, IslemTarihi, IslemMiktari, Aciklama from tblDaire ", sConBag)
    ''' <summary>
    ''' The builder derives insert, update and delete commands from the adapter's SELECT, which it
    ''' can do only if that query returns a key column.
    ''' </summary>
    Private cbDaire As New SqlCommandBuilder(taDaire)
    Private tblDaire As New DataTable
    ''' <summary>
    ''' Starts on the first step and sets up the buttons, then loads the apartment table and
    ''' attaches the generated commands that DoProcs relies on.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _currentStep = UcGenelBakis
        UpdateWizard()
        taDaire.Fill(tblDaire)
        taDaire.DeleteCommand = cbDaire.GetDeleteCommand
        taDaire.InsertCommand = cbDaire.GetInsertCommand
        taDaire.UpdateCommand = cbDaire.GetUpdateCommand

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub llNorvidex_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llNorvidex.LinkClicked
        ' Passes the address to the shell, which opens it with the system's default handler.
        Process.Start("http://www.norvidex.example")
    End Sub

    ''' <summary>
    ''' Closes without saving; in this form, database writes happen only in DoProcs on the last
    ''' step.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


End Class
