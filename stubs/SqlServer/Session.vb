' Stand-in for Microsoft SQL Server: one client connection. It reads T-SQL batches and RPCs
' into statements, runs them against the SQLite file of the current database and writes the
' results as TDS tokens.

''' <summary>A parsed statement: a simple one (Tokens), a BEGIN…END block or an IF.</summary>
Public Class Stmt
    Public Kind As String = "simple"
    Public Tokens As New List(Of Token)
    Public Body As New List(Of Stmt)
    Public ElseBody As Stmt
End Class

Public Module Parser
    ''' <summary>
    ''' Words outside this set, such as PRINT, WHILE, TRUNCATE, MERGE or WITH, never start a
    ''' statement here. At the start of a batch such a word is run as a procedure name through the
    ''' inserted EXEC. Later in a batch it runs on into the previous statement's tokens. SQL Server
    ''' runs them as statements of their own.
    ''' </summary>
    Private ReadOnly Starters As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "IF", "ELSE", "BEGIN", "END", "DECLARE", "SET",
        "EXEC", "EXECUTE", "USE", "RETURN", "BACKUP", "RESTORE", "GRANT", "COMMIT", "ROLLBACK"}

    Public Function IsStarter(ByVal word As String) As Boolean
        Return Starters.Contains(word)
    End Function

    Public Function Parse(ByVal t As List(Of Token)) As List(Of Stmt)
        Dim list As New List(Of Stmt)
        Dim i As Integer = 0
        While i < t.Count
            If t(i).IsSym(";") OrElse t(i).Is_("END") Then
                i += 1
                Continue While
            End If
            list.Add(ParseOne(t, i))
        End While
        Return list
    End Function

    Private Function ParseOne(ByVal t As List(Of Token), ByRef i As Integer) As Stmt
        While i < t.Count AndAlso t(i).IsSym(";")
            i += 1
        End While
        Dim s As New Stmt
        If i >= t.Count Then Return s
        Dim first As Token = t(i)
        If first.Is_("BEGIN") AndAlso Not (i + 1 < t.Count AndAlso (t(i + 1).Is_("TRAN") OrElse t(i + 1).Is_("TRANSACTION"))) Then
            s.Kind = "block"
            i += 1
            While i < t.Count AndAlso Not t(i).Is_("END")
                If t(i).IsSym(";") Then
                    i += 1
                Else
                    s.Body.Add(ParseOne(t, i))
                End If
            End While
            i += 1
            Return s
        End If
        If first.Is_("IF") Then
            s.Kind = "if"
            i += 1
            s.Tokens = Collect(t, i, False)
            s.Body.Add(ParseOne(t, i))
            While i < t.Count AndAlso t(i).IsSym(";")
                i += 1
            End While
            If i < t.Count AndAlso t(i).Is_("ELSE") Then
                i += 1
                s.ElseBody = ParseOne(t, i)
            End If
            Return s
        End If
        If first.Is_("USE") Then
            s.Tokens = t.GetRange(i, Math.Min(2, t.Count - i))
            i += s.Tokens.Count
            Return s
        End If
        If (first.Is_("CREATE") OrElse first.Is_("ALTER")) AndAlso i + 1 < t.Count AndAlso
           (t(i + 1).Is_("PROCEDURE") OrElse t(i + 1).Is_("PROC") OrElse t(i + 1).Is_("FUNCTION") OrElse t(i + 1).Is_("TRIGGER") OrElse t(i + 1).Is_("VIEW")) Then
            s.Tokens = t.GetRange(i, t.Count - i)
            i = t.Count
            Return s
        End If
        s.Tokens.Add(first)
        i += 1
        s.Tokens.AddRange(Collect(t, i, True, first))
        Return s
    End Function

    ''' <summary>Tokens up to the start of the next statement at depth 0.</summary>
    Private Function Collect(ByVal t As List(Of Token), ByRef i As Integer, ByVal simple As Boolean, Optional ByVal first As Token = Nothing) As List(Of Token)
        Dim list As New List(Of Token)
        Dim depth As Integer = 0, caseDepth As Integer = 0
        Dim allowSet As Boolean = first IsNot Nothing AndAlso first.Is_("UPDATE")
        Dim allowSelect As Boolean = first IsNot Nothing AndAlso first.Is_("INSERT")
        Dim tran As Boolean = first IsNot Nothing AndAlso (first.Is_("BEGIN") OrElse first.Is_("COMMIT") OrElse first.Is_("ROLLBACK"))
        While i < t.Count
            Dim x As Token = t(i)
            If x.IsSym("(") Then depth += 1
            If x.IsSym(")") Then depth -= 1
            If depth = 0 Then
                If x.IsSym(";") Then
                    If simple Then i += 1
                    Exit While
                End If
                If tran AndAlso list.Count >= 1 Then Exit While
                If x.Is_("CASE") Then
                    caseDepth += 1
                ElseIf x.Is_("END") AndAlso caseDepth > 0 Then
                    caseDepth -= 1
                ElseIf caseDepth = 0 AndAlso x.Kind = TokenKind.Word AndAlso Starters.Contains(x.Text) Then
                    Dim prev As Token = If(list.Count > 0, list(list.Count - 1), first)
                    If x.Is_("SET") AndAlso allowSet Then
                        allowSet = False
                    ElseIf x.Is_("SELECT") AndAlso allowSelect Then
                        allowSelect = False
                    ElseIf x.Is_("SELECT") AndAlso prev IsNot Nothing AndAlso (prev.Is_("UNION") OrElse prev.Is_("ALL") OrElse prev.Is_("EXCEPT") OrElse prev.Is_("INTERSECT")) Then
                    Else
                        Exit While
                    End If
                End If
            End If
            list.Add(x)
            i += 1
        End While
        Return list
    End Function
