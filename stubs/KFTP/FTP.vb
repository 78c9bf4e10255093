' Stand-in for the KFTP FTP client component (class KFTP.FTP): only the members the program calls.
' It does real FTP through the framework's FtpWebRequest, one request per call, and raises
' LastResponse with each reply of the server.

''' <summary>An FTP client session: a server, a user and a working folder.</summary>
Public Class FTP
    Public Enum ConnectionModes
        Active
        Passive
    End Enum

    Public Enum FileTransferType
        ASCII
        Blocks
    End Enum

    ''' <summary>Raised with the server's reply to each command.</summary>
    Public Event LastResponse(ByVal strResponse As String)

    Public Property TransferType As FileTransferType = FileTransferType.Blocks

    Private _server As String
    Private _port As Integer
    Private _passive As Boolean
    Private _credentials As NetworkCredential
    Private _folder As String = ""

    ''' <summary>Logs in to the server; False when it can't be reached or refuses the user.</summary>
    Public Function ConnectToServer(ByVal server As String, ByVal port As Integer, ByVal mode As ConnectionModes, ByVal user As String, ByVal password As String) As Boolean
        _server = server
        _port = port
        _passive = (mode = ConnectionModes.Passive)
        _credentials = New NetworkCredential(user, password)
        _folder = ""
        Return Run(WebRequestMethods.Ftp.PrintWorkingDirectory, "", Nothing) IsNot Nothing
    End Function

    ''' <summary>Moves into a folder of the server; False when there is no such folder.</summary>
    Public Function SetWorkingDir(ByVal folder As String) As Boolean
        Dim target As String = _folder & folder.Trim("/"c) & "/"
        If Run(WebRequestMethods.Ftp.ListDirectory, target, Nothing) Is Nothing Then Return False
        _folder = target
        Return True
    End Function

    ''' <summary>The names of the files in the working folder, or Nothing when it can't be listed.</summary>
    Public Function GetFileList() As String()
        Dim listing As String = Run(WebRequestMethods.Ftp.ListDirectory, _folder, Nothing)
        If listing Is Nothing Then Return Nothing
        Return listing.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(n) n.Substring(n.LastIndexOf("/"c) + 1)).ToArray()
    End Function

    ''' <summary>Downloads a file of the working folder into a local folder under the same name.</summary>
    Public Function GetFile(ByVal localFolder As String, ByVal fileName As String) As Boolean
        Return Run(WebRequestMethods.Ftp.DownloadFile, _folder & fileName, Path.Combine(localFolder, fileName)) IsNot Nothing
    End Function

    ''' <summary>Ends the session; each request has closed its own connection already.</summary>
    Public Sub CloseConnection()
        _folder = ""
    End Sub

    ''' <summary>
    ''' Sends one command. A download goes into saveAs; a listing's text is returned. Nothing when
    ''' the server could not be reached or answered with an error, which LastResponse reports.
    ''' </summary>
    Private Function Run(ByVal method As String, ByVal remotePath As String, ByVal saveAs As String) As String
        Try
            Dim request As FtpWebRequest = CType(WebRequest.Create("ftp://" & _server & ":" & _port & "/" & remotePath), FtpWebRequest)
            request.Method = method
            request.Credentials = _credentials
            request.UsePassive = _passive
            request.UseBinary = (TransferType = FileTransferType.Blocks)
            request.KeepAlive = False
            request.Timeout = 15000
            Using response As FtpWebResponse = CType(request.GetResponse(), FtpWebResponse)
                Dim text As String = ""
                Using stream As Stream = response.GetResponseStream()
                    If saveAs Is Nothing Then
                        text = New StreamReader(stream).ReadToEnd()
                    Else
                        Using file As FileStream = IO.File.Create(saveAs)
                            stream.CopyTo(file)
                        End Using
                    End If
                End Using
                RaiseEvent LastResponse(If(response.StatusDescription, ""))
                Return text
            End Using
        Catch ex As WebException
            ' With no reply (the server can't be reached), the reason; never Nothing.
            Dim reply As FtpWebResponse = TryCast(ex.Response, FtpWebResponse)
            RaiseEvent LastResponse(If(If(reply IsNot Nothing, reply.StatusDescription, Nothing), If(ex.Message, "")))
            Return Nothing
        End Try
    End Function
End Class
