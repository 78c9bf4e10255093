' Stand-in for Windows sign-in (SSPI) on the SQL Server stand-in: answers the NTLM exchange a
' client starts inside LOGIN7 and takes the user it names. There is no domain controller here to
' check the client's answer; a Windows login is accepted as the user and domain it gives.

Module Sspi
    Private ReadOnly Signature As Byte() = Encoding.ASCII.GetBytes("NTLMSSP" & ChrW(0))
    ''' <summary>The NTLM mechanism's object identifier, 1.3.6.1.4.1.311.2.2.10.</summary>
    Private ReadOnly NtlmOid As Byte() = {&H2B, &H6, &H1, &H4, &H1, &H82, &H37, &H2, &H2, &HA}

    ''' <summary>
    ''' Runs the exchange that begins with the LOGIN7 message's SSPI data: sends the challenge (in
    ''' SPNEGO when the client wrapped its negotiate so), reads the client's authenticate message
    ''' and returns its login name, DOMAIN\user; Nothing when the client sent no NTLM exchange.
    ''' </summary>
    Public Function WindowsLogin(ByVal login As Byte(), ByVal tds As TdsStream) As String
        Dim offset As Integer = BitConverter.ToUInt16(login, 78)
        Dim length As Integer = BitConverter.ToUInt16(login, 80)
        Dim negotiate As Integer = Find(login, offset, length, 1)
        If negotiate < 0 Then Return Nothing
        Dim token As Byte() = ChallengeMessage(BitConverter.ToUInt32(login, negotiate + 12))
        If negotiate > offset Then
            ' NegTokenResp: accept-incomplete, the NTLM mechanism, the challenge.
            token = Der(&HA1, Der(&H30, Der(&HA0, {&HA, 1, 1}).Concat(Der(&HA1, Der(6, NtlmOid))).Concat(Der(&HA2, Der(4, token))).ToArray()))
        End If
        Dim response As New TdsResponse
        response.B(&HED)
        response.U16(token.Length)
        response.Raw(token)
        tds.WriteMessage(4, response.ToArray())

        Dim type As Byte
        Dim msg As Byte() = tds.ReadMessage(type)
        If msg Is Nothing OrElse type <> &H11 Then Return Nothing
        Dim authenticate As Integer = Find(msg, 0, msg.Length, 3)
        If authenticate < 0 Then Return Nothing
        Dim user As String = NtlmField(msg, authenticate, 36)
        If user = "" Then Return Nothing
        Return NtlmField(msg, authenticate, 28) & "\" & user
    End Function

    ''' <summary>Where the NTLM message of the given type starts within data, or -1.</summary>
    Private Function Find(ByVal data As Byte(), ByVal start As Integer, ByVal length As Integer, ByVal type As Integer) As Integer
        For i As Integer = start To Math.Min(start + length, data.Length) - 12
            If data.Skip(i).Take(8).SequenceEqual(Signature) AndAlso BitConverter.ToInt32(data, i + 8) = type Then Return i
        Next
        Return -1
    End Function

    ''' <summary>A Unicode field of an NTLM message, given the place of its length and offset.</summary>
    Private Function NtlmField(ByVal data As Byte(), ByVal message As Integer, ByVal field As Integer) As String
        Dim length As Integer = BitConverter.ToUInt16(data, message + field)
        Dim offset As Integer = message + BitConverter.ToInt32(data, message + field + 4)
        If length = 0 OrElse offset + length > data.Length Then Return ""
        Return Encoding.Unicode.GetString(data, offset, length)
    End Function

    ''' <summary>The NTLM challenge message for the client's negotiate flags, this machine as the target.</summary>
    Private Function ChallengeMessage(ByVal clientFlags As UInteger) As Byte()
        Dim target As Byte() = Encoding.Unicode.GetBytes(Environment.MachineName.ToUpperInvariant())
        Dim info As New List(Of Byte)
        For Each id As Integer In {2, 1, 4, 3}
            info.AddRange(BitConverter.GetBytes(CUShort(id)))
            info.AddRange(BitConverter.GetBytes(CUShort(target.Length)))
            info.AddRange(target)
        Next
        info.AddRange({7, 0, 8, 0})
        info.AddRange(BitConverter.GetBytes(Date.UtcNow.ToFileTimeUtc()))
        info.AddRange({0, 0, 0, 0})
        ' Unicode rather than OEM, a domain target with its target information.
        Dim flags As UInteger = (clientFlags And Not 2UI) Or 1UI Or &H10000UI Or &H800000UI
        Dim serverChallenge(7) As Byte
        Dim random As New Random()
        random.NextBytes(serverChallenge)
        Dim m As New List(Of Byte)(Signature)
        m.AddRange(BitConverter.GetBytes(2))
        m.AddRange(BitConverter.GetBytes(CUShort(target.Length)))
        m.AddRange(BitConverter.GetBytes(CUShort(target.Length)))
        m.AddRange(BitConverter.GetBytes(56))
        m.AddRange(BitConverter.GetBytes(flags))
        m.AddRange(serverChallenge)
        m.AddRange(New Byte(7) {})
        m.AddRange(BitConverter.GetBytes(CUShort(info.Count)))
        m.AddRange(BitConverter.GetBytes(CUShort(info.Count)))
        m.AddRange(BitConverter.GetBytes(56 + target.Length))
        m.AddRange({6, 1, &HB1, &H1D, 0, 0, 0, 15})
        m.AddRange(target)
        m.AddRange(info)
        Return m.ToArray()
    End Function

    ''' <summary>A DER element: its tag, its length and its content.</summary>
    Private Function Der(ByVal tag As Integer, ByVal content As Byte()) As Byte()
        Dim b As New List(Of Byte) From {CByte(tag)}
        If content.Length < 128 Then
            b.Add(CByte(content.Length))
        Else
            b.AddRange({&H82, CByte(content.Length >> 8), CByte(content.Length And 255)})
        End If
        b.AddRange(content)
        Return b.ToArray()
    End Function
End Module
