Imports System.Data.SqlClient

''' <summary>
''' The connection that every form shares and the work done once a user has logged in.
''' </summary>
Module mdlMain
    Public sConBag As New SqlConnection
    Public myConnectionString As String = ""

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
    End Sub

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
