' Stand-in for Microsoft SQL Server: the TDS wire format (packets and tokens) that the
' program's SqlClient speaks, written from what the client sends and reads.
Imports System.Net.Sockets

''' <summary>One column of a result set as it goes on the wire.</summary>
Public Class TdsColumn
    Public Name As String
    ''' <summary>SQL Server type name: int, bigint, smallint, tinyint, bit, float, real,
    ''' decimal, money, smallmoney, datetime, nvarchar, varbinary, uniqueidentifier.</summary>
    Public SqlType As String = "nvarchar"
    Public Length As Integer = 4000
    Public Precision As Integer = 18
    Public Scale As Integer = 0
    Public Nullable As Boolean = True
    Public Identity As Boolean
    Public Key As Boolean
    Public BaseTable As String = ""
    Public BaseColumn As String = ""
End Class

''' <summary>Reads whole TDS messages from a socket and writes responses in packets.</summary>
Public Class TdsStream
    Private ReadOnly _net As NetworkStream
    Public PacketSize As Integer = 4096
    Public LastStatus As Byte

    Public Sub New(ByVal net As NetworkStream)
        _net = net
    End Sub

    Private Function ReadFully(ByVal count As Integer) As Byte()
        Dim buf(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = _net.Read(buf, got, count - got)
            If n <= 0 Then Return Nothing
            got += n
        End While
        Return buf
    End Function

    ''' <summary>Reads one message (all its packets); Nothing when the client has gone.</summary>
    Public Function ReadMessage(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream
        Dim first As Boolean = True
        Do
            Dim head As Byte() = ReadFully(8)
            If head Is Nothing Then Return Nothing
            If first Then
                type = head(0)
                LastStatus = head(1)
                first = False
            End If
            Dim length As Integer = head(2) * 256 + head(3)
            If length > 8 Then
                Dim data As Byte() = ReadFully(length - 8)
                If data Is Nothing Then Return Nothing
                body.Write(data, 0, data.Length)
            End If
            If (head(1) And 1) = 1 Then Exit Do
        Loop
        Return body.ToArray()
    End Function

    Public Sub WriteMessage(ByVal type As Byte, ByVal data As Byte())
        Dim size As Integer = PacketSize - 8
        Dim offset As Integer = 0
        Dim packetId As Integer = 1
        Do
            Dim n As Integer = Math.Min(size, data.Length - offset)
            Dim last As Boolean = offset + n >= data.Length
            ' Header bytes 4 and 5 always carry 0 here, where SQL Server puts the connection's
            ' SPID in every packet it sends.
            Dim head As Byte() = {type, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(packetId And 255), 0}
            _net.Write(head, 0, 8)
            If n > 0 Then _net.Write(data, offset, n)
            offset += n
            packetId += 1
        Loop While offset < data.Length
        _net.Flush()
    End Sub
End Class

''' <summary>Reads the values of a request: LOGIN7, SQL batch and RPC parameters.</summary>
Public Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Public Sub New(ByVal data As Byte(), Optional ByVal start As Integer = 0)
        Me.Data = data
        Pos = start
    End Sub

    Public ReadOnly Property AtEnd() As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function U8() As Integer
        Pos += 1
        Return Data(Pos - 1)
    End Function

    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function

    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(Data, Pos - 4)
    End Function

    Public Function U32() As UInteger
        Pos += 4
        Return BitConverter.ToUInt32(Data, Pos - 4)
    End Function

    Public Function I64() As Long
        Pos += 8
        Return BitConverter.ToInt64(Data, Pos - 8)
    End Function

    Public Function Bytes(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Public Function Unicode(ByVal chars As Integer) As String
        Dim s As String = Encoding.Unicode.GetString(Data, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function

    ''' <summary>Skips the ALL_HEADERS block that starts batches and RPCs.</summary>
    Public Sub SkipAllHeaders()
        If Data.Length >= 4 Then
            Dim total As Integer = BitConverter.ToInt32(Data, 0)
            If total >= 4 AndAlso total <= Data.Length AndAlso total < 1000 Then Pos = total
        End If
    End Sub

    Private Function Plp() As Byte()
        Dim total As Long = I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim chunk As Integer = I32()
            If chunk = 0 Then Exit Do
            ms.Write(Data, Pos, chunk)
            Pos += chunk
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Reads one RPC parameter's TYPE_INFO and value as a .NET value (DBNull for
    ''' NULL); sqlType receives the parameter's type name.</summary>
    Public Function TypedValue(ByRef sqlType As String) As Object
        Dim t As Integer = U8()
        Select Case t
            Case &H30 : sqlType = "tinyint" : Return CLng(U8())
            Case &H32 : sqlType = "bit" : Return CLng(U8())
            Case &H34 : sqlType = "smallint" : Pos += 2 : Return CLng(BitConverter.ToInt16(Data, Pos - 2))
            Case &H38 : sqlType = "int" : Return CLng(I32())
            Case &H7F : sqlType = "bigint" : Return I64()
            Case &H3B : sqlType = "real" : Pos += 4 : Return CDbl(BitConverter.ToSingle(Data, Pos - 4))
            Case &H3E : sqlType = "float" : Pos += 8 : Return BitConverter.ToDouble(Data, Pos - 8)
            Case &H3D : sqlType = "datetime" : Return Wire.DateFromTds(Bytes(8))
            Case &H3A : sqlType = "datetime" : Return Wire.DateFromTds(Bytes(4))
            Case &H3C : sqlType = "money" : Return Wire.MoneyFromTds(Bytes(8))
            Case &H7A : sqlType = "money" : Return Wire.MoneyFromTds(Bytes(4))
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                U8()
                Dim n As Integer = U8()
                sqlType = Select_(t, n)
                If n = 0 Then Return DBNull.Value
                Dim b As Byte() = Bytes(n)
                Select Case t
                    Case &H26
                        Select Case n
                            Case 1 : Return CLng(b(0))
                            Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                            Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return CLng(b(0))
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E : Return Wire.MoneyFromTds(b)
                    Case &H6F : Return Wire.DateFromTds(b)
                    Case Else : Return New Guid(b).ToString()
                End Select
            Case &H6A, &H6C, &H37, &H3F
                U8()
                U8()
                Dim scale As Integer = U8()
                sqlType = "decimal"
                Dim n As Integer = U8()
                If n = 0 Then Return DBNull.Value
                Dim sign As Integer = U8()
                Dim b As Byte() = Bytes(n - 1)
                Dim mag(15) As Byte
                Array.Copy(b, mag, Math.Min(16, b.Length))
                Dim d As New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), sign = 0, CByte(scale))
                ' The magnitude is cut to 12 bytes and the result returned as a Double, so digits
                ' beyond a Double's precision are lost. SQL Server keeps decimals exact up to 38
                ' digits.
                Return CDbl(d)
            Case &H28
                sqlType = "datetime"
                Dim n As Integer = U8()
                If n = 0 Then Return DBNull.Value
                Dim b As Byte() = Bytes(3)
                Return Wire.FormatDate(New Date(1, 1, 1).AddDays(b(0) + b(1) * 256 + b(2) * 65536))
            Case &H29, &H2A, &H2B
                Dim scale As Integer = U8()
                sqlType = "datetime"
                Dim n As Integer = U8()
                If n = 0 Then Return DBNull.Value
                Dim b As Byte() = Bytes(n)
                Dim timeLen As Integer = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim ticks As Long = 0
                For i As Integer = timeLen - 1 To 0 Step -1
                    ticks = ticks * 256 + b(i)
                Next
                ticks = CLng(ticks * Math.Pow(10, 7 - scale))
                If t = &H29 Then Return Wire.FormatDate(New Date(1900, 1, 1).AddTicks(ticks))
                ' For datetimeoffset the two offset bytes after the date are not read, so the
                ' offset is lost, unlike in SQL Server.
                Dim days As Integer = b(timeLen) + b(timeLen + 1) * 256 + b(timeLen + 2) * 65536
                Return Wire.FormatDate(New Date(1, 1, 1).AddDays(days).AddTicks(ticks))
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD
                Dim maxLen As Integer = U16()
                Dim chars As Boolean = t <> &HA5 AndAlso t <> &HAD
                If chars Then Pos += 5
                Dim unicodeText As Boolean = t = &HE7 OrElse t = &HEF
                sqlType = If(chars, "nvarchar", "varbinary")
                Dim b As Byte()
                If maxLen = &HFFFF Then
                    b = Plp()
                    If b Is Nothing Then Return DBNull.Value
                Else
                    Dim n As Integer = U16()
                    If n = &HFFFF Then Return DBNull.Value
                    b = Bytes(n)
                End If
                If Not chars Then Return b
                ' Non-Unicode text is decoded with code page 1254 whatever collation the parameter
                ' carried, whereas SQL Server uses that collation's code page.
                Return If(unicodeText, Encoding.Unicode.GetString(b), Wire.Ansi.GetString(b))
            Case &H23, &H63, &H22
                I32()
                If t <> &H22 Then Pos += 5
                sqlType = If(t = &H22, "varbinary", "nvarchar")
                Dim n As Integer = I32()
                If n = -1 Then Return DBNull.Value
                Dim b As Byte() = Bytes(n)
                If t = &H22 Then Return b
                Return If(t = &H63, Encoding.Unicode.GetString(b), Wire.Ansi.GetString(b))
            Case Else
                ' Types such as xml, sql_variant, table-valued and CLR types end here and are
                ' refused, though SQL Server accepts them as RPC parameters.
                Throw New SqlError(8009, "The parameter type " & t & " is not supported.")
        End Select
    End Function

    Private Shared Function Select_(ByVal t As Integer, ByVal n As Integer) As String
        Select Case t
            Case &H26 : Return If(n = 8, "bigint", "int")
            Case &H68 : Return "bit"
            Case &H6D : Return "float"
            Case &H6E : Return "money"
            Case &H6F : Return "datetime"
            Case Else : Return "uniqueidentifier"
        End Select
    End Function
