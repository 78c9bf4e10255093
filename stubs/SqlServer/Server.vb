' Stand-in for Microsoft SQL Server: listens on port 1433 of the loopback addresses that
' "(local)" reaches, logs clients in and hands their requests to the engine.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Server
    Public DataFolder As String
    Public SaPassword As String = ""
    Public Catalog As MasterCatalog
    ''' <summary>SQLSERVER_TRACE=1 prints every request.</summary>
    Public ReadOnly Trace As Boolean = Environment.GetEnvironmentVariable("SQLSERVER_TRACE") = "1"

    ''' <summary>SqlServer.exe [--data folder] [--sa-password password]</summary>
    Sub Main(ByVal args As String())
        DataFolder = Path.Combine(Environment.CurrentDirectory, "sqldata")
        For i As Integer = 0 To args.Length - 2
            Select Case args(i).ToLowerInvariant()
                Case "--data" : DataFolder = Path.GetFullPath(args(i + 1))
                Case "--sa-password" : SaPassword = args(i + 1)
            End Select
        Next
        Directory.CreateDirectory(DataFolder)
        Functions.RegisterAll()
        Catalog = New MasterCatalog(DataFolder, SaPassword)
        ' What an Express install leaves behind; the program looks for it before it logs in.
        ' Flushed, so that it is on disk before the stand-in listens (Mono writes it seconds later).
        Using setup As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Microsoft\Microsoft SQL Server\MSSQL.1\Setup")
            setup.SetValue("Edition", "Express Edition")
            setup.Flush()
        End Using
        ' Mono keeps key names in lower case; the program looks for a sub-key name starting
        ' with "MSSQL.", so that spelling is listed beside it.
        For Each store As String In {If(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"), "/etc/mono/registry"), "/usr/share/.mono/registry", Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono/registry")}
            Dim keys As String = Path.Combine(store, "LocalMachine/software/microsoft/microsoft sql server")
            If Directory.Exists(Path.Combine(keys, "mssql.1")) Then Directory.CreateDirectory(Path.Combine(keys, "MSSQL.1"))
        Next

        Dim addresses As New List(Of IPAddress) From {IPAddress.Loopback}
        For Each host As String In {Dns.GetHostName(), "localhost"}
            Try
                For Each a As IPAddress In Dns.GetHostAddresses(host)
                    If IPAddress.IsLoopback(a) AndAlso Not addresses.Contains(a) Then addresses.Add(a)
                Next
            Catch ex As SocketException
            End Try
        Next
        Dim listening As Integer = 0
        For Each a As IPAddress In addresses
            Try
                Dim listener As New TcpListener(a, 1433)
                listener.Start()
                listening += 1
                Console.WriteLine("SQL Server stand-in listening on " & a.ToString() & ":1433, data in " & DataFolder)
                Dim t As New Thread(Sub() AcceptLoop(listener))
                t.Start()
            Catch ex As SocketException
                Console.WriteLine("Cannot listen on " & a.ToString() & ": " & ex.Message)
            End Try
        Next
        If listening = 0 Then Environment.Exit(1)
    End Sub

    Private Sub AcceptLoop(ByVal listener As TcpListener)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Serve(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        client.NoDelay = True
        Dim tds As New TdsStream(client.GetStream())
        Dim session As Session = Nothing
        Try
            Do
                Dim type As Byte
                Dim msg As Byte() = tds.ReadMessage(type)
                If msg Is Nothing Then Exit Do
                Select Case type
                    Case &H12
                        tds.WriteMessage(4, PreloginReply())
                    Case &H10
                        session = Login(msg, tds)
                        If session Is Nothing Then Exit Do
                    Case &H1, &H3
                        If session Is Nothing Then Exit Do
                        If (tds.LastStatus And 8) <> 0 Then session.Reset()
                        Dim response As New TdsResponse
                        If type = 1 Then
                            Dim r As New TdsReader(msg)
                            r.SkipAllHeaders()
                            Dim sql As String = r.Unicode((msg.Length - r.Pos) \ 2)
                            If Trace Then Console.WriteLine("batch: " & sql)
                            session.RunBatch(sql, response)
                        Else
                            If Trace Then Console.WriteLine("rpc: " & msg.Length & " bytes")
                            session.RunRpc(msg, response)
                        End If
                        If Trace Then Console.WriteLine("response: " & BitConverter.ToString(response.ToArray()))
                        tds.WriteMessage(4, response.ToArray())
                    Case &H6
                        Dim response As New TdsResponse
                        ' An attention gets a DONE that acknowledges it, but nothing is cancelled,
                        ' because this loop reads the next message only after the previous request
                        ' has run to completion.
                        response.Done(TdsResponse.DoneToken, &H20, 0, 0)
                        tds.WriteMessage(4, response.ToArray())
                    Case &HE
                        ' Transaction manager requests: answered as done; work is not rolled back.
                        Dim response As New TdsResponse
                        response.Done(TdsResponse.DoneToken, 0, 0, 0)
                        tds.WriteMessage(4, response.ToArray())
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.WriteLine("Session ended: " & ex.ToString())
        Finally
            If session IsNot Nothing Then session.Close()
            client.Close()
        End Try
    End Sub

    Private Function PreloginReply() As Byte()
        Dim r As New TdsResponse
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS, terminator.
        Dim options As Integer()() = {New Integer() {0, 6}, New Integer() {1, 1}, New Integer() {2, 1}, New Integer() {3, 4}, New Integer() {4, 1}}
        Dim offset As Integer = options.Length * 5 + 1
        For Each o As Integer() In options
            r.B(o(0))
            r.B(offset >> 8) : r.B(offset And 255)
            r.B(o(1) >> 8) : r.B(o(1) And 255)
            offset += o(1)
        Next
        r.B(&HFF)
        r.Raw({9, 0, 0, 0, 0, 0})
        r.B(2)
        r.B(0)
        r.I32(0)
        r.B(0)
        Return r.ToArray()
    End Function

    Private Function Field(ByVal msg As Byte(), ByVal at As Integer) As String
        Dim offset As Integer = BitConverter.ToUInt16(msg, at)
        Dim length As Integer = BitConverter.ToUInt16(msg, at + 2)
        If length = 0 OrElse offset + length * 2 > msg.Length Then Return ""
        Return Encoding.Unicode.GetString(msg, offset, length * 2)
    End Function

    Private Function Login(ByVal msg As Byte(), ByVal tds As TdsStream) As Session
        Dim packetSize As Integer = BitConverter.ToInt32(msg, 8)
        Dim integrated As Boolean = (msg(25) And &H80) <> 0
        Dim user As String = Field(msg, 40)
        Dim passwordBytes As Byte() = New Byte(BitConverter.ToUInt16(msg, 46) * 2 - 1) {}
        Array.Copy(msg, BitConverter.ToUInt16(msg, 44), passwordBytes, 0, passwordBytes.Length)
        For i As Integer = 0 To passwordBytes.Length - 1
            Dim b As Integer = passwordBytes(i) Xor &HA5
            passwordBytes(i) = CByte(((b And &HF) << 4) Or (b >> 4))
        Next
        Dim password As String = Encoding.Unicode.GetString(passwordBytes)
        Dim database As String = Field(msg, 68)
        Dim response As New TdsResponse
        Try
            If integrated Then
                user = Sspi.WindowsLogin(msg, tds)
                If user Is Nothing Then Throw New SqlError(18452, "Login failed. The login is from an untrusted domain and cannot be used with Windows authentication.", 14)
            ElseIf Not Catalog.CheckLogin(user, password) Then
                Throw New SqlError(18456, "Login failed for user '" & user & "'.", 14)
            End If
            If database = "" Then database = Catalog.DefaultDatabase(user)
            Dim s As New Session(user, database)
            If packetSize >= 512 AndAlso packetSize <= 32767 Then tds.PacketSize = packetSize
            response.EnvChange(1, s.Database, "master")
            response.EnvCollation()
            response.EnvChange(2, "us_english", "")
            response.LoginAck()
            response.EnvChange(4, tds.PacketSize.ToString(), "4096")
            response.Done(TdsResponse.DoneToken, 0, 0, 0)
            tds.WriteMessage(4, response.ToArray())
            Return s
        Catch ex As SqlError
            response = New TdsResponse
            response.Message(True, ex.Number, ex.Severity, ex.Message)
            response.Done(TdsResponse.DoneToken, 2, 0, 0)
            tds.WriteMessage(4, response.ToArray())
            Return Nothing
        End Try
    End Function
End Module
