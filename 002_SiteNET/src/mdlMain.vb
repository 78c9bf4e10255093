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