End Class

''' <summary>An error that goes back to the client as an ERROR token.</summary>
Public Class SqlError
    Inherits Exception
    Public Number As Integer
    Public Severity As Integer

    Public Sub New(ByVal number As Integer, ByVal message As String, Optional ByVal severity As Integer = 16)
        MyBase.New(message)
        Me.Number = number
        Me.Severity = severity
    End Sub
End Class

''' <summary>Conversions between stored values and their wire form.</summary>
Public Module Wire
    Public ReadOnly Ansi As Encoding = Encoding.GetEncoding(1254)
    ''' <summary>Turkish_CI_AS: LCID 0x041F, ignore case, kana and width; sort id 0.</summary>
    Public ReadOnly Collation As Byte() = {&H1F, &H4, &HD0, &H0, &H0}
    Public Const DateFormat As String = "yyyy-MM-dd HH:mm:ss.fff"

    Public Function FormatDate(ByVal d As Date) As String
        Return d.ToString(DateFormat, Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function DateFromTds(ByVal b As Byte()) As String
        If b.Length = 4 Then
            Return FormatDate(New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2)))
        End If
        Dim days As Integer = BitConverter.ToInt32(b, 0)
        Dim ticks As Integer = BitConverter.ToInt32(b, 4)
        Return FormatDate(New Date(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3.0)))
    End Function

    Public Function MoneyFromTds(ByVal b As Byte()) As Double
        If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000.0
        Dim v As Long = (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)
        Return v / 10000.0
    End Function

    ''' <summary>Reads a stored date (text) or Nothing when it is not one.</summary>
    Public Function ParseDate(ByVal v As Object) As Date?
        If TypeOf v Is Date Then Return CDate(v)
        Dim s As String = Convert.ToString(v, Globalization.CultureInfo.InvariantCulture).Trim()
        Dim d As Date
        Dim formats As String() = {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyyMMdd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm:ss.ff", "yyyy-MM-dd HH:mm:ss.f"}
        If Date.TryParseExact(s, formats, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        If Date.TryParse(s, Globalization.CultureInfo.GetCultureInfo("tr-TR"), Globalization.DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    ''' <summary>True when a stored text value is written in the stand-in's date format.</summary>
    Public Function LooksLikeDate(ByVal s As String) As Boolean
        Return s.Length >= 19 AndAlso s.Length <= 23 AndAlso s(4) = "-"c AndAlso s(7) = "-"c AndAlso s(10) = " "c AndAlso s(13) = ":"c AndAlso ParseDate(s).HasValue
    End Function
End Module

''' <summary>Builds the token stream of one response.</summary>
Public Class TdsResponse
    Private ReadOnly _ms As New MemoryStream
    Private _lastDoneStatusPos As Integer = -1
    Public HasError As Boolean

    Public Function ToArray() As Byte()
        Return _ms.ToArray()
    End Function

    Public Sub B(ByVal v As Integer)
        _ms.WriteByte(CByte(v And 255))
    End Sub

    Public Sub U16(ByVal v As Integer)
        B(v And 255)
        B((v >> 8) And 255)
    End Sub

    Public Sub I32(ByVal v As Integer)
        Raw(BitConverter.GetBytes(v))
    End Sub

    Public Sub I64(ByVal v As Long)
        Raw(BitConverter.GetBytes(v))
    End Sub

    Public Sub Raw(ByVal b As Byte())
        _ms.Write(b, 0, b.Length)
    End Sub

    Public Sub BVarChar(ByVal s As String)
        B(s.Length)
        Raw(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub UsVarChar(ByVal s As String)
        U16(s.Length)
        Raw(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>A token whose body starts with a USHORT length.</summary>
    Private Sub Sized(ByVal token As Integer, ByVal body As TdsResponse)
        Dim b As Byte() = body.ToArray()
        Me.B(token)
        U16(b.Length)
        Raw(b)
    End Sub

    Public Sub EnvChange(ByVal type As Integer, ByVal newValue As String, ByVal oldValue As String)
        Dim t As New TdsResponse
        t.B(type)
        t.BVarChar(newValue)
        t.BVarChar(oldValue)
        Sized(&HE3, t)
    End Sub

    Public Sub EnvCollation()
        Dim t As New TdsResponse
        t.B(7)
        t.B(5)
        t.Raw(Collation)
        t.B(0)
        Sized(&HE3, t)
    End Sub

    Public Sub LoginAck()
        Dim t As New TdsResponse
        t.B(1)
        ' The TDS and server version bytes are fixed, whereas SQL Server reports the version it
        ' runs.
        t.Raw({&H74, 0, 0, 4})
        t.BVarChar("Microsoft SQL Server")
        t.Raw({9, 0, 0, 0})
        Sized(&HAD, t)
    End Sub

    Public Sub Message(ByVal isError As Boolean, ByVal number As Integer, ByVal severity As Integer, ByVal text As String, Optional ByVal proc As String = "")
        Dim t As New TdsResponse
        t.I32(number)
        ' State is always 1, the server name always (local) and the line number always 1. SQL
        ' Server sends its own name and the line in the batch where the message arose.
        t.B(1)
        t.B(severity)
        t.UsVarChar(text)
        t.BVarChar("(local)")
        t.BVarChar(proc)
        t.I32(1)
        Sized(If(isError, &HAA, &HAB), t)
        If isError Then HasError = True
    End Sub

    Public Const DoneToken As Integer = &HFD
    Public Const DoneProcToken As Integer = &HFE
    Public Const DoneInProcToken As Integer = &HFF

    ''' <summary>A DONE token; the one before it gets its "more" bit.</summary>
    Public Sub Done(ByVal token As Integer, ByVal status As Integer, ByVal curCmd As Integer, ByVal count As Long)
        If _lastDoneStatusPos >= 0 Then
            Dim here As Long = _ms.Position
            _ms.Position = _lastDoneStatusPos
            Dim old As Integer = _ms.ReadByte()
            _ms.Position = _lastDoneStatusPos
            _ms.WriteByte(CByte(old Or 1))
            _ms.Position = here
        End If
        B(token)
        _lastDoneStatusPos = CInt(_ms.Position)
        U16(status)
        U16(curCmd)
        I64(count)
    End Sub

    Public Sub ReturnStatus(ByVal value As Integer)
        B(&H79)
        I32(value)
    End Sub

    ''' <summary>COLMETADATA, and TABNAME/COLINFO when browse information is asked for.</summary>
    Public Sub Columns(ByVal cols As List(Of TdsColumn), ByVal browse As Boolean)
        B(&H81)
        U16(cols.Count)
        For Each c As TdsColumn In cols
            I32(0)
            Dim flags As Integer = If(c.Nullable, 1, 0)
            If c.Identity Then flags = flags Or &H10
            If c.BaseTable <> "" AndAlso Not c.Identity Then flags = flags Or &H8
            U16(flags)
            TypeInfo(c)
            BVarChar(c.Name)
        Next
        If Not browse Then Return
        Dim tables As New List(Of String)
        For Each c As TdsColumn In cols
            If c.BaseTable <> "" AndAlso Not tables.Contains(c.BaseTable) Then tables.Add(c.BaseTable)
        Next
        Dim tn As New TdsResponse
        For Each t As String In tables
            tn.B(1)
            tn.UsVarChar(t)
        Next
        Sized(&HA4, tn)
        Dim ci As New TdsResponse
        For i As Integer = 0 To cols.Count - 1
            Dim c As TdsColumn = cols(i)
            ci.B(i + 1)
            If c.BaseTable = "" Then
                ci.B(0)
                ci.B(4)
            Else
                ci.B(tables.IndexOf(c.BaseTable) + 1)
                Dim status As Integer = If(c.Key, 8, 0)
                If Not String.Equals(c.BaseColumn, c.Name, StringComparison.Ordinal) Then
                    ci.B(status Or &H20)
                    ci.BVarChar(c.BaseColumn)
                Else
                    ci.B(status)
                End If
            End If
        Next
        Sized(&HA5, ci)
    End Sub

    ''' <summary>The fixed-length type a NOT NULL column goes as (SQL Server's way), or 0.</summary>
    Private Shared Function FixedType(ByVal c As TdsColumn) As Integer
        If c.Nullable Then Return 0
        Select Case c.SqlType
            Case "int" : Return &H38
            Case "bigint" : Return &H7F
            Case "smallint" : Return &H34
            Case "tinyint" : Return &H30
            Case "bit" : Return &H32
            Case "float" : Return &H3E
            Case "real" : Return &H3B
            Case "money" : Return &H3C
            Case "smallmoney" : Return &H7A
            Case "datetime" : Return &H3D
            Case Else : Return 0
        End Select
    End Function

    Private Sub TypeInfo(ByVal c As TdsColumn)
        If FixedType(c) <> 0 Then
            B(FixedType(c))
            Return
        End If
        Select Case c.SqlType
            Case "int", "bigint", "smallint", "tinyint"
                B(&H26)
                B(Width(c.SqlType))
            Case "bit" : B(&H68) : B(1)
            Case "float" : B(&H6D) : B(8)
            Case "real" : B(&H6D) : B(4)
            Case "money" : B(&H6E) : B(8)
            Case "smallmoney" : B(&H6E) : B(4)
            Case "datetime" : B(&H6F) : B(8)
            Case "decimal"
                B(&H6A)
                B(DecimalLength(c.Precision))
                B(c.Precision)
                B(c.Scale)
            Case "uniqueidentifier" : B(&H24) : B(16)
            Case "varbinary"
                B(&HA5)
                U16(If(c.Length > 8000 OrElse c.Length <= 0, &HFFFF, c.Length))
            Case Else
                B(&HE7)
                U16(If(c.Length > 4000 OrElse c.Length <= 0, &HFFFF, c.Length * 2))
                Raw(Collation)
        End Select
    End Sub

    Private Shared Function Width(ByVal t As String) As Integer
        Select Case t
            Case "bigint" : Return 8
            Case "smallint" : Return 2
            Case "tinyint" : Return 1
            Case Else : Return 4
        End Select
    End Function

    Private Shared Function DecimalLength(ByVal precision As Integer) As Integer
        If precision <= 9 Then Return 5
        If precision <= 19 Then Return 9
        If precision <= 28 Then Return 13
        Return 17
    End Function

    Public Sub Row(ByVal cols As List(Of TdsColumn), ByVal values As Object())
        B(&HD1)
        For i As Integer = 0 To cols.Count - 1
            Value(cols(i), values(i))
        Next
    End Sub

    Private Sub Value(ByVal c As TdsColumn, ByVal v As Object)
        Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Dim isNull As Boolean = v Is Nothing OrElse IsDBNull(v)
        If FixedType(c) <> 0 Then
            ' No length byte: the value is written into a buffer and its length dropped.
            If isNull Then v = If(c.SqlType = "datetime", CObj(New Date(1900, 1, 1)), 0L)
            Dim nullable As New TdsColumn With {.SqlType = c.SqlType}
            Dim t As New TdsResponse
            t.Value(nullable, v)
            Dim b As Byte() = t.ToArray()
            Raw(b.Skip(1).ToArray())
            Return
        End If
        Try
            Select Case c.SqlType
                Case "int", "bigint", "smallint", "tinyint", "bit"
                    Dim w As Integer = If(c.SqlType = "bit", 1, Width(c.SqlType))
                    If isNull Then B(0) : Return
                    ' Text is parsed as a number and rounded, and floating values are rounded too.
                    ' So '1.5' gives 2 where SQL Server fails to convert that text to an integer,
                    ' and 1.7 gives 2 where SQL Server truncates to 1.
                    Dim n As Long = If(TypeOf v Is String, CLng(Math.Round(Double.Parse(CStr(v), inv))), CLng(Math.Round(Convert.ToDouble(v, inv))))
                    If c.SqlType = "bit" AndAlso n <> 0 Then n = 1
                    B(w)
                    Raw(BitConverter.GetBytes(n).Take(w).ToArray())
                Case "float", "real"
                    If isNull Then B(0) : Return
                    Dim d As Double = Convert.ToDouble(v, inv)
                    If c.SqlType = "real" Then
                        B(4) : Raw(BitConverter.GetBytes(CSng(d)))
                    Else
                        B(8) : Raw(BitConverter.GetBytes(d))
                    End If
                Case "money", "smallmoney"
                    If isNull Then B(0) : Return
                    Dim m As Long = CLng(Math.Round(Convert.ToDecimal(v, inv) * 10000D))
                    If c.SqlType = "smallmoney" Then
                        B(4) : I32(CInt(m))
                    Else
                        B(8) : I32(CInt(m >> 32)) : I32(CInt(m And &HFFFFFFFFL))
                    End If
                Case "decimal"
                    If isNull Then B(0) : Return
                    Dim d As Decimal = Math.Round(Convert.ToDecimal(v, inv), c.Scale, MidpointRounding.AwayFromZero)
                    Dim scaled As Decimal = Decimal.Truncate(Math.Abs(d) * CDec(Math.Pow(10, c.Scale)))
                    Dim bits As Integer() = Decimal.GetBits(scaled)
                    Dim len As Integer = DecimalLength(c.Precision)
                    B(len)
                    B(If(d < 0, 0, 1))
                    Dim mag As New List(Of Byte)
                    mag.AddRange(BitConverter.GetBytes(bits(0)))
                    mag.AddRange(BitConverter.GetBytes(bits(1)))
                    mag.AddRange(BitConverter.GetBytes(bits(2)))
                    mag.AddRange(BitConverter.GetBytes(0))
                    Raw(mag.Take(len - 1).ToArray())
                Case "datetime"
                    Dim d As Date? = If(isNull, Nothing, ParseDate(v))
                    If Not d.HasValue Then B(0) : Return
                    Dim span As TimeSpan = d.Value - New Date(1900, 1, 1)
                    Dim days As Integer = CInt(Math.Floor(span.TotalDays))
                    Dim rest As TimeSpan = d.Value - New Date(1900, 1, 1).AddDays(days)
                    B(8)
                    I32(days)
                    I32(CInt(Math.Round(rest.TotalMilliseconds * 0.3)))
                Case "uniqueidentifier"
                    If isNull Then B(0) : Return
                    B(16)
                    Raw(New Guid(CStr(v)).ToByteArray())
                Case "varbinary"
                    ' A text value in a varbinary column goes out as its UTF-8 bytes, whereas SQL
                    ' Server converts nvarchar text to varbinary as UTF-16 bytes.
                    Dim bytes As Byte() = If(isNull, Nothing, If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.UTF8.GetBytes(CStr(v))))
                    Variable(c.Length > 8000 OrElse c.Length <= 0, bytes)
                Case Else
                    Dim s As String = Nothing
                    If Not isNull Then
                        If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                            s = Convert.ToDecimal(v, inv).ToString(inv)
                        ElseIf TypeOf v Is Byte() Then
                            s = Encoding.UTF8.GetString(CType(v, Byte()))
                        Else
                            s = Convert.ToString(v, inv)
                        End If
                    End If
                    Variable(c.Length > 4000 OrElse c.Length <= 0, If(s Is Nothing, Nothing, Encoding.Unicode.GetBytes(s)))
            End Select
        Catch ex As FormatException
            Throw New SqlError(245, "Conversion failed when converting the value '" & Convert.ToString(v) & "' to data type " & c.SqlType & ".")
        Catch ex As InvalidCastException
            Throw New SqlError(245, "Conversion failed when converting the value '" & Convert.ToString(v) & "' to data type " & c.SqlType & ".")
        End Try
    End Sub

    Private Sub Variable(ByVal plp As Boolean, ByVal bytes As Byte())
        If plp Then
            If bytes Is Nothing Then I64(-1) : Return
            I64(bytes.Length)
            If bytes.Length > 0 Then
                I32(bytes.Length)
                Raw(bytes)
            End If
            I32(0)
        Else
            If bytes Is Nothing Then U16(&HFFFF) : Return
            U16(bytes.Length)
            Raw(bytes)
        End If
    End Sub
End Class
