' Stand-in for Microsoft SQL Server: the master catalog (databases, logins and users), kept in
' master.db of the data folder. Each database is one SQLite file.

Public Class MasterCatalog
    Public ReadOnly MasterFile As String
    Private ReadOnly _lock As New Object
    ''' <summary>The stand-in's record of each column's SQL Server type, in every database.</summary>
    Private Const ColumnsTable As String = "CREATE TABLE IF NOT EXISTS __columns (tbl TEXT COLLATE NOCASE, col TEXT COLLATE NOCASE, ordinal INTEGER, type TEXT, isidentity INTEGER, nullable INTEGER, ispk INTEGER)"

    Public Sub New(ByVal folder As String, ByVal saPassword As String)
        MasterFile = Path.Combine(folder, "master.db")
        Run("CREATE TABLE IF NOT EXISTS sysdatabases (name TEXT PRIMARY KEY COLLATE NOCASE, database_id INTEGER, filename TEXT, create_date TEXT)")
        Run("CREATE TABLE IF NOT EXISTS syslogins (name TEXT PRIMARY KEY COLLATE NOCASE, password TEXT, dbname TEXT, language TEXT)")
        Run("CREATE TABLE IF NOT EXISTS sysusers (dbname TEXT COLLATE NOCASE, name TEXT COLLATE NOCASE, role TEXT, PRIMARY KEY (dbname, name))")
        Run(ColumnsTable)
        ' The master row is rewritten at each start, so its create date is the start time; SQL
        ' Server keeps the date master was created.
        Run("INSERT OR REPLACE INTO sysdatabases VALUES ('master', 1, @f, @d)", "@f", MasterFile, "@d", FormatDate(Now))
        ' Each start sets sa's password to the one passed, replacing the stored one; SQL Server
        ' keeps it across restarts.
        Run("INSERT OR REPLACE INTO syslogins VALUES ('sa', @p, 'master', 'us_english')", "@p", saPassword)
        For Each c As String() In {New String() {"name", "nvarchar(128)"}, New String() {"database_id", "int"}, New String() {"filename", "nvarchar(260)"}, New String() {"create_date", "datetime"}}
            If Scalar("SELECT count(*) FROM __columns WHERE tbl='sysdatabases' AND col=@c", "@c", c(0)).ToString() = "0" Then
                Run("INSERT INTO __columns VALUES ('sysdatabases', @c, 0, @t, 0, 1, 0)", "@c", c(0), "@t", c(1))
            End If
        Next
    End Sub

    Public Function Open(Optional ByVal file As String = Nothing) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & If(file, MasterFile) & ";Version=3;")
        c.Open()
        Using cmd As New SqliteCommand("PRAGMA busy_timeout=10000", c)
            cmd.ExecuteNonQuery()
        End Using
        Return c
    End Function

    Public Sub Run(ByVal sql As String, ByVal ParamArray args() As Object)
        SyncLock _lock
            Using c As SqliteConnection = Open(), cmd As New SqliteCommand(sql, c)
                For i As Integer = 0 To args.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End SyncLock
    End Sub

    Public Function Scalar(ByVal sql As String, ByVal ParamArray args() As Object) As Object
        SyncLock _lock
            Using c As SqliteConnection = Open(), cmd As New SqliteCommand(sql, c)
                For i As Integer = 0 To args.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
                Next
                Dim v As Object = cmd.ExecuteScalar()
                Return If(v Is Nothing, DBNull.Value, v)
            End Using
        End SyncLock
    End Function

    ''' <summary>The file of a database, or Nothing when there is none of that name.</summary>
    Public Function FileOf(ByVal name As String) As String
        Dim v As Object = Scalar("SELECT filename FROM sysdatabases WHERE name=@n", "@n", name)
        Return If(IsDBNull(v), Nothing, CStr(v))
    End Function

    Public Function IdOf(ByVal name As String) As Object
        Return Scalar("SELECT database_id FROM sysdatabases WHERE name=@n", "@n", name)
    End Function

    Public Function NameOf_(ByVal id As Long) As Object
        Return Scalar("SELECT name FROM sysdatabases WHERE database_id=@i", "@i", id)
    End Function

    Public Function CheckLogin(ByVal user As String, ByVal password As String) As Boolean
        Dim v As Object = Scalar("SELECT password FROM syslogins WHERE name=@n", "@n", user)
        Return Not IsDBNull(v) AndAlso CStr(v) = password
    End Function

    Public Function DefaultDatabase(ByVal user As String) As String
        Dim v As Object = Scalar("SELECT dbname FROM syslogins WHERE name=@n", "@n", user)
        Return If(IsDBNull(v), "master", CStr(v))
    End Function

    ''' <summary>
    ''' Whether a login may open a database: sa and Windows logins (DOMAIN\user, administrators of
    ''' this machine) everywhere, others where they are users.
    ''' </summary>
    Public Function MayOpen(ByVal user As String, ByVal database As String) As Boolean
        If String.Equals(user, "sa", StringComparison.OrdinalIgnoreCase) OrElse user.Contains("\"c) OrElse String.Equals(database, "master", StringComparison.OrdinalIgnoreCase) Then Return True
        Return Scalar("SELECT count(*) FROM sysusers WHERE dbname=@d AND name=@n", "@d", database, "@n", user).ToString() <> "0"
    End Function

    Public Sub AddDatabase(ByVal name As String, ByVal file As String)
        SyncLock _lock
            If FileOf(name) IsNot Nothing Then Throw New SqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
            ' Master already has id 1, so the first database added gets 2; SQL Server numbers user
            ' databases from 5, after tempdb, model and msdb.
            Dim id As Object = Scalar("SELECT ifnull(max(database_id), 4) + 1 FROM sysdatabases")
            Run("INSERT INTO sysdatabases VALUES (@n, @i, @f, @d)", "@n", name, "@i", id, "@f", file, "@d", FormatDate(Now))
        End SyncLock
    End Sub

    Public Sub RemoveDatabase(ByVal name As String)
        Run("DELETE FROM sysdatabases WHERE name=@n", "@n", name)
        Run("DELETE FROM sysusers WHERE dbname=@n", "@n", name)
    End Sub

    ''' <summary>Makes a new database file with the stand-in's column catalog.</summary>
    Public Sub CreateFile(ByVal file As String)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Using c As SqliteConnection = Open(file), cmd As New SqliteCommand(ColumnsTable, c)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
