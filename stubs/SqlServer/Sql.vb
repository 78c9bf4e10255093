' Stand-in for Microsoft SQL Server: reads T-SQL text into tokens and statements, and
' translates its expressions and queries into SQLite's dialect.

Public Enum TokenKind
    Word
    Quoted
    Str
    Num
    Var
    Sym
End Enum

Public Class Token
    Public Kind As TokenKind
    Public Text As String

    Public Sub New(ByVal kind As TokenKind, ByVal text As String)
        Me.Kind = kind
        Me.Text = text
    End Sub

    Public Function Is_(ByVal word As String) As Boolean
        Return Kind = TokenKind.Word AndAlso String.Equals(Text, word, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function IsSym(ByVal s As String) As Boolean
        Return Kind = TokenKind.Sym AndAlso Text = s
    End Function

    Public ReadOnly Property Upper() As String
        Get
            Return If(Kind = TokenKind.Word, Text.ToUpperInvariant(), "")
        End Get
    End Property

    ''' <summary>The token as T-SQL text again (for EXEC of procedure bodies and views).</summary>
    Public Function Source() As String
        Select Case Kind
            Case TokenKind.Quoted : Return "[" & Text.Replace("]", "]]") & "]"
            Case TokenKind.Str : Return "N'" & Text.Replace("'", "''") & "'"
            Case Else : Return Text
        End Select
    End Function
End Class

Public Module Lexer
    Public Function Tokenize(ByVal sql As String) As List(Of Token)
        Dim list As New List(Of Token)
        Dim i As Integer = 0
        Dim n As Integer = sql.Length
        While i < n
            Dim c As Char = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> ControlChars.Lf
                    i += 1
                End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                list.Add(New Token(TokenKind.Str, Enclosed(sql, i, "'"c)))
            ElseIf c = "["c Then
                list.Add(New Token(TokenKind.Quoted, Enclosed(sql, i, "]"c)))
            ElseIf c = """"c Then
                ' The identifier ends at the next double quote, so a doubled "" inside it is not
                ' read as one quote as SQL Server reads it.
                Dim e As Integer = sql.IndexOf(""""c, i + 1)
                If e < 0 Then e = n
                list.Add(New Token(TokenKind.Quoted, sql.Substring(i + 1, e - i - 1)))
                i = e + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim s As Integer = i
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "."c)
                    i += 1
                End While
                list.Add(New Token(TokenKind.Num, sql.Substring(s, i - s)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                Dim s As Integer = i
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "@"c OrElse sql(i) = "#"c OrElse sql(i) = "$"c)
                    i += 1
                End While
                Dim w As String = sql.Substring(s, i - s)
                list.Add(New Token(If(c = "@"c, TokenKind.Var, TokenKind.Word), w))
            Else
                Dim two As String = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "!<" OrElse two = "!>" Then
                    list.Add(New Token(TokenKind.Sym, two))
                    i += 2
                Else
                    list.Add(New Token(TokenKind.Sym, c.ToString()))
                    i += 1
                End If
            End If
        End While
        Return list
    End Function

    ''' <summary>The text after the opening character at i up to closing (doubled to escape
    ''' it); i moves past the closing character.</summary>
    Private Function Enclosed(ByVal sql As String, ByRef i As Integer, ByVal closing As Char) As String
        Dim sb As New StringBuilder
        i += 1
        While i < sql.Length
            If sql(i) = closing Then
                If i + 1 < sql.Length AndAlso sql(i + 1) = closing Then
                    sb.Append(closing)
                    i += 2
                    Continue While
                End If
                Exit While
            End If
            sb.Append(sql(i))
            i += 1
        End While
        i += 1
        Return sb.ToString()
    End Function

    Public Function Join(ByVal tokens As IEnumerable(Of Token)) As String
        Return String.Join(" ", tokens.Select(Function(t) t.Source()))
    End Function
End Module

''' <summary>SQL Server column types: their wire form and their SQLite storage.</summary>
Public Module Types
    Public Function FromDeclared(ByVal declared As String) As TdsColumn
        Dim c As New TdsColumn
        Dim d As String = declared.Trim().ToLowerInvariant()
        Dim name As String = d
        Dim args As String() = {}
        Dim p As Integer = d.IndexOf("("c)
        If p >= 0 Then
            name = d.Substring(0, p).Trim()
            args = d.Substring(p + 1).TrimEnd(")"c, " "c).Split(","c).Select(Function(x) x.Trim()).ToArray()
        End If
        Select Case name
            Case "int", "integer" : c.SqlType = "int"
            Case "bigint", "smallint", "tinyint", "bit", "float", "real", "money", "smallmoney", "uniqueidentifier"
                c.SqlType = name
            Case "decimal", "numeric"
                c.SqlType = "decimal"
                c.Precision = If(args.Length > 0, CInt(args(0)), 18)
                c.Scale = If(args.Length > 1, CInt(args(1)), 0)
            ' All these date and time types become datetime here and lose the ranges, precisions
            ' and offset that SQL Server keeps for each.
            Case "datetime", "smalldatetime", "date", "datetime2", "time", "datetimeoffset" : c.SqlType = "datetime"
            Case "varbinary", "binary", "image", "timestamp", "rowversion"
                c.SqlType = "varbinary"
                c.Length = If(args.Length > 0 AndAlso args(0) <> "max", CInt(args(0)), -1)
            ' These are treated as nvarchar(max), without the XML checks or per-value base types
            ' that SQL Server gives them.
            Case "text", "ntext", "xml", "sql_variant" : c.SqlType = "nvarchar" : c.Length = -1
            Case Else
                ' Any name not matched above becomes nvarchar, including char and varchar.
                ' Single-byte strings therefore turn Unicode, and an unknown type name is accepted
                ' where SQL Server refuses it.
                c.SqlType = "nvarchar"
                c.Length = If(args.Length > 0 AndAlso args(0) <> "max", CInt(args(0)), If(args.Length > 0, -1, If(name.Contains("char"), 1, -1)))
        End Select
        Return c
    End Function

    Public Function SqliteType(ByVal declared As String) As String
        Select Case FromDeclared(declared).SqlType
            Case "int", "bigint", "smallint", "tinyint", "bit" : Return "INTEGER"
            Case "float", "real", "money", "smallmoney", "decimal" : Return "REAL"
            Case "datetime" : Return "TEXT"
            Case "varbinary" : Return "BLOB"
            Case "uniqueidentifier" : Return "TEXT COLLATE NOCASE"
            Case Else : Return "TEXT COLLATE TRCI"
        End Select
    End Function

    ''' <summary>The T-SQL type as written in tokens from start (e.g. decimal ( 18 , 2 )).</summary>
    Public Function ReadType(ByVal t As List(Of Token), ByRef i As Integer) As String
        Dim s As String = t(i).Text
        i += 1
        If i < t.Count AndAlso t(i).IsSym("(") Then
            Dim e As Integer = i
            While e < t.Count AndAlso Not t(e).IsSym(")")
                e += 1
            End While
            s &= "(" & String.Join(",", t.Skip(i + 1).Take(e - i - 1).Where(Function(x) Not x.IsSym(",")).Select(Function(x) x.Text)) & ")"
            i = e + 1
        End If
        Return s
    End Function
End Module

''' <summary>Translates T-SQL token lists into SQLite SQL for one session.</summary>
Public Class Translator
    Private ReadOnly _session As Session
    Public ReadOnly Variables As New List(Of String)

    Private Shared ReadOnly Boundaries As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "AS", "THEN", "ELSE", "WHEN", "END", "CASE", "ON", "JOIN",
        "INNER", "LEFT", "RIGHT", "OUTER", "CROSS", "FULL", "GROUP", "ORDER", "BY", "HAVING", "SET", "VALUES", "INTO", "UNION",
        "ALL", "IN", "IS", "LIKE", "BETWEEN", "EXISTS", "DISTINCT", "TOP", "ASC", "DESC", "UPDATE", "INSERT", "DELETE",
        "WITH", "ESCAPE", "RETURN", "IF", "EXCEPT", "INTERSECT"}

    Private Shared ReadOnly Renamed As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"ISNULL", "ifnull"}, {"LEN", "len"}, {"GETDATE", "getdate"}, {"SUBSTRING", "substring"},
        {"DAY", "day"}, {"DB_ID", "db_id"}, {"QUOTENAME", "quotename"}, {"CEILING", "ceiling"},
        {"POWER", "power"}, {"ROUND", "round"},
        {"DATEADD", "dateadd"}, {"DATEDIFF", "datediff"}, {"CONVERT", "convert"}, {"CAST", "convert"}}

    Public Sub New(ByVal session As Session)
        _session = session
    End Sub

    ''' <summary>Translates tokens(start to start+count-1).</summary>
    Public Function Translate(ByVal t As List(Of Token), Optional ByVal start As Integer = 0, Optional ByVal count As Integer = -1) As String
        If count < 0 Then count = t.Count - start
        Return Level(t.GetRange(start, count))
    End Function

    ''' <summary>The index of the ")" that closes the "(" at open.</summary>
    Public Shared Function Closing(ByVal t As List(Of Token), ByVal open As Integer) As Integer
        Dim depth As Integer = 0
        For i As Integer = open To t.Count - 1
            If t(i).IsSym("(") Then depth += 1
            If t(i).IsSym(")") Then
                depth -= 1
                If depth = 0 Then Return i
            End If
        Next
        Throw New SqlError(102, "Incorrect syntax near '('.")
    End Function

    ''' <summary>Splits tokens at top-level commas.</summary>
    Public Shared Function SplitCommas(ByVal t As List(Of Token)) As List(Of List(Of Token))
        Dim parts As New List(Of List(Of Token))
        Dim cur As New List(Of Token)
        Dim depth As Integer = 0
        For Each x As Token In t
            If x.IsSym("(") Then depth += 1
            If x.IsSym(")") Then depth -= 1
            If x.IsSym(",") AndAlso depth = 0 Then
                parts.Add(cur)
                cur = New List(Of Token)
            Else
                cur.Add(x)
            End If
        Next
        parts.Add(cur)
        Return parts
    End Function

    ''' <summary>One parenthesis level: items are translated text pieces, then "+" chains
    ''' become tf('add', …) and TOP n becomes LIMIT n.</summary>
    Private Function Level(ByVal t As List(Of Token)) As String
        Dim items As New List(Of String)
        Dim kinds As New List(Of Integer) ' 0 operand, 1 boundary word, 2 symbol, 3 plus
        Dim limit As String = Nothing
        Dim i As Integer = 0
        While i < t.Count
            Dim x As Token = t(i)
            ' TOP becomes LIMIT only right after SELECT or DISTINCT, and PERCENT or WITH TIES
            ' after it stay plain words. SQL Server also takes TOP in INSERT, UPDATE and DELETE.
            If x.Is_("TOP") AndAlso i > 0 AndAlso (t(i - 1).Is_("SELECT") OrElse t(i - 1).Is_("DISTINCT")) Then
                If i + 1 < t.Count AndAlso t(i + 1).IsSym("(") Then
                    Dim e As Integer = Closing(t, i + 1)
                    limit = Translate(t, i + 2, e - i - 2)
                    i = e + 1
                Else
                    limit = t(i + 1).Text
                    i += 2
                End If
                Continue While
            End If
            If x.IsSym("(") Then
                Dim e As Integer = Closing(t, i)
                items.Add("(" & Level(t.GetRange(i + 1, e - i - 1)) & ")")
                kinds.Add(0)
                i = e + 1
                Continue While
            End If
            If x.Kind = TokenKind.Word OrElse x.Kind = TokenKind.Quoted Then
                ' A name of one or more parts, perhaps a function call.
                Dim parts As New List(Of Token) From {x}
                Dim j As Integer = i + 1
                While j + 1 < t.Count AndAlso t(j).IsSym(".")
                    If t(j + 1).IsSym(".") Then
                        ' An empty schema part, as in db..table, is filled with dbo, whereas SQL
                        ' Server uses the connected user's default schema.
                        parts.Add(New Token(TokenKind.Word, "dbo"))
                        j += 1
                        Continue While
                    End If
                    If t(j + 1).IsSym("*") Then Exit While
                    parts.Add(t(j + 1))
                    j += 2
                End While
                If j < t.Count AndAlso t(j).IsSym("(") AndAlso x.Kind = TokenKind.Word AndAlso (parts.Count > 1 OrElse Not Boundaries.Contains(x.Text)) Then
                    Dim e As Integer = Closing(t, j)
                    items.Add([Call](parts, t.GetRange(j + 1, e - j - 1)))
                    kinds.Add(0)
                    i = e + 1
                    Continue While
                End If
                If parts.Count = 1 AndAlso x.Kind = TokenKind.Word AndAlso Boundaries.Contains(x.Text) Then
                    items.Add(x.Text)
                    kinds.Add(1)
                ElseIf parts.Count = 1 AndAlso x.Kind = TokenKind.Word AndAlso (x.Is_("NULL") OrElse x.Is_("COLLATE")) Then
                    ' COLLATE and the collation name after it are dropped, so the named collation
                    ' that SQL Server would apply is never used.
                    If x.Is_("COLLATE") Then
                        j += 1
                    Else
                        items.Add("NULL")
                        kinds.Add(0)
                    End If
                Else
                    items.Add(_session.Name(parts, t, j))
                    kinds.Add(0)
                End If
                i = j
                Continue While
            End If
            Select Case x.Kind
                Case TokenKind.Str
                    items.Add("'" & x.Text.Replace("'", "''") & "'")
                    kinds.Add(0)
                Case TokenKind.Num
                    items.Add(x.Text)
                    kinds.Add(0)
                Case TokenKind.Var
                    items.Add(VariableText(x.Text))
                    kinds.Add(0)
                Case Else
                    If x.Text = "+" AndAlso items.Count > 0 AndAlso kinds(kinds.Count - 1) = 0 Then
                        items.Add("+")
                        kinds.Add(3)
                    ElseIf x.Text = "=" OrElse x.Text = "<" OrElse x.Text = ">" OrElse x.Text = "<=" OrElse x.Text = ">=" OrElse x.Text = "<>" OrElse x.Text = "!=" OrElse x.Text = "," OrElse x.Text = ";" Then
                        items.Add(x.Text)
                        kinds.Add(1)
                    ElseIf x.Text = "!<" Then
                        items.Add(">=")
                        kinds.Add(1)
                    ElseIf x.Text = "!>" Then
                        items.Add("<=")
                        kinds.Add(1)
                    Else
                        items.Add(x.Text)
                        kinds.Add(2)
                    End If
            End Select
            i += 1
        End While

        ' "+" chains within the runs between boundaries.
        Dim out As New StringBuilder
        Dim k As Integer = 0
        While k < items.Count
            If kinds(k) = 1 Then
                out.Append(items(k)).Append(" ")
                k += 1
                Continue While
            End If
            Dim e As Integer = k
            While e < items.Count AndAlso kinds(e) <> 1
                e += 1
            End While
            Dim operands As New List(Of String)
            Dim cur As New StringBuilder
            For m As Integer = k To e - 1
                If kinds(m) = 3 Then
                    operands.Add(cur.ToString())
                    cur.Clear()
                Else
                    cur.Append(items(m)).Append(" ")
                End If
            Next
            operands.Add(cur.ToString())
            Dim acc As String = operands(0)
            For m As Integer = 1 To operands.Count - 1
                acc = "tf('add', " & acc & ", " & operands(m) & ")"
            Next
            out.Append(acc).Append(" ")
            k = e
        End While
        If limit IsNot Nothing Then out.Append(" LIMIT ").Append(limit)
        Return out.ToString()
    End Function

    Private Function VariableText(ByVal v As String) As String
        Select Case v.ToUpperInvariant()
            ' last_insert_rowid() gives the rowid of the last insert into any table. SQL Server's
            ' @@IDENTITY gives NULL when that insert touched no identity column.
            Case "@@IDENTITY" : Return "last_insert_rowid()"
            Case "@@ROWCOUNT" : Return CStr(_session.RowCount)
        End Select
        If Not Variables.Contains(v, StringComparer.OrdinalIgnoreCase) Then Variables.Add(v)
        Return v
    End Function

    Private Function [Call](ByVal parts As List(Of Token), ByVal args As List(Of Token)) As String
        Dim fname As String = parts(parts.Count - 1).Text
        Dim fn As String = Nothing
        If parts.Count > 1 OrElse _session.IsUserFunction(fname) Then
            Dim a As New StringBuilder("tf('udf', '" & fname.Replace("'", "''") & "'")
            If args.Count > 0 Then
                For Each p As List(Of Token) In SplitCommas(args)
                    a.Append(", ").Append(Level(p))
                Next
            End If
            Return a.Append(")").ToString()
        End If
        If Not Renamed.TryGetValue(fname, fn) Then Return fname & "(" & Level(args) & ")"
        If fn = "ifnull" Then Return "ifnull(" & Level(args) & ")"
        Dim pieces As New List(Of String)
        If fname.Equals("CAST", StringComparison.OrdinalIgnoreCase) Then
            Dim asAt As Integer = args.FindLastIndex(Function(x) x.Is_("AS"))
            Dim typeAt As Integer = asAt + 1
            pieces.Add("'" & ReadType(args, typeAt) & "'")
            pieces.Add(Level(args.GetRange(0, asAt)))
        Else
            Dim list As List(Of List(Of Token)) = SplitCommas(args)
            For p As Integer = 0 To list.Count - 1
                If list(p).Count = 0 Then Continue For
                If p = 0 AndAlso (fn = "convert" OrElse fn.StartsWith("date")) AndAlso fn <> "day" Then
                    Dim z As Integer = 0
                    pieces.Add("'" & If(fn = "convert", ReadType(list(p), z), list(p)(0).Text) & "'")
                Else
                    pieces.Add(Level(list(p)))
                End If
            Next
        End If
        Return "tf('" & fn & "'" & String.Concat(pieces.Select(Function(x) ", " & x)) & ")"
    End Function
End Class
