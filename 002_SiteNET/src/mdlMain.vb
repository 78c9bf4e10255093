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
    End Sub

End Module
