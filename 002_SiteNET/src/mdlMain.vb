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
    ''' Runs after a successful login.
    ''' </summary>
    Public Sub StartUpProcesses()
    End Sub

End Module
