' Stand-in for Microsoft SQL Server: stored procedures and scalar functions of a database,
' kept as their T-SQL text in the database's __routines table and run by the session.

Public Module Routines
    Private Const TableSql As String = "CREATE TABLE IF NOT EXISTS __routines (name TEXT PRIMARY KEY COLLATE NOCASE, kind TEXT, params TEXT, returns TEXT, body TEXT)"

    Private Class Param
        Public Name As String
        Public Type As String
        Public DefaultText As String
    End Class

    Private Function ReadParams(ByVal t As List(Of Token)) As List(Of Param)
        Dim list As New List(Of Param)
        If t.Count = 0 Then Return list
        For Each part As List(Of Token) In Translator.SplitCommas(t)
            If part.Count = 0 Then Continue For
            Dim p As New Param With {.Name = part(0).Text}
            Dim i As Integer = 1
            If part(i).Is_("AS") Then i += 1
            p.Type = ReadType(part, i)
            If i < part.Count AndAlso part(i).IsSym("=") Then
                Dim e As Integer = i + 1
                While e < part.Count AndAlso Not (part(e).Is_("OUTPUT") OrElse part(e).Is_("OUT") OrElse part(e).Is_("READONLY"))
                    e += 1
                End While
                p.DefaultText = Lexer.Join(part.GetRange(i + 1, e - i - 1))
            End If
            list.Add(p)
        Next
        Return list
    End Function

    Public Sub Create(ByVal s As Session, ByVal t As List(Of Token), ByVal replace As Boolean)
        Dim kind As String = If(t(1).Is_("PROC"), "PROCEDURE", t(1).Upper)
        If kind = "TRIGGER" Then Throw New SqlError(102, "Triggers are not supported by this stand-in.", 15)
        Dim i As Integer = 2
        Dim name As String = Ddl.ReadName(t, i)
        If i < t.Count AndAlso t(i).IsSym(";") Then i += 2
        Dim params As List(Of Token)
        Dim returns As String = ""
        If kind = "FUNCTION" Then
            Dim e As Integer = Translator.Closing(t, i)
            params = t.GetRange(i + 1, e - i - 1)
            i = e + 1
            If t(i).Is_("RETURNS") Then
                i += 1
                returns = ReadType(t, i)
            End If
            While i < t.Count AndAlso t(i).Is_("WITH")
                i += 2
            End While
            If i < t.Count AndAlso t(i).Is_("AS") Then i += 1
        Else
            Dim depth As Integer = 0
            Dim asAt As Integer = i
            While asAt < t.Count AndAlso Not (depth = 0 AndAlso t(asAt).Is_("AS"))
                If t(asAt).IsSym("(") Then depth += 1
                If t(asAt).IsSym(")") Then depth -= 1
                asAt += 1
            End While
            params = New List(Of Token)(t.GetRange(i, asAt - i))
            ' WITH RECOMPILE and WITH ENCRYPTION are only removed from the parameter tokens and
            ' have no effect here, unlike in SQL Server.
            params.RemoveAll(Function(x) x.Is_("WITH") OrElse x.Is_("RECOMPILE") OrElse x.Is_("ENCRYPTION"))
            If params.Count > 1 AndAlso params(0).IsSym("(") AndAlso Translator.Closing(params, 0) = params.Count - 1 Then params = params.GetRange(1, params.Count - 2)
            i = asAt + 1
        End If
        Dim parsed As List(Of Param) = ReadParams(params)
        Dim text As String = String.Join(ControlChars.Lf, parsed.Select(Function(p) p.Name & ControlChars.Tab & p.Type & ControlChars.Tab & If(p.DefaultText, "")))
        Using cmd As New SqliteCommand(TableSql, s.Conn)
            cmd.ExecuteNonQuery()
        End Using
        ' Only routines are checked for the name here, while SQL Server also refuses a name
        ' already used by a table or any other object.
        If Not replace AndAlso Find(s, name) IsNot Nothing Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
        Using cmd As New SqliteCommand("INSERT OR REPLACE INTO __routines VALUES (@n, @k, @p, @r, @b)", s.Conn)
            cmd.Parameters.AddWithValue("@n", name)
            cmd.Parameters.AddWithValue("@k", kind)
            cmd.Parameters.AddWithValue("@p", text)
            cmd.Parameters.AddWithValue("@r", returns)
            cmd.Parameters.AddWithValue("@b", Lexer.Join(t.GetRange(i, t.Count - i)))
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>kind, params, returns and body of a routine, or Nothing.</summary>
    Private Function Find(ByVal s As Session, ByVal name As String) As String()
        Try
            Using cmd As New SqliteCommand("SELECT kind, params, returns, body FROM __routines WHERE name=@n", s.Conn)
                cmd.Parameters.AddWithValue("@n", name)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    If Not r.Read() Then Return Nothing
                    Return {r.GetString(0), r.GetString(1), r.GetString(2), r.GetString(3)}
                End Using
            End Using
        Catch ex As SqliteException
            Return Nothing
        End Try
    End Function

    Public Sub Remove(ByVal s As Session, ByVal name As String, ByVal quiet As Boolean)
        If Find(s, name) Is Nothing Then
            If quiet Then Return
            Throw New SqlError(3701, "Cannot drop the procedure '" & name & "', because it does not exist or you do not have permission.")
        End If
        Using cmd As New SqliteCommand("DELETE FROM __routines WHERE name=@n", s.Conn)
            cmd.Parameters.AddWithValue("@n", name)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function IsFunction(ByVal s As Session, ByVal name As String) As Boolean
        Dim r As String() = Find(s, name)
        Return r IsNot Nothing AndAlso r(0) = "FUNCTION"
    End Function

    Private Sub Bind(ByVal s As Session, ByVal routine As String(), ByVal args As List(Of KeyValuePair(Of String, Object)), ByVal vars As Dictionary(Of String, Object), ByVal types As Dictionary(Of String, String))
        Dim k As Integer = 0
        For Each line As String In routine(1).Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Dim f As String() = line.Split(ControlChars.Tab)
            ' A parameter with neither an argument nor a default gets NULL here, while SQL Server
            ' raises an error that the parameter was expected.
            Dim value As Object = DBNull.Value
            Dim given As Boolean = False
            ' Named arguments that match no parameter, and positional arguments beyond the
            ' parameter count, are ignored here, while SQL Server rejects both.
            For Each a As KeyValuePair(Of String, Object) In args
                If a.Key.Equals(f(0), StringComparison.OrdinalIgnoreCase) Then
                    value = a.Value
                    given = True
                End If
            Next
            If Not given AndAlso k < args.Count AndAlso args(k).Key = "" Then
                value = args(k).Value
                given = True
            End If
            If Not given AndAlso f(2) <> "" Then value = s.Evaluate(Lexer.Tokenize(f(2)))
            types(f(0)) = f(1)
            vars(f(0)) = Functions.ConvertTo(f(1), value)
            k += 1
        Next
    End Sub

    Public Sub RunProcedure(ByVal s As Session, ByVal name As String, ByVal args As List(Of KeyValuePair(Of String, Object)))
        Dim routine As String() = Find(s, name)
        If routine Is Nothing OrElse routine(0) <> "PROCEDURE" Then Throw New SqlError(2812, "Could not find stored procedure '" & name & "'.")
        Dim vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Bind(s, routine, args, vars, types)
        s.RunBody(routine(3), vars, types)
    End Sub

    Public Function RunFunction(ByVal s As Session, ByVal name As String, ByVal args As Object()) As Object
        Dim routine As String() = Find(s, name)
        ' The routine's kind is not checked, so a stored procedure can be called as a function
        ' here, which SQL Server does not allow.
        If routine Is Nothing Then Throw New SqlError(4121, "Cannot find either column ""dbo"" or the user-defined function or aggregate ""dbo." & name & """, or the name is ambiguous.")
        Dim vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Bind(s, routine, args.Select(Function(a) New KeyValuePair(Of String, Object)("", a)).ToList(), vars, types)
        Return Functions.ConvertTo(routine(2), s.RunFunctionBody(routine(3), vars, types))
    End Function
End Module