End Module

Public Class Session
    <ThreadStatic> Public Shared Current As Session

    Public ReadOnly User As String
    Private ReadOnly _loginDatabase As String
    Public Database As String
    Public Conn As SqliteConnection
    Private ReadOnly _attached As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public Vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Public VarTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public NoCount, FmtOnly, Browse As Boolean
    Public RowCount As Long
    Public PendingError As Exception
    Private _response As TdsResponse
    Private _procDepth As Integer
    Private _returning As Boolean
    Private _returnValue As Integer

    Public Sub New(ByVal user As String, ByVal database As String)
        Me.User = user
        _loginDatabase = database
        Open(database)
    End Sub

    Private Sub Open(ByVal database As String)
        Dim file As String = Server.Catalog.FileOf(database)
        If file Is Nothing OrElse Not IO.File.Exists(file) Then
            Throw New SqlError(4060, "Cannot open database """ & database & """ requested by the login. The login failed.", 11)
        End If
        If Not Server.Catalog.MayOpen(User, database) Then
            Throw New SqlError(916, "The server principal """ & User & """ is not able to access the database """ & database & """ under the current security context.", 14)
        End If
        If Conn IsNot Nothing Then Conn.Dispose()
        _attached.Clear()
        Conn = Server.Catalog.Open(file)
        Me.Database = CStr(Server.Catalog.Scalar("SELECT name FROM sysdatabases WHERE name=@n", "@n", database))
    End Sub

    Public Sub Reset()
        Vars.Clear()
        VarTypes.Clear()
        NoCount = False
        FmtOnly = False
        Browse = False
        Try
            Open(_loginDatabase)
        Catch ex As SqlError
        End Try
    End Sub

    Public Sub Close()
        If Conn IsNot Nothing Then Conn.Dispose()
    End Sub

#Region " Requests "

    ''' <summary>
    ''' Vars is not cleared when a batch starts, so a variable declared in one batch still holds its
    ''' value in the next; SQL Server scopes variables to the batch.
    ''' </summary>
    Public Sub RunBatch(ByVal sql As String, ByVal response As TdsResponse)
        Current = Me
        _response = response
        _procDepth = 0
        Try
            ExecuteText(sql)
            Finish(TdsResponse.DoneToken)
        Catch ex As Exception
            SendError(ex, TdsResponse.DoneToken)
        End Try
    End Sub

    Public Sub RunRpc(ByVal msg As Byte(), ByVal response As TdsResponse)
        Current = Me
        _response = response
        _procDepth = 1
        Try
            Dim r As New TdsReader(msg)
            r.SkipAllHeaders()
            Dim nameLength As Integer = r.U16()
            Dim name As String
            If nameLength = &HFFFF Then
                Dim id As Integer = r.U16()
                ' Only procedure id 10 is given its name. Any other id becomes a name built from
                ' the number, like sp_11, rather than the procedure SQL Server maps that id to.
                name = If(id = 10, "sp_executesql", "sp_" & id)
            Else
                name = r.Unicode(nameLength)
            End If
            r.U16()
            Dim args As New List(Of KeyValuePair(Of String, Object))
            While Not r.AtEnd
                Dim b As Integer = r.Data(r.Pos)
                If b = &H80 OrElse b = &HFF OrElse b = &HFE Then Exit While
                Dim pname As String = r.Unicode(r.U8())
                ' The parameter's status flags are read and dropped, so output parameters get no
                ' RETURNVALUE tokens back. SQL Server returns their values.
                r.U8()
                Dim type As String = ""
                args.Add(New KeyValuePair(Of String, Object)(pname, r.TypedValue(type)))
            End While
            _returning = False
            _returnValue = 0
            If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim saved As Dictionary(Of String, Object) = Vars
                ' SET options made inside the statement end with it, as they do in SQL Server.
                Dim savedOptions() As Boolean = {NoCount, FmtOnly, Browse}
                Vars = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                ' The parameter definition string in args(1) is skipped. Values keep their wire
                ' types instead of being converted to the declared types, as SQL Server does.
                For k As Integer = 2 To args.Count - 1
                    Vars(args(k).Key) = args(k).Value
                Next
                Try
                    ExecuteText(CStr(args(0).Value))
                Finally
                    Vars = saved
                    NoCount = savedOptions(0) : FmtOnly = savedOptions(1) : Browse = savedOptions(2)
                End Try
            Else
                CallProcedure(name, args)
            End If
            _response.ReturnStatus(_returnValue)
            _response.Done(TdsResponse.DoneProcToken, 0, &HE0, 0)
        Catch ex As Exception
            SendError(ex, TdsResponse.DoneProcToken)
        End Try
    End Sub

    Private Sub SendError(ByVal ex As Exception, ByVal token As Integer)
        Dim e As SqlError = ToSqlError(ex)
        ' An error of severity 20 or more is only logged to the console and the session carries
        ' on. SQL Server ends the connection after such a fatal error.
        If e.Severity >= 20 Then Console.WriteLine(ex.ToString())
        _response.Message(True, e.Number, e.Severity, e.Message)
        _response.Done(token, 2, 0, 0)
    End Sub

    Private Sub Finish(ByVal token As Integer)
        _response.Done(token, 0, 0, 0)
    End Sub

    Public Shared Function ToSqlError(ByVal ex As Exception) As SqlError
        If TypeOf ex Is SqlError Then Return CType(ex, SqlError)
        Dim m As String = ex.Message
        Dim p As Integer = m.IndexOf("no such table: ", StringComparison.Ordinal)
        If p >= 0 Then Return New SqlError(208, "Invalid object name '" & LastWord(m.Substring(p + 15)) & "'.")
        p = m.IndexOf("no such column: ", StringComparison.Ordinal)
        If p >= 0 Then Return New SqlError(207, "Invalid column name '" & LastWord(m.Substring(p + 16)) & "'.")
        ' Every SQLite UNIQUE failure becomes error 2627, including one raised by a unique index,
        ' for which SQL Server reports 2601.
        If m.Contains("UNIQUE constraint failed") Then Return New SqlError(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. (" & m & ")", 14)
        If m.Contains("NOT NULL constraint failed") Then Return New SqlError(515, "Cannot insert the value NULL into column. (" & m & ")")
        ' Any other SQLite failure, such as a type or foreign-key error, is reported as syntax
        ' error 102. SQL Server gives each kind of failure its own number.
        If TypeOf ex Is SqliteException Then Return New SqlError(102, "Incorrect syntax. (" & m.Replace(Environment.NewLine, " ") & ")", 15)
        Return New SqlError(50000, m, 16)
    End Function

    Private Shared Function LastWord(ByVal s As String) As String
        s = s.Split({ControlChars.Cr, ControlChars.Lf, " "c}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault()
        If s Is Nothing Then Return ""
        Return s.Substring(s.LastIndexOf("."c) + 1).Trim(""""c)
    End Function

#End Region

#Region " Statements "

    Public Sub ExecuteText(ByVal sql As String)
        Dim t As List(Of Token) = Lexer.Tokenize(sql)
        ' A batch that begins with a procedure's name runs it, as if EXEC stood before it.
        If t.Count > 0 AndAlso t(0).Kind = TokenKind.Word AndAlso Not Parser.IsStarter(t(0).Text) Then t.Insert(0, New Token(TokenKind.Word, "EXEC"))
        For Each s As Stmt In Parser.Parse(t)
            Execute(s)
            If _returning Then Exit For
        Next
    End Sub

    Private Sub Execute(ByVal s As Stmt)
        Select Case s.Kind
            Case "block"
                For Each c As Stmt In s.Body
                    Execute(c)
                    If _returning Then Exit For
                Next
            Case "if"
                If Truth(s.Tokens) Then
                    Execute(s.Body(0))
                ElseIf s.ElseBody IsNot Nothing Then
                    Execute(s.ElseBody)
                End If
            Case Else
                If s.Tokens.Count > 0 Then ExecuteSimple(s.Tokens)
        End Select
    End Sub

    Private ReadOnly Property DoneToken() As Integer
        Get
            Return If(_procDepth > 0, TdsResponse.DoneInProcToken, TdsResponse.DoneToken)
        End Get
    End Property

    Private Sub ExecuteSimple(ByVal t As List(Of Token))
        Dim second As String = If(t.Count > 1, t(1).Upper, "")
        Select Case t(0).Upper
            Case "SELECT"
                If t.Count > 2 AndAlso t(1).Kind = TokenKind.Var AndAlso t(2).IsSym("=") Then
                    AssignSelect(t)
                Else
                    Query(t)
                End If
            Case "INSERT", "UPDATE", "DELETE" : Dml(t)
            Case "CREATE"
                Select Case second
                    Case "TABLE" : Ddl.CreateTable(Me, t)
                    Case "DATABASE" : Ddl.CreateDatabase(Me, t)
                    Case "VIEW" : Ddl.CreateView(Me, t)
                    Case "PROCEDURE", "PROC", "FUNCTION", "TRIGGER" : Ddl.CreateRoutine(Me, t, False)
                    Case "USER" : Ddl.CreateUser(Me, t)
                    Case Else : Throw New SqlError(156, "Incorrect syntax near the keyword 'CREATE'.")
                End Select
            Case "ALTER"
                If second = "TABLE" Then
                    Ddl.AlterTable(Me, t)
                ElseIf second = "VIEW" Then
                    Ddl.Drop(Me, New List(Of Token) From {t(0), t(1), t(2)}, True)
                    Ddl.CreateView(Me, t)
                Else
                    Ddl.CreateRoutine(Me, t, True)
                End If
            Case "DROP" : Ddl.Drop(Me, t, False)
            Case "USE" : Use(t(1).Text)
            Case "DECLARE" : DeclareVariables(t)
            Case "SET" : SetStatement(t)
            Case "EXEC", "EXECUTE" : ExecStatement(t)
            Case "RETURN"
                If _inFunction Then
                    _functionValue = Evaluate(t.GetRange(1, t.Count - 1))
                ElseIf t.Count > 1 Then
                    _returnValue = CInt(Evaluate(t.GetRange(1, t.Count - 1)))
                End If
                _returning = True
            ' These statements are accepted and do nothing. No transaction is opened, committed or
            ' rolled back, and no permission is changed, unlike SQL Server.
            Case "BEGIN", "COMMIT", "ROLLBACK", "GRANT", "DENY", "REVOKE", "CHECKPOINT"
            Case "BACKUP" : Ddl.Backup(Me, t)
            Case "RESTORE" : Ddl.Restore(Me, t)
            Case Else
                Throw New SqlError(102, "Incorrect syntax near '" & t(0).Text & "'.", 15)
        End Select
    End Sub

    Public Sub Use(ByVal name As String)
        Dim old As String = Database
        Open(name)
        _response.EnvChange(1, Database, old)
    End Sub

    ''' <summary>The expression's value (the first column of its first row).</summary>
    Public Function Evaluate(ByVal expr As List(Of Token)) As Object
        Dim tr As New Translator(Me)
        Dim sql As String = "SELECT " & tr.Translate(expr)
        Using cmd As SqliteCommand = Command(sql, tr)
            Dim v As Object = cmd.ExecuteScalar()
            CheckPending()
            Return If(v Is Nothing, DBNull.Value, v)
        End Using
    End Function

    Private Function Truth(ByVal cond As List(Of Token)) As Boolean
        Dim tr As New Translator(Me)
        Dim sql As String = "SELECT CASE WHEN (" & tr.Translate(cond) & ") THEN 1 ELSE 0 END"
        Using cmd As SqliteCommand = Command(sql, tr)
            Dim v As Object = cmd.ExecuteScalar()
            CheckPending()
            Return Convert.ToInt64(v) = 1
        End Using
    End Function

    Public Sub CheckPending()
        If PendingError IsNot Nothing Then
            Dim e As Exception = PendingError
            PendingError = Nothing
            Throw e
        End If
    End Sub

    Public Function Command(ByVal sql As String, ByVal tr As Translator) As SqliteCommand
        Dim cmd As New SqliteCommand(sql, Conn)
        If tr IsNot Nothing Then
            For Each v As String In tr.Variables
                Dim value As Object = Nothing
                If Not Vars.TryGetValue(v, value) Then value = DBNull.Value
                cmd.Parameters.AddWithValue(v, ToStored(value))
            Next
        End If
        Return cmd
    End Function

    Public Shared Function ToStored(ByVal v As Object) As Object
        If v Is Nothing Then Return DBNull.Value
        If TypeOf v Is Date Then Return FormatDate(CDate(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal Then Return CDbl(v)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return CLng(v)
        Return v
    End Function

    Public Sub SetVariable(ByVal name As String, ByVal value As Object)
        Dim type As String = Nothing
        If VarTypes.TryGetValue(name, type) Then value = Functions.ConvertTo(type, value)
        Vars(name) = value
    End Sub

    Private Sub DeclareVariables(ByVal t As List(Of Token))
        For Each part As List(Of Token) In Translator.SplitCommas(t.GetRange(1, t.Count - 1))
            If part.Count < 2 Then Continue For
            Dim name As String = part(0).Text
            Dim i As Integer = 1
            If part(i).Is_("AS") Then i += 1
            ' SQL Server accepts DECLARE @t TABLE; here it fails with error 102.
            If part(i).Is_("TABLE") Then Throw New SqlError(102, "Table variables are not supported by this stand-in.", 15)
            VarTypes(name) = ReadType(part, i)
            Vars(name) = DBNull.Value
            If i < part.Count AndAlso part(i).IsSym("=") Then SetVariable(name, Evaluate(part.GetRange(i + 1, part.Count - i - 1)))
        Next
    End Sub

    Private Sub SetStatement(ByVal t As List(Of Token))
        If t.Count > 2 AndAlso t(1).Kind = TokenKind.Var Then
            Dim op As Integer = 2
            If t(2).IsSym("+") OrElse t(2).IsSym("-") Then
                Dim expr As New List(Of Token) From {t(1), t(2), New Token(TokenKind.Sym, "(")}
                expr.AddRange(t.GetRange(4, t.Count - 4))
                expr.Add(New Token(TokenKind.Sym, ")"))
                SetVariable(t(1).Text, Evaluate(expr))
            Else
                SetVariable(t(1).Text, Evaluate(t.GetRange(3, t.Count - 3)))
            End If
            Return
        End If
        ' Only NOCOUNT, FMTONLY and NO_BROWSETABLE take effect. Any other SET option, such as
        ' XACT_ABORT or ANSI_NULLS, is silently ignored, while SQL Server applies it.
        Dim value As Boolean = t(t.Count - 1).Is_("ON")
        Select Case SecondWord(t)
            Case "NOCOUNT" : NoCount = value
            Case "FMTONLY" : FmtOnly = value
            Case "NO_BROWSETABLE" : Browse = value
        End Select
    End Sub

    Private Shared Function SecondWord(ByVal t As List(Of Token)) As String
        Return If(t.Count > 1, t(1).Upper, "")
    End Function

    Private Sub AssignSelect(ByVal t As List(Of Token))
        ' SELECT @a = x, @b = y [FROM …]: the last row's values are assigned.
        Dim depth As Integer = 0
        Dim fromAt As Integer = t.Count
        For i As Integer = 1 To t.Count - 1
            If t(i).IsSym("(") Then depth += 1
            If t(i).IsSym(")") Then depth -= 1
            If depth = 0 AndAlso t(i).Is_("FROM") Then
                fromAt = i
                Exit For
            End If
        Next
        Dim names As New List(Of String)
        Dim q As New List(Of Token) From {t(0)}
        For Each part As List(Of Token) In Translator.SplitCommas(t.GetRange(1, fromAt - 1))
            names.Add(part(0).Text)
            If q.Count > 1 Then q.Add(New Token(TokenKind.Sym, ","))
            q.AddRange(part.Skip(2))
        Next
        q.AddRange(t.Skip(fromAt))
        Dim tr As New Translator(Me)
        Using cmd As SqliteCommand = Command(tr.Translate(q), tr), r As SqliteDataReader = cmd.ExecuteReader()
            Dim last As Object() = Nothing
            While r.Read()
                last = New Object(r.FieldCount - 1) {}
                r.GetValues(last)
            End While
            CheckPending()
            If last IsNot Nothing Then
                For i As Integer = 0 To names.Count - 1
                    SetVariable(names(i), last(i))
                Next
            End If
        End Using
    End Sub

    Private Sub Dml(ByVal t As List(Of Token))
        Dim q As New List(Of Token)(t)
        If q(0).Is_("INSERT") AndAlso Not q(1).Is_("INTO") Then q.Insert(1, New Token(TokenKind.Word, "INTO"))
        If q(0).Is_("DELETE") AndAlso Not q(1).Is_("FROM") Then q.Insert(1, New Token(TokenKind.Word, "FROM"))
        If FmtOnly Then Return
        Dim tr As New Translator(Me)
        RunNonQuery(tr.Translate(q), tr, If(t(0).Is_("INSERT"), &HC3, If(t(0).Is_("DELETE"), &HC4, &HC5)))
    End Sub

    Public Sub RunNonQuery(ByVal sql As String, ByVal tr As Translator, Optional ByVal curCmd As Integer = &HC5)
        Using cmd As SqliteCommand = Command(sql, tr)
            Dim n As Integer = cmd.ExecuteNonQuery()
            CheckPending()
            RowCount = n
            If curCmd <> 0 Then _response.Done(DoneToken, If(NoCount, 0, &H10), curCmd, n)
        End Using
    End Sub

    Private Sub Query(ByVal t As List(Of Token))
        Dim tr As New Translator(Me)
        Dim sql As String = tr.Translate(t)
        Using cmd As SqliteCommand = Command(sql, tr), r As SqliteDataReader = cmd.ExecuteReader()
            SendReader(r)
        End Using
    End Sub

    ''' <summary>Sends a reader's rows as a result set, with types from the stand-in's column
    ''' catalog or, for expressions, from the values.</summary>
    Public Sub SendReader(ByVal r As SqliteDataReader)
        Dim schema As DataTable = r.GetSchemaTable()
        Dim rows As New List(Of Object())
        While r.Read()
            Dim values(r.FieldCount - 1) As Object
            r.GetValues(values)
            rows.Add(values)
        End While
        CheckPending()
        Dim cols As New List(Of TdsColumn)
        For i As Integer = 0 To r.FieldCount - 1
            cols.Add(ColumnFor(r.GetName(i), schema.Rows(i), rows, i))
        Next
        SendRows(cols, rows)
    End Sub

    Public Sub SendRows(ByVal cols As List(Of TdsColumn), ByVal rows As List(Of Object()))
        RowCount = rows.Count
        _response.Columns(cols, Browse)
        ' With FMTONLY ON the query still runs and all its rows are read; only sending them is
        ' skipped. SQL Server returns the metadata without running the statement.
        If Not FmtOnly Then
            For Each row As Object() In rows
                _response.Row(cols, row)
            Next
        End If
        _response.Done(DoneToken, If(NoCount, 0, &H10), &HC1, If(FmtOnly, 0, rows.Count))
    End Sub

    Private Function ColumnFor(ByVal name As String, ByVal info As DataRow, ByVal rows As List(Of Object()), ByVal i As Integer) As TdsColumn
        Dim table As String = Convert.ToString(info("BaseTableName"))
        Dim column As String = Convert.ToString(info("BaseColumnName"))
        Dim catalog As String = If(info.Table.Columns.Contains("BaseCatalogName"), Convert.ToString(info("BaseCatalogName")), "main")
        Dim c As TdsColumn = Nothing
        If table <> "" AndAlso column <> "" AndAlso catalog <> "temp" Then
            Dim prefix As String = If(catalog = "" OrElse catalog = "main", "", "`" & catalog & "`.")
            Using cmd As New SqliteCommand("SELECT type, isidentity, nullable, ispk FROM " & prefix & "__columns WHERE tbl=@t AND col=@c", Conn)
                cmd.Parameters.AddWithValue("@t", table)
                cmd.Parameters.AddWithValue("@c", column)
                Using m As SqliteDataReader = cmd.ExecuteReader()
                    If m.Read() Then
                        c = Types.FromDeclared(m.GetString(0))
                        c.Identity = Convert.ToInt64(m(1)) = 1
                        c.Nullable = Convert.ToInt64(m(2)) = 1
                        c.Key = Convert.ToInt64(m(3)) = 1
                    End If
                End Using
            End Using
        End If
        If c Is Nothing AndAlso rows.Count = 0 AndAlso table = "" Then c = FromViews(name)
        If c Is Nothing Then c = Infer(rows, i)
        If table <> "" AndAlso catalog <> "temp" Then
            c.BaseTable = table
            c.BaseColumn = If(column = "", name, column)
        End If
        c.Name = name
        Return c
    End Function

    ''' <summary>
    ''' An expression column of an empty result, such as a view's computed amount, has no values
    ''' to type it by: the type comes from the first value of a view column of that name, as SQL
    ''' Server would give the expression's type whatever the rows.
    ''' </summary>
    Private Function FromViews(ByVal name As String) As TdsColumn
        Dim views As New List(Of String)
        Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'view'", Conn), r As SqliteDataReader = cmd.ExecuteReader()
            While r.Read()
                views.Add(r.GetString(0))
            End While
        End Using
        For Each view As String In views
            Dim found As Boolean = False
            Using cmd As New SqliteCommand("SELECT name FROM pragma_table_info(@v)", Conn)
                cmd.Parameters.AddWithValue("@v", view)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        If r.GetString(0).Equals(name, StringComparison.OrdinalIgnoreCase) Then found = True
                    End While
                End Using
            End Using
            If Not found Then Continue For
            Using cmd As New SqliteCommand("SELECT " & Quote(name) & " FROM " & Quote(view) & " WHERE " & Quote(name) & " IS NOT NULL LIMIT 1", Conn)
                Dim v As Object = cmd.ExecuteScalar()
                If v IsNot Nothing AndAlso Not IsDBNull(v) Then Return Infer(New List(Of Object()) From {New Object() {v}}, 0)
            End Using
        Next
        Return Nothing
    End Function

    Public Shared Function Infer(ByVal rows As List(Of Object()), ByVal i As Integer) As TdsColumn
        Dim c As New TdsColumn
        Dim kind As String = ""
        Dim big As Boolean = False, allDates As Boolean = True, longest As Integer = 0
        For Each row As Object() In rows
            Dim v As Object = row(i)
            If v Is Nothing OrElse IsDBNull(v) Then Continue For
            If TypeOf v Is Long OrElse TypeOf v Is Integer Then
                If kind = "" Then kind = "int"
                If Math.Abs(CDbl(v)) > Integer.MaxValue Then big = True
            ElseIf TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                If kind = "" OrElse kind = "int" Then kind = "float"
            ElseIf TypeOf v Is Byte() Then
                kind = "varbinary"
            Else
                Dim s As String = Convert.ToString(v)
                kind = "nvarchar"
                longest = Math.Max(longest, s.Length)
                If Not LooksLikeDate(s) Then allDates = False
            End If
        Next
        Select Case kind
            Case "int" : c.SqlType = If(big, "bigint", "int")
            Case "float" : c.SqlType = "float"
            Case "varbinary" : c.SqlType = "varbinary" : c.Length = -1
            Case "nvarchar"
                If allDates Then
                    c.SqlType = "datetime"
                Else
                    c.Length = If(longest > 4000, -1, 4000)
                End If
            Case Else
                c.SqlType = "nvarchar"
        End Select
        Return c
    End Function

#End Region

#Region " Names and databases "

    Private Shared Function Quote(ByVal name As String) As String
        Return "`" & name.Replace("`", "``") & "`"
    End Function

    ''' <summary>The SQLite text for a T-SQL multi-part name.</summary>
    Public Function Name(ByVal parts As List(Of Token), ByVal t As List(Of Token), ByVal after As Integer) As String
        Dim p As List(Of String) = parts.Select(Function(x) x.Text).ToList()
        Dim prefix As String = ""
        If p.Count >= 3 AndAlso (p(1).Equals("dbo", StringComparison.OrdinalIgnoreCase) OrElse p(1).Equals("sys", StringComparison.OrdinalIgnoreCase) OrElse p(1) = "") Then
            Dim sys As Boolean = p(1).Equals("sys", StringComparison.OrdinalIgnoreCase)
            prefix = SchemaOf(p(0))
            p.RemoveRange(0, 2)
            If sys Then p(0) = SysTable(p(0))
        ElseIf p.Count >= 2 AndAlso p(0).Equals("dbo", StringComparison.OrdinalIgnoreCase) Then
            p.RemoveAt(0)
        ElseIf p.Count >= 2 AndAlso p(0).Equals("sys", StringComparison.OrdinalIgnoreCase) Then
            prefix = SchemaOf("master")
            p.RemoveAt(0)
            p(0) = SysTable(p(0))
        ElseIf p.Count = 1 AndAlso p(0).StartsWith("sys", StringComparison.OrdinalIgnoreCase) AndAlso p(0).Equals("sysdatabases", StringComparison.OrdinalIgnoreCase) Then
            prefix = SchemaOf("master")
        End If
        Return prefix & String.Join(".", p.Select(Function(x) Quote(x)))
    End Function

    Private Shared Function SysTable(ByVal name As String) As String
        Select Case name.ToLowerInvariant()
            Case "databases", "sysdatabases" : Return "sysdatabases"
            Case "sql_logins", "server_principals", "syslogins" : Return "syslogins"
            ' Only the databases and login views are mapped. Any other sys name, such as
            ' sys.tables or sys.objects, raises error 208, though SQL Server provides those
            ' catalog views.
            Case Else : Throw New SqlError(208, "Invalid object name 'sys." & name & "'.")
        End Select
    End Function

    ''' <summary>"" for the current database, else the quoted schema it is attached as.</summary>
    Public Function SchemaOf(ByVal database As String) As String
        If database.Equals(Me.Database, StringComparison.OrdinalIgnoreCase) Then Return ""
        If Not _attached.ContainsKey(database) Then
            Dim file As String = Server.Catalog.FileOf(database)
            If file Is Nothing Then Throw New SqlError(911, "Database '" & database & "' does not exist. Make sure that the name is entered correctly.")
            Using cmd As New SqliteCommand("ATTACH DATABASE @f AS " & Quote(database), Conn)
                cmd.Parameters.AddWithValue("@f", file)
                cmd.ExecuteNonQuery()
            End Using
            _attached(database) = database
        End If
        Return Quote(database) & "."
    End Function

    Public Sub Detach(ByVal database As String)
        If _attached.Remove(database) Then
            Using cmd As New SqliteCommand("DETACH DATABASE " & Quote(database), Conn)
                cmd.ExecuteNonQuery()
            End Using
        End If
    End Sub

#End Region

#Region " Procedures "

    Private Sub ExecStatement(ByVal t As List(Of Token))
        If t.Count > 1 AndAlso t(1).IsSym("(") Then
            Dim e As Integer = Translator.Closing(t, 1)
            ExecuteText(Convert.ToString(Evaluate(t.GetRange(2, e - 2))))
            Return
        End If
        Dim i As Integer = 1
        Dim resultVar As String = Nothing
        If t(i).Kind = TokenKind.Var AndAlso i + 1 < t.Count AndAlso t(i + 1).IsSym("=") Then
            resultVar = t(i).Text
            i += 2
        End If
        Dim nameParts As New List(Of String) From {t(i).Text}
        i += 1
        While i + 1 < t.Count AndAlso t(i).IsSym(".")
            nameParts.Add(t(i + 1).Text)
            i += 2
        End While
        Dim args As New List(Of KeyValuePair(Of String, Object))
        If i < t.Count Then
            For Each part As List(Of Token) In Translator.SplitCommas(t.GetRange(i, t.Count - i))
                If part.Count = 0 Then Continue For
                Dim pname As String = ""
                If part.Count > 2 AndAlso part(0).Kind = TokenKind.Var AndAlso part(1).IsSym("=") Then
                    pname = part(0).Text
                    part = part.GetRange(2, part.Count - 2)
                End If
                If part(part.Count - 1).Is_("OUTPUT") OrElse part(part.Count - 1).Is_("OUT") Then part.RemoveAt(part.Count - 1)
                Dim v As Object
                If part.Count = 1 AndAlso part(0).Kind = TokenKind.Word AndAlso Not part(0).Is_("NULL") Then
                    v = part(0).Text
                Else
                    v = Evaluate(part)
                End If
                args.Add(New KeyValuePair(Of String, Object)(pname, v))
            Next
        End If
        Dim savedReturning As Boolean = _returning, savedValue As Integer = _returnValue
        _procDepth += 1
        Try
            ' Only the last part of the name is used, so a database or schema qualifier in EXEC is
            ' dropped and the procedure is called by its bare name. SQL Server runs the procedure
            ' in the named database and schema.
            CallProcedure(nameParts(nameParts.Count - 1), args)
        Finally
            _procDepth -= 1
        End Try
        If resultVar IsNot Nothing Then SetVariable(resultVar, CLng(_returnValue))
        _returning = savedReturning
        _returnValue = savedValue
    End Sub

    Public Sub CallProcedure(ByVal name As String, ByVal args As List(Of KeyValuePair(Of String, Object)))
        If SystemProcedures.Run(Me, name, args) Then Return
        Routines.RunProcedure(Me, name, args)
    End Sub

    Public Function IsUserFunction(ByVal name As String) As Boolean
        Return Routines.IsFunction(Me, name)
    End Function

    Public Function CallFunction(ByVal name As String, ByVal args As Object()) As Object
        Return Routines.RunFunction(Me, name, args)
    End Function

    ''' <summary>Runs a routine's body with its own variables; returns its RETURN value.</summary>
    Public Function RunBody(ByVal body As String, ByVal bodyVars As Dictionary(Of String, Object), ByVal bodyTypes As Dictionary(Of String, String)) As Integer
        Dim savedVars As Dictionary(Of String, Object) = Vars, savedTypes As Dictionary(Of String, String) = VarTypes
        Vars = bodyVars
        VarTypes = bodyTypes
        _returning = False
        _returnValue = 0
        Try
            ExecuteText(body)
            Return _returnValue
        Finally
            Vars = savedVars
            VarTypes = savedTypes
            _returning = False
        End Try
    End Function

    Private _inFunction As Boolean
    Private _functionValue As Object

    ''' <summary>Runs a scalar function's body; its RETURN gives the value.</summary>
    Public Function RunFunctionBody(ByVal body As String, ByVal bodyVars As Dictionary(Of String, Object), ByVal bodyTypes As Dictionary(Of String, String)) As Object
        Dim saved As Boolean = _inFunction, savedReturn As Integer = _returnValue
        _inFunction = True
        _functionValue = DBNull.Value
        Try
            RunBody(body, bodyVars, bodyTypes)
            Return _functionValue
        Finally
            _inFunction = saved
            _returnValue = savedReturn
        End Try
    End Function

    Public ReadOnly Property Response() As TdsResponse
        Get
            Return _response
        End Get
    End Property

#End Region
End Class
