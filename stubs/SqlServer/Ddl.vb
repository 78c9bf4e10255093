' Stand-in for Microsoft SQL Server: data definition (databases, tables, views, indexes,
' users), backup and restore, the system procedures the program calls, and the stored
' procedures and functions of a database.

Public Module Ddl
    Private Function Q(ByVal name As String) As String
        Return "`" & name.Replace("`", "``") & "`"
    End Function

    ''' <summary>The last part of a (multi-part) name at t(i); i moves past it.</summary>
    Public Function ReadName(ByVal t As List(Of Token), ByRef i As Integer) As String
        Dim name As String = t(i).Text
        i += 1
        While i + 1 < t.Count AndAlso t(i).IsSym(".")
            If t(i + 1).IsSym(".") Then
                i += 1
                Continue While
            End If
            name = t(i + 1).Text
            i += 2
        End While
        Return name
    End Function

    Private Function StringAfter(ByVal t As List(Of Token), ByVal word As String, Optional ByVal from As Integer = 0) As String
        For i As Integer = from To t.Count - 3
            If t(i).Is_(word) AndAlso t(i + 1).IsSym("=") AndAlso t(i + 2).Kind = TokenKind.Str Then Return t(i + 2).Text
        Next
        Return Nothing
    End Function

    Public Function LocalPath(ByVal windowsPath As String) As String
        Return windowsPath.Replace("\"c, "/"c)
    End Function

    Private Function Exists(ByVal s As Session, ByVal type As String, ByVal name As String) As Boolean
        Using cmd As New SqliteCommand("SELECT count(*) FROM sqlite_master WHERE type=@t AND name=@n COLLATE NOCASE", s.Conn)
            cmd.Parameters.AddWithValue("@t", type)
            cmd.Parameters.AddWithValue("@n", name)
            Return Convert.ToInt64(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    Private Sub Run(ByVal s As Session, ByVal sql As String, ByVal ParamArray args() As Object)
        Using cmd As New SqliteCommand(sql, s.Conn)
            For k As Integer = 0 To args.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(args(k)), args(k + 1))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#Region " Tables "

    Private Class ColumnDef
        Public Name As String
        Public Type As String
        Public Identity As Boolean
        Public NotNull As Boolean
        Public PrimaryKey As Boolean
        Public DefaultSql As String
    End Class

    Private Function ReadColumn(ByVal s As Session, ByVal d As List(Of Token)) As ColumnDef
        Dim c As New ColumnDef With {.Name = d(0).Text}
        Dim i As Integer = 1
        ' A column with no type, such as name AS expression, is recorded as sql_variant and its
        ' expression is passed over; SQL Server computes it.
        c.Type = If(i < d.Count AndAlso (d(i).Kind = TokenKind.Word OrElse d(i).Kind = TokenKind.Quoted) AndAlso Not d(i).Is_("AS"), ReadType(d, i), "sql_variant")
        While i < d.Count
            Dim x As Token = d(i)
            If x.Is_("IDENTITY") Then
                c.Identity = True
                ' The seed and increment in parentheses are skipped, which SQL Server would
                ' honour.
                If i + 1 < d.Count AndAlso d(i + 1).IsSym("(") Then i = Translator.Closing(d, i + 1)
            ElseIf x.Is_("NOT") AndAlso i + 1 < d.Count AndAlso d(i + 1).Is_("NULL") Then
                c.NotNull = True
                i += 1
            ElseIf x.Is_("PRIMARY") Then
                c.PrimaryKey = True
                c.NotNull = True
                i += 1
            ElseIf x.Is_("CONSTRAINT") OrElse x.Is_("COLLATE") Then
                i += 1
            ElseIf x.Is_("DEFAULT") Then
                Dim e As Integer = i + 1
                If d(e).IsSym("(") Then
                    e = Translator.Closing(d, e)
                ElseIf d(e).IsSym("-") Then
                    e += 1
                ElseIf e + 1 < d.Count AndAlso d(e + 1).IsSym("(") Then
                    e = Translator.Closing(d, e + 1)
                End If
                c.DefaultSql = "(" & New Translator(s).Translate(d, i + 1, e - i) & ")"
                i = e
            ElseIf x.Is_("REFERENCES") OrElse x.Is_("CHECK") Then
                ' Column REFERENCES and CHECK clauses are dropped and not enforced; SQL Server
                ' enforces both.
                While i + 1 < d.Count AndAlso Not d(i + 1).IsSym("(")
                    i += 1
                End While
                If i + 1 < d.Count Then i = Translator.Closing(d, i + 1)
            End If
            i += 1
        End While
        Return c
    End Function

    Private Function SqliteColumn(ByVal c As ColumnDef, ByVal withNotNull As Boolean) As String
        If c.Identity AndAlso c.PrimaryKey Then Return Q(c.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT"
        Dim sb As New StringBuilder(Q(c.Name) & " " & SqliteType(c.Type))
        If c.NotNull AndAlso withNotNull Then sb.Append(" NOT NULL")
        If c.DefaultSql IsNot Nothing Then sb.Append(" DEFAULT ").Append(c.DefaultSql)
        Return sb.ToString()
    End Function

    Private Sub Record(ByVal s As Session, ByVal table As String, ByVal c As ColumnDef, ByVal ordinal As Integer)
        Run(s, "DELETE FROM __columns WHERE tbl=@t AND col=@c", "@t", table, "@c", c.Name)
        Run(s, "INSERT INTO __columns VALUES (@t, @c, @o, @y, @i, @n, @p)", "@t", table, "@c", c.Name, "@o", ordinal, "@y", c.Type, "@i", If(c.Identity, 1, 0), "@n", If(c.NotNull, 0, 1), "@p", If(c.PrimaryKey, 1, 0))
    End Sub

    Public Sub CreateTable(ByVal s As Session, ByVal t As List(Of Token))
        Dim i As Integer = 2
        Dim name As String = ReadName(t, i)
        If name.StartsWith("#") Then Throw New SqlError(102, "Temporary tables are not supported by this stand-in.", 15)
        If Exists(s, "table", name) Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
        Dim e As Integer = Translator.Closing(t, i)
        Dim cols As New List(Of ColumnDef)
        Dim pk As New List(Of String)
        Dim extra As New List(Of String)
        For Each d As List(Of Token) In Translator.SplitCommas(t.GetRange(i + 1, e - i - 1))
            If d.Count = 0 Then Continue For
            Dim k As Integer = 0
            If d(0).Is_("CONSTRAINT") Then k = 2
            ' FOREIGN KEY, CHECK and INDEX entries fall to the empty branch below and are dropped;
            ' SQL Server enforces or builds them.
            If d(k).Is_("PRIMARY") OrElse d(k).Is_("UNIQUE") Then
                Dim open As Integer = d.FindIndex(k, Function(x) x.IsSym("("))
                Dim names As List(Of String) = Translator.SplitCommas(d.GetRange(open + 1, Translator.Closing(d, open) - open - 1)).Select(Function(x) x(0).Text).ToList()
                If d(k).Is_("PRIMARY") Then pk.AddRange(names) Else extra.Add("UNIQUE (" & String.Join(", ", names.Select(AddressOf Q)) & ")")
            ElseIf d(k).Is_("FOREIGN") OrElse d(k).Is_("CHECK") OrElse d(k).Is_("INDEX") Then
            Else
                cols.Add(ReadColumn(s, d))
            End If
        Next
        For Each c As ColumnDef In cols
            If pk.Contains(c.Name, StringComparer.OrdinalIgnoreCase) Then
                c.PrimaryKey = True
                c.NotNull = True
            End If
        Next
        ' An identity column becomes the SQLite key even if not declared one, and other declared
        ' key columns become only UNIQUE; SQL Server keeps the declared key.
        Dim identity As ColumnDef = cols.FirstOrDefault(Function(c) c.Identity)
        If identity IsNot Nothing Then
            Dim otherKeys As List(Of ColumnDef) = cols.Where(Function(c) c.PrimaryKey AndAlso c IsNot identity).ToList()
            If otherKeys.Count > 0 Then extra.Add("UNIQUE (" & String.Join(", ", otherKeys.Select(Function(c) Q(c.Name))) & ")")
            identity.PrimaryKey = True
        End If
        Dim keys As List(Of ColumnDef) = cols.Where(Function(c) c.PrimaryKey).ToList()
        Dim defs As New List(Of String)
        For Each c As ColumnDef In cols
            defs.Add(SqliteColumn(c, True))
        Next
        If identity Is Nothing AndAlso keys.Count > 0 Then defs.Add("PRIMARY KEY (" & String.Join(", ", keys.Select(Function(c) Q(c.Name))) & ")")
        defs.AddRange(extra)
        Run(s, "CREATE TABLE " & Q(name) & " (" & String.Join(", ", defs) & ")")
        For k As Integer = 0 To cols.Count - 1
            If identity IsNot Nothing AndAlso cols(k) IsNot identity AndAlso cols(k).PrimaryKey Then cols(k).PrimaryKey = False
            Record(s, name, cols(k), k + 1)
        Next
    End Sub

    Public Sub AlterTable(ByVal s As Session, ByVal t As List(Of Token))
        Dim i As Integer = 2
        Dim name As String = ReadName(t, i)
        If i >= t.Count Then Return
        ' Only adding columns does anything: added constraints, keys and defaults, ALTER COLUMN,
        ' DROP COLUMN and other forms return with no effect and no error, where SQL Server carries
        ' them out.
        If t(i).Is_("ADD") Then
            i += 1
            If t(i).Is_("CONSTRAINT") OrElse t(i).Is_("PRIMARY") OrElse t(i).Is_("FOREIGN") OrElse t(i).Is_("UNIQUE") OrElse t(i).Is_("CHECK") OrElse t(i).Is_("DEFAULT") Then Return
            If t(i).Is_("COLUMN") Then i += 1
            Dim count As New SqliteCommand("SELECT count(*) FROM __columns WHERE tbl=@t", s.Conn)
            count.Parameters.AddWithValue("@t", name)
            Dim ordinal As Long = Convert.ToInt64(count.ExecuteScalar())
            For Each d As List(Of Token) In Translator.SplitCommas(t.GetRange(i, t.Count - i))
                Dim c As ColumnDef = ReadColumn(s, d)
                ' Without a default, NOT NULL is left off, so the column takes nulls though
                ' __columns records it as not nullable; SQL Server keeps the rule.
                Run(s, "ALTER TABLE " & Q(name) & " ADD COLUMN " & SqliteColumn(c, c.DefaultSql IsNot Nothing))
                ordinal += 1
                Record(s, name, c, CInt(ordinal))
            Next
        End If
    End Sub

    Public Sub CreateView(ByVal s As Session, ByVal t As List(Of Token))
        Dim i As Integer = 2
        Dim name As String = ReadName(t, i)
        ' Anything between the name and AS, such as a column list, is skipped; SQL Server would
        ' rename the view's columns by the list.
        Dim asAt As Integer = t.FindIndex(i, Function(x) x.Is_("AS"))
        Dim body As New List(Of Token)(t.GetRange(asAt + 1, t.Count - asAt - 1))
        While body.Count > 0 AndAlso body(body.Count - 1).IsSym(";")
            body.RemoveAt(body.Count - 1)
        End While
        Run(s, "CREATE VIEW " & Q(name) & " AS " & New Translator(s).Translate(body))
    End Sub

    Public Sub Drop(ByVal s As Session, ByVal t As List(Of Token), ByVal quiet As Boolean)
        Dim kind As String = t(1).Upper
        Dim i As Integer = 2
        Dim ifExists As Boolean = quiet
        If i + 1 < t.Count AndAlso t(i).Is_("IF") AndAlso t(i + 1).Is_("EXISTS") Then
            ifExists = True
            i += 2
        End If
        For Each part As List(Of Token) In Translator.SplitCommas(t.GetRange(i, t.Count - i))
            Dim k As Integer = 0
            Dim name As String = ReadName(part, k)
            Select Case kind
                Case "DATABASE" : DropDatabase(s, name)
                Case "TABLE", "VIEW"
                    If Not Exists(s, kind.ToLowerInvariant(), name) Then
                        If ifExists Then Continue For
                        Throw New SqlError(3701, "Cannot drop the " & kind.ToLowerInvariant() & " '" & name & "', because it does not exist or you do not have permission.")
                    End If
                    Run(s, "DROP " & kind & " " & Q(name))
                    If kind = "TABLE" Then Run(s, "DELETE FROM __columns WHERE tbl=@t", "@t", name)
                Case "PROCEDURE", "PROC", "FUNCTION", "TRIGGER" : Routines.Remove(s, name, ifExists)
                Case Else : Throw New SqlError(156, "Incorrect syntax near the keyword 'DROP'.")
            End Select
        Next
    End Sub

#End Region

#Region " Databases "

    Public Sub CreateDatabase(ByVal s As Session, ByVal t As List(Of Token))
        Dim name As String = t(2).Text
        If Server.Catalog.FileOf(name) IsNot Nothing Then Throw New SqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
        Dim file As String = StringAfter(t, "FILENAME")
        file = If(file Is Nothing, Path.Combine(Server.DataFolder, name & ".mdf"), LocalPath(file))
        Server.Catalog.CreateFile(file)
        Server.Catalog.AddDatabase(name, file)
    End Sub

    Public Sub DropDatabase(ByVal s As Session, ByVal name As String)
        Dim file As String = Server.Catalog.FileOf(name)
        If file Is Nothing OrElse name.Equals("master", StringComparison.OrdinalIgnoreCase) Then
            Throw New SqlError(3701, "Cannot drop the database '" & name & "', because it does not exist or you do not have permission.")
        End If
        If name.Equals(s.Database, StringComparison.OrdinalIgnoreCase) Then
            Throw New SqlError(3702, "Cannot drop database """ & name & """ because it is currently in use.")
        End If
        s.Detach(name)
        Server.Catalog.RemoveDatabase(name)
        For Each f As String In {file, file & "-journal", file & "-wal", file & "-shm"}
            If IO.File.Exists(f) Then IO.File.Delete(f)
        Next
    End Sub

    Public Sub Backup(ByVal s As Session, ByVal t As List(Of Token))
        Dim name As String = t(2).Text
        Dim source As String = Server.Catalog.FileOf(name)
        If source Is Nothing Then Throw New SqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        Dim target As String = LocalPath(StringAfter(t, "DISK"))
        ' Each backup replaces any file at the target; SQL Server by default appends a backup set
        ' to the device.
        If IO.File.Exists(target) Then IO.File.Delete(target)
        Using c As SqliteConnection = Server.Catalog.Open(source), cmd As New SqliteCommand("VACUUM INTO @f", c)
            cmd.Parameters.AddWithValue("@f", target)
            cmd.ExecuteNonQuery()
        End Using
        s.Response.Message(False, 3014, 0, "BACKUP DATABASE successfully processed.")
    End Sub

    Public Sub Restore(ByVal s As Session, ByVal t As List(Of Token))
        Dim name As String = t(2).Text
        Dim source As String = LocalPath(StringAfter(t, "DISK"))
        If Not IO.File.Exists(source) Then Throw New SqlError(3201, "Cannot open backup device '" & source & "'. Operating system error 2(The system cannot find the file specified.).")
        ' A backup here is a database file (BACKUP writes one): any other file is refused.
        Dim head(15) As Byte
        Using f As FileStream = IO.File.OpenRead(source) : f.Read(head, 0, 16) : End Using
        If System.Text.Encoding.ASCII.GetString(head) <> "SQLite format 3" & ChrW(0) Then Throw New SqlError(3241, "The media family on device '" & source & "' is incorrectly formed. SQL Server cannot process this media family.")
        Dim moveAt As Integer = t.FindIndex(Function(x) x.Is_("MOVE"))
        Dim target As String = Nothing
        If moveAt >= 0 Then
            Dim toAt As Integer = t.FindIndex(moveAt, Function(x) x.Is_("TO"))
            ' Only the first MOVE ... TO path is used and its logical name is unchecked; SQL
            ' Server moves each named file.
            target = LocalPath(t(toAt + 1).Text)
        End If
        Dim existing As String = Server.Catalog.FileOf(name)
        If existing IsNot Nothing Then
            If Not t.Any(Function(x) x.Is_("REPLACE")) Then Throw New SqlError(3154, "The backup set holds a backup of a database other than the existing '" & name & "' database.")
            If name.Equals(s.Database, StringComparison.OrdinalIgnoreCase) Then Throw New SqlError(3101, "Exclusive access could not be obtained because the database is in use.")
            DropDatabase(s, name)
        End If
        If target Is Nothing Then target = If(existing, Path.Combine(Server.DataFolder, name & ".mdf"))
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        IO.File.Copy(source, target, True)
        Server.Catalog.AddDatabase(name, target)
        s.Response.Message(False, 3014, 0, "RESTORE DATABASE successfully processed.")
    End Sub

    Public Sub CreateUser(ByVal s As Session, ByVal t As List(Of Token))
        Dim user As String = t(2).Text
        Dim forAt As Integer = t.FindIndex(Function(x) x.Is_("LOGIN"))
        Dim login As String = If(forAt > 0, t(forAt + 1).Text, user)
        If IsDBNull(Server.Catalog.Scalar("SELECT name FROM syslogins WHERE name=@n", "@n", login)) Then Throw New SqlError(15007, "'" & login & "' is not a valid login or you do not have permission.")
        AddUser(s.Database, user)
    End Sub

    Public Sub AddUser(ByVal database As String, ByVal user As String)
        If Server.Catalog.Scalar("SELECT count(*) FROM sysusers WHERE dbname=@d AND name=@n", "@d", database, "@n", user).ToString() <> "0" Then
            Throw New SqlError(15023, "User, group, or role '" & user & "' already exists in the current database.")
        End If
        Server.Catalog.Run("INSERT INTO sysusers VALUES (@d, @n, '')", "@d", database, "@n", user)
    End Sub

    Public Sub AddLogin(ByVal name As String, ByVal password As String, ByVal database As String)
        If Not IsDBNull(Server.Catalog.Scalar("SELECT name FROM syslogins WHERE name=@n", "@n", name)) Then
            Throw New SqlError(15025, "The server principal '" & name & "' already exists.")
        End If
        ' The language is always us_english; sp_addlogin's @deflanguage is not read, which SQL
        ' Server stores.
        Server.Catalog.Run("INSERT INTO syslogins VALUES (@n, @p, @d, 'us_english')", "@n", name, "@p", password, "@d", database)
    End Sub

#End Region

    Public Sub CreateRoutine(ByVal s As Session, ByVal t As List(Of Token), ByVal replace As Boolean)
        Routines.Create(s, t, replace)
    End Sub
End Module

''' <summary>The system procedures the program calls.</summary>
Public Module SystemProcedures
    Private Function Arg(ByVal args As List(Of KeyValuePair(Of String, Object)), ByVal index As Integer, ByVal name As String) As Object
        For Each a As KeyValuePair(Of String, Object) In args
            If a.Key.Equals(name, StringComparison.OrdinalIgnoreCase) Then Return a.Value
        Next
        If index < args.Count AndAlso args(index).Key = "" Then Return args(index).Value
        Return DBNull.Value
    End Function

    Private Function Col(ByVal name As String, Optional ByVal type As String = "nvarchar(128)") As TdsColumn
        Dim c As TdsColumn = Types.FromDeclared(type)
        c.Name = name
        Return c
    End Function

    Public Function Run(ByVal s As Session, ByVal name As String, ByVal args As List(Of KeyValuePair(Of String, Object))) As Boolean
        Select Case name.ToLowerInvariant()
            Case "sp_executesql"
                Dim vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                ' The definitions in the second argument are not read and values keep the names
                ' they came with, so one passed by position is not matched to its parameter as in
                ' SQL Server.
                For k As Integer = 2 To args.Count - 1
                    vars(args(k).Key) = args(k).Value
                Next
                s.RunBody(CStr(args(0).Value), vars, New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase))
            Case "sp_helpdb"
                Dim only As Object = Arg(args, 0, "@dbname")
                Dim rows As New List(Of Object())
                Using c As SqliteConnection = Server.Catalog.Open(), cmd As New SqliteCommand("SELECT name, database_id, create_date FROM sysdatabases WHERE @n IS NULL OR name=@n ORDER BY name", c)
                    cmd.Parameters.AddWithValue("@n", only)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            ' Size, owner, status and compatibility level are fixed for every
                            ' database here; SQL Server reports each database's own.
                            rows.Add(New Object() {r(0), "     2.00 MB", "sa", r(1), r(2), "Status=ONLINE", 90L})
                        End While
                    End Using
                End Using
                s.SendRows(New List(Of TdsColumn) From {Col("name"), Col("db_size", "nvarchar(13)"), Col("owner"), Col("dbid", "smallint"), Col("created", "nvarchar(11)"), Col("status", "nvarchar(600)"), Col("compatibility_level", "tinyint")}, rows)
            Case "sp_helplogins"
                Dim pattern As Object = Arg(args, 0, "@LoginNamePattern")
                Dim rows As New List(Of Object())
                Using c As SqliteConnection = Server.Catalog.Open(), cmd As New SqliteCommand("SELECT name, dbname, language FROM syslogins WHERE @n IS NULL OR name LIKE @n", c)
                    cmd.Parameters.AddWithValue("@n", pattern)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            ' AUser and ARemote are fixed, there is no SID column and no second
                            ' result set of each login's users, which SQL Server sends.
                            rows.Add(New Object() {r(0), r(1), r(2), "yes", "no"})
                        End While
                    End Using
                End Using
                s.SendRows(New List(Of TdsColumn) From {Col("LoginName"), Col("DefDBName"), Col("DefLangName"), Col("AUser", "char(5)"), Col("ARemote", "char(7)")}, rows)
            Case "sp_addlogin"
                Ddl.AddLogin(CStr(Arg(args, 0, "@loginame")), Convert.ToString(Arg(args, 1, "@passwd")), If(IsDBNull(Arg(args, 2, "@defdb")), "master", CStr(Arg(args, 2, "@defdb"))))
            Case "sp_addrolemember"
                Dim member As String = CStr(Arg(args, 1, "@membername"))
                If Server.Catalog.Scalar("SELECT count(*) FROM sysusers WHERE dbname=@d AND name=@n", "@d", s.Database, "@n", member).ToString() = "0" Then
                    Throw New SqlError(15410, "User or role '" & member & "' does not exist in this database.")
                End If
                ' A user holds one role, replaced by each call, and the role name is unchecked;
                ' SQL Server adds the user to every role named and refuses unknown ones.
                Server.Catalog.Run("UPDATE sysusers SET role=@r WHERE dbname=@d AND name=@n", "@r", Arg(args, 0, "@rolename"), "@d", s.Database, "@n", member)
            Case Else
                Return False
        End Select
        Return True
    End Function
End Module
