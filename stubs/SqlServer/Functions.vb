' Stand-in for Microsoft SQL Server: the T-SQL built-in functions that SQLite lacks, and the
' Turkish case-insensitive collation of the seasons (Turkish_CI_AS).

Public Module Functions
    Public ReadOnly Turkish As Globalization.CultureInfo = Globalization.CultureInfo.GetCultureInfo("tr-TR")
    Private ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    Public Sub RegisterAll()
        SqliteFunction.RegisterFunction(GetType(TsqlFunction))
        SqliteFunction.RegisterFunction(GetType(TurkishCollation))
    End Sub

    Public Function IsNumber(ByVal v As Object) As Boolean
        Return TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Single
    End Function

    Private Function Num(ByVal v As Object) As Double
        If TypeOf v Is String Then Return Double.Parse(CStr(v), Inv)
        Return Convert.ToDouble(v, Inv)
    End Function

    Private Function Str(ByVal v As Object) As String
        If TypeOf v Is Double Then Return CDec(v).ToString(Inv)
        Return Convert.ToString(v, Inv)
    End Function

    Private Function ToDate(ByVal v As Object) As Date
        If IsNumber(v) Then Return New Date(1900, 1, 1).AddDays(Num(v))
        Dim d As Date? = ParseDate(v)
        If Not d.HasValue Then Throw New SqlError(241, "Conversion failed when converting date and/or time from character string.")
        Return d.Value
    End Function

    Private Function Integral(ByVal d As Double) As Object
        Return CLng(Math.Truncate(d))
    End Function

    ''' <summary>Runs the function called name with args, T-SQL's way; NULL in gives NULL out
    ''' unless the function says otherwise.</summary>
    Public Function Invoke(ByVal name As String, ByVal a As Object()) As Object
        Select Case name
            Case "getdate" : Return FormatDate(Now)
            Case "db_id"
                Dim n As String = If(a.Length = 0 OrElse IsDBNull(a(0)), Session.Current.Database, CStr(a(0)))
                Return Server.Catalog.IdOf(n)
            Case "udf" : Return Session.Current.CallFunction(CStr(a(0)), a.Skip(1).ToArray())
        End Select
        For Each v As Object In a
            If IsDBNull(v) OrElse v Is Nothing Then
                If name = "convert" OrElse name = "add" Then Exit For
                Return DBNull.Value
            End If
        Next
        Select Case name
            Case "add"
                If IsDBNull(a(0)) OrElse IsDBNull(a(1)) Then Return DBNull.Value
                Dim x As Object = a(0), y As Object = a(1)
                If IsNumber(x) AndAlso IsNumber(y) Then
                    If TypeOf x Is Long AndAlso TypeOf y Is Long Then Return CLng(x) + CLng(y)
                    Return Num(x) + Num(y)
                End If
                ' A date-like string plus a number gives that date moved by whole days here, while
                ' SQL Server converts the string to the number's type and fails on it.
                If TypeOf x Is String AndAlso IsNumber(y) AndAlso LooksLikeDate(CStr(x)) Then Return FormatDate(ToDate(x).AddDays(Num(y)))
                If TypeOf y Is String AndAlso TypeOf x Is String Then Return CStr(x) & CStr(y)
                Dim d As Double
                If TypeOf x Is String AndAlso Double.TryParse(CStr(x), Globalization.NumberStyles.Float, Inv, d) Then Return d + Num(y)
                If TypeOf y Is String AndAlso Double.TryParse(CStr(y), Globalization.NumberStyles.Float, Inv, d) Then Return Num(x) + d
                Return Str(x) & Str(y)
            Case "len" : Return CLng(Str(a(0)).TrimEnd(" "c).Length)
            Case "substring"
                Dim s As String = Str(a(0))
                Dim start As Integer = CInt(Num(a(1))), length As Integer = CInt(Num(a(2)))
                If start < 1 Then
                    length += start - 1
                    start = 1
                End If
                ' A negative length gives an empty string here, while SQL Server raises an invalid
                ' length error.
                If length <= 0 OrElse start > s.Length Then Return ""
                Return s.Substring(start - 1, Math.Min(length, s.Length - start + 1))
            Case "quotename" : Return "[" & Str(a(0)).Replace("]", "]]") & "]"
            Case "ceiling" : Return Integral(Math.Ceiling(Num(a(0))))
            Case "power" : Return Math.Pow(Num(a(0)), Num(a(1)))
            Case "round"
                Dim digits As Integer = CInt(Num(a(1)))
                Dim f As Double = Math.Pow(10, digits)
                Dim v As Double = Num(a(0))
                Dim r As Double = If(a.Length > 2 AndAlso Num(a(2)) <> 0, Math.Truncate(v * f) / f, Math.Round(v * f, MidpointRounding.AwayFromZero) / f)
                If TypeOf a(0) Is Long Then Return CLng(r)
                Return r
            Case "day" : Return CLng(ToDate(a(0)).Day)
            ' The datepart in a(0) is ignored and days are always added here, while SQL Server
            ' adds in the named unit.
            Case "dateadd" : Return FormatDate(ToDate(a(2)).AddDays(Math.Truncate(Num(a(1)))))
            ' The datepart is ignored here as well, so the result always counts day boundaries,
            ' unlike SQL Server.
            Case "datediff" : Return CLng((ToDate(a(2)).Date - ToDate(a(1)).Date).TotalDays)
            Case "convert" : Return ConvertTo(CStr(a(0)), a(1))
        End Select
        Throw New SqlError(195, "'" & name & "' is not a recognized built-in function name.")
    End Function

    ''' <summary>CONVERT and CAST to a T-SQL type (the type as written, e.g. varchar(50)).</summary>
    Public Function ConvertTo(ByVal type As String, ByVal v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        Dim t As TdsColumn = Types.FromDeclared(type)
        Select Case t.SqlType
            Case "int", "bigint", "smallint", "tinyint"
                ' Date-like text gives its day count from 1900-01-01 and text such as '1.5' is
                ' truncated, while SQL Server raises a conversion error for both.
                If TypeOf v Is String AndAlso LooksLikeDate(CStr(v)) Then Return CLng(Math.Floor((ToDate(v) - New Date(1900, 1, 1)).TotalDays))
                Return CLng(Math.Truncate(Num(If(TypeOf v Is String, CStr(v).Trim(), v))))
            Case "bit" : Return If(Num(v) <> 0, 1L, 0L)
            Case "decimal", "money", "smallmoney" : Return Math.Round(Num(v), If(t.SqlType = "decimal", t.Scale, 4), MidpointRounding.AwayFromZero)
            Case "float", "real" : Return Num(v)
            Case "datetime"
                Dim d As Date = ToDate(v)
                If type.Trim().ToLowerInvariant().StartsWith("date") AndAlso Not type.Trim().ToLowerInvariant().StartsWith("datetime") Then d = d.Date
                Return FormatDate(d)
            Case "varbinary"
                Return If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(Str(v)))
            Case Else
                Dim s As String
                ' Date-like text is rewritten in the 'MMM d yyyy h:mmtt' form here, while SQL
                ' Server leaves a string's text unchanged when converting it to a string type.
                If TypeOf v Is String AndAlso LooksLikeDate(CStr(v)) Then
                    Dim d As Date = ToDate(v)
                    s = d.ToString("MMM d yyyy h:mmtt", Inv)
                ElseIf TypeOf v Is Double Then
                    s = CDbl(v).ToString("0.00##", Inv)
                Else
                    s = Str(v)
                End If
                If t.Length > 0 AndAlso s.Length > t.Length Then s = s.Substring(0, t.Length)
                Return s
        End Select
    End Function
End Module

''' <summary>tf(name, args...): the T-SQL functions, called from translated SQL.</summary>
<SqliteFunction(Name:="tf", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class TsqlFunction
    Inherits SqliteFunction

    Public Overrides Function Invoke(ByVal args As Object()) As Object
        ' An exception must not cross SQLite's native frames: it waits in the session.
        Try
            Return Functions.Invoke(CStr(args(0)), args.Skip(1).ToArray())
        Catch ex As Exception
            If Session.Current IsNot Nothing AndAlso Session.Current.PendingError Is Nothing Then Session.Current.PendingError = ex
            Return DBNull.Value
        End Try
    End Function
End Class

''' <summary>Turkish_CI_AS: Turkish rules, case ignored.</summary>
<SqliteFunction(Name:="TRCI", FuncType:=FunctionType.Collation)>
Public Class TurkishCollation
    Inherits SqliteFunction

    Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
        Return String.Compare(param1, param2, Functions.Turkish, Globalization.CompareOptions.IgnoreCase)
    End Function
End Class
