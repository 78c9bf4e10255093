' Sets up and manages the local SQL Server databases that hold each firm's data. It detects or
' launches an Express setup, creates a firm database, runs the schema script into it, gives logins
' access, copies definition tables between firms and restores backups. A firm name becomes a
' database name by prefixing FirmaTAG, and identifiers and literals placed in SQL text go through
' QuoteName and QuoteLiteral. Most methods open their own sa connection to master, but
' TransferDataDefinitions and RestoreDatabase also use sConBag, a shared connection kept
' elsewhere. CreateUser and TransferUserAccont switch into the firm database with Use, so that
' database must already exist; most failures surface as a message box and a False result.
Imports System.Data.SqlClient
Imports System.Text
Imports Microsoft.Win32

Module mdlSQLServer

#Region " Declarations "

    ''' <summary>
    ''' Prefixed to every firm name by the database methods below, so firm "01" maps to the database
    ''' cSite301 and to files and a temporary script named from it.
    ''' </summary>
    Public Const FirmaTAG As String = "cSite3"
    ''' <summary>
    ''' Installer settings read only by BuildCommandLine; nothing in this module assigns them after
    ''' initialization, so the setup command line is the same on every call.
    ''' </summary>
    Dim instanceName As String = "MSSQLSERVER"
    Dim installSqlDir As String = ""
    Dim installSqlSharedDir As String = ""
    Dim installSqlDataDir As String = ""
    Dim addLocal As String = "All"
    Dim sqlAutoStart As Boolean = True
    Dim sqlBrowserAutoStart As Boolean = False
    Dim sqlBrowserAccount As String = ""
    Dim sqlBrowserPassword As String = ""
    Dim sqlAccount As String = ""
    Dim sqlPassword As String = ""
    Dim sqlSecurityMode As Boolean = True
    Dim saPassword As String = "SA_PASSWORD_PLACEHOLDER"
    Dim sqlCollation As String = ""
    Dim disableNetworkProtocols As Boolean = False
    Dim errorReporting As Boolean = True

    ''' <summary>
    ''' Setup executable looked for under the application folder; InstallExpress refuses to run when
    ''' it is absent.
    ''' </summary>
    Dim sqlExpressSetupFileLocation As String = My.Application.Info.DirectoryPath & "\Kur\SQLExpress\sqlexpr32.exe"
    ''' <summary>
    ''' Schema script that ExecuteDatabaseScript reads and rewrites per firm by replacing each "{0}"
    ''' with the database name.
    ''' </summary>
    Public MainScript As String = My.Application.Info.DirectoryPath & "\Database.sql"

#End Region

#Region " Install "

    ''' <summary>
    ''' Looks under the local machine's SQL Server registry key for a subkey starting with "MSSQL."
    ''' whose Setup\Edition value is "Express Edition", returning True at the first match; if the
    ''' loop ends without one, the function falls through to the Boolean default of False.
    ''' </summary>
    Public Function IsExpressInstalled() As Boolean
        Try
            Using products As Microsoft.Win32.RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Microsoft SQL Server\", False)
                If IsDBNull(products) Then
                    Return False
                End If

                Dim keyNames As String() = products.GetSubKeyNames
                If keyNames.Length = 0 Then
                    Return False
                End If

                For Each keyName As String In keyNames
                    If keyName.StartsWith("MSSQL.") Then
                        Using key As Microsoft.Win32.RegistryKey = products.OpenSubKey(keyName & "\Setup\", False)
                            ' The comparison is exact and case-sensitive, so any other edition
                            ' string counts as not installed.
                            If key.GetValue("Edition").ToString = "Express Edition" Then
                                Return True
                            End If
                        End Using
                    End If
                Next
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the result of Process.Start, which tells only whether setup was launched; it does
    ''' not wait for the install to finish or report its outcome.
    ''' </summary>
    Public Function InstallExpress() As Boolean
        If Not IO.File.Exists(sqlExpressSetupFileLocation) Then
            MsgBox("SQL Server 2005 Express Kurulumu bulunamadı.", MsgBoxStyle.Critical)
            Return False
        Else
            Dim setup As New Process
            setup.StartInfo.FileName = sqlExpressSetupFileLocation
            setup.StartInfo.Arguments = "/qb " & BuildCommandLine()
            setup.StartInfo.UseShellExecute = False
            Return setup.Start
        End If
    End Function

    ''' <summary>
    ''' Builds the unattended setup options: each text option is written only when its field is
    ''' non-empty, while the auto-start, network protocol and error reporting flags are always
    ''' written as 1 or 0.
    ''' </summary>
    Private Function BuildCommandLine() As String
        Dim sb As New StringBuilder

        If Not String.IsNullOrEmpty(instanceName) Then sb.Append("INSTANCENAME=""").Append(instanceName).Append(""" ")
        ' The directory options close with a backslash before the quote, so an installSqlDir of
        ' C:\SQL would produce INSTALLSQLDIR="C:\SQL\".
        If Not String.IsNullOrEmpty(installSqlDir) Then sb.Append("INSTALLSQLDIR=""").Append(installSqlDir).Append("\"" ")
        If Not String.IsNullOrEmpty(installSqlSharedDir) Then sb.Append("INSTALLSQLSHAREDDIR=""").Append(installSqlSharedDir).Append("\"" ")
        If Not String.IsNullOrEmpty(installSqlDataDir) Then sb.Append(" INSTALLSQLDATADIR=""").Append(installSqlDataDir).Append("\"" ")
        If Not String.IsNullOrEmpty(addLocal) Then sb.Append(" ADDLOCAL=""").Append(addLocal).Append(""" ")

        ' With the current field values the output holds INSTANCENAME="MSSQLSERVER",
        ' ADDLOCAL="All", SQLAUTOSTART=1 and SQLBROWSERAUTOSTART=0, and skips every empty
        ' directory, account and collation option.
        If sqlAutoStart = True Then sb.Append(" SQLAUTOSTART=1") Else sb.Append(" SQLAUTOSTART=0")
        If sqlBrowserAutoStart = True Then sb.Append(" SQLBROWSERAUTOSTART=1") Else sb.Append(" SQLBROWSERAUTOSTART=0")
        If Not String.IsNullOrEmpty(sqlBrowserAccount) Then sb.Append("SQLBROWSERACCOUNT=""").Append(sqlBrowserAccount).Append(""" ")
        If Not String.IsNullOrEmpty(sqlBrowserPassword) Then sb.Append("SQLBROWSERPASSWORD=""").Append(sqlBrowserPassword).Append(""" ")
        If Not String.IsNullOrEmpty(sqlAccount) Then sb.Append(" SQLACCOUNT=""").Append(sqlAccount).Append(""" ")
        If Not String.IsNullOrEmpty(sqlPassword) Then sb.Append(" SQLPASSWORD=""").Append(sqlPassword).Append(""" ")

        ' SECURITYMODE is left out entirely when sqlSecurityMode is False, whereas SAPWD depends
        ' only on saPassword being non-empty.
        If sqlSecurityMode Then sb.Append(" SECURITYMODE=SQL")
        If Not String.IsNullOrEmpty(saPassword) Then sb.Append(" SAPWD=""").Append(saPassword).Append(""" ")

        If Not String.IsNullOrEmpty(sqlCollation) Then sb.Append(" SQLCOLLATION=""").Append(sqlCollation).Append(""" ")

        If disableNetworkProtocols = True Then sb.Append(" DISABLENETWORKPROTOCOLS=1") Else sb.Append(" DISABLENETWORKPROTOCOLS=0")
        If errorReporting = True Then sb.Append(" ERRORREPORTING=1") Else sb.Append(" ERRORREPORTING=0")

        Return sb.ToString
    End Function

#End Region

#Region " Create Database "

    ''' <summary>
    ''' Wraps an identifier in brackets and doubles each closing bracket, so a]b becomes [a]]b]; the
    ''' database and login names put into Use, Create User and RESTORE text go through this.
    ''' </summary>
    Private Function QuoteName(ByVal name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Builds a Unicode string literal with single quotes doubled, so O'Hara becomes N'O''Hara';
    ''' used for file paths and for names that SQL expects as strings.
    ''' </summary>
    Private Function QuoteLiteral(ByVal value As String) As String
        Return "N'" & value.Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' Creates the firm database after asking twice for confirmation when it already exists; one
    ''' batch drops any existing copy and creates the new one with the Turkish_CI_AS collation.
    ''' </summary>
    Public Function CreateDatabase(ByVal strFirma As String) As Boolean
        ' {0} is the database name as a literal for DB_ID, {1} the bracketed name used by DROP and
        ' CREATE, {2} and {4} the logical data and log names, {3} and {5} the file paths as
        ' literals.
        Dim stq As String = "IF DB_ID ({0}) IS NOT NULL DROP DATABASE {1} " & _
                            "CREATE DATABASE {1}  " & _
                            "ON (NAME = {2}, FILENAME = {3}) " & _
                            "LOG ON (NAME = {4}, FILENAME = {5})  " & _
                            "COLLATE Turkish_CI_AS"
        Dim sConSql As New SqlConnection("Data Source=(local);Initial Catalog=master; User ID=sa;Password=SA_PASSWORD_PLACEHOLDER;")

        Try
            Cursor.Current = Cursors.WaitCursor
            ' For strFirma "01" this gives cSite301, with files Data\cSite301_Data.mdf and
            ' Data\cSite301_log.ldf under the application folder.
            Dim strDb As String = FirmaTAG + strFirma
            Dim datFilePath As String = My.Application.Info.DirectoryPath & "\Data\" & strDb & "_Data.mdf"
            Dim logFilePath As String = My.Application.Info.DirectoryPath & "\Data\" & strDb & "_log.ldf"
            Dim dataNAME As String = strDb & "_Data"
            Dim logNAME As String = strDb & "_log"

            sConSql.Close()
            sConSql.Open()

            ' DB_ID returns NULL for an unknown database, so a non-null result means the firm
            ' already exists.
            Dim sCommandSql As New SqlCommand("Select DB_ID(@name)", sConSql)
            sCommandSql.Parameters.AddWithValue("@name", strDb)
            If Not IsDBNull(sCommandSql.ExecuteScalar()) Then
                ' Answering No to either prompt closes the connection and leaves through Exit
                ' Function, which returns the Boolean default of False.
                If MsgBox("Bu isimde daha önceden bir firma tanımlanmış. Devam ederseniz eski firma SİLİNECEK ve yeniden olşturulacaktır. Devam etmek istiyor musunuz?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Firma Onay") = MsgBoxResult.No Then sConSql.Close() : Exit Function
                If MsgBox("Firmanız SİLİNECEKTİR. Devam etmek istiyor musunuz?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Firma Onay") = MsgBoxResult.No Then sConSql.Close() : Exit Function
            End If

            stq = String.Format(stq, QuoteLiteral(strDb), QuoteName(strDb), QuoteName(dataNAME), QuoteLiteral(datFilePath), QuoteName(logNAME), QuoteLiteral(logFilePath))

            ' CREATE DATABASE fails if the folder for its files does not exist, so the Data folder
            ' is made before the batch runs.
            If Not IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Data\") Then
                IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Data\")
            End If

            ' The command object is reused, so the @name parameter from the existence check is
            ' removed before the DDL text, which has no parameters, is run.
            sCommandSql.Parameters.Clear()
            sCommandSql.CommandText = stq
            sCommandSql.ExecuteNonQuery()
            sConSql.Close()
            Return True
        Catch Ex As Exception
            Cursor.Current = Cursors.Default
            sConSql.Close()
            MsgBox(Ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes a per-firm copy of MainScript with each "{0}" replaced by the database name, runs it
    ''' through osql as sa and deletes the copy after osql exits.
    ''' </summary>
    Public Function ExecuteDatabaseScript(ByVal strFirma As String) As Boolean
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim strDatabaseText As String = System.IO.File.ReadAllText(MainScript, System.Text.Encoding.GetEncoding(1254))
            strDatabaseText = strDatabaseText.Replace("{0}", FirmaTAG + strFirma)
            Dim strTempFile As String = My.Application.Info.DirectoryPath & "\" & FirmaTAG & strFirma & ".sql"
            IO.File.WriteAllText(strTempFile, strDatabaseText, System.Text.Encoding.GetEncoding(857))

            ' No -S option is passed, so osql connects to the default server on the local machine;
            ' the path is quoted because the application folder may contain spaces.
            Dim args As String = " -U sa -P SA_PASSWORD_PLACEHOLDER -i """ & strTempFile & """"

            Dim process As New Process
            With process
                .StartInfo.FileName = "osql.exe"
                .StartInfo.CreateNoWindow = True
                .StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                .StartInfo.Arguments = args
                .Start()

                ' Blocks the calling thread until the script finishes; the method returns True
                ' once osql exits, whatever exit code it ends with.
                .WaitForExit()

            End With

            If IO.File.Exists(strTempFile) Then IO.File.Delete(strTempFile)
            Return True
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps an existing server login into the firm database as a user and adds it to db_owner; an
    ''' empty User shows a message and exits with the default False.
    ''' </summary>
    Public Function TransferUserAccont(ByVal DatabaseName As String, ByVal User As String) As Boolean
        Dim sConSqlTemp As New SqlConnection("Data Source=(local);Initial Catalog=master; User ID=sa;Password=SA_PASSWORD_PLACEHOLDER;")
        Try
            If User = "" Then
                MsgBox("Geçerli bir kullanıcı ve şifre bulnamadı. Kullanıcı bilgisi aktarılamadı.", MsgBoxStyle.Critical)
                Exit Function
            End If

            ' sa already owns every database as dbo, so no user is created for it and the call
            ' counts as success.
            If LCase(User) = "sa" Then
                Return True
            End If
            Cursor.Current = Cursors.WaitCursor
            DatabaseName = FirmaTAG & DatabaseName
            sConSqlTemp.Close()
            sConSqlTemp.Open()
            Dim sCommandSql As SqlCommand
            ' Create User For Login fails if the login does not exist, which ends in the Catch
            ' with False.
            Dim strQry As String = "Use " & QuoteName(DatabaseName) & " " & _
                                    "Create User " & QuoteName(User) & " For Login " & QuoteName(User)

            sCommandSql = New SqlCommand(strQry, sConSqlTemp)
            sCommandSql.ExecuteNonQuery()

            ' The Use in the previous batch stays in effect on this connection, so
            ' sp_addrolemember runs inside the firm database.
            sCommandSql.CommandText = "EXEC sp_addrolemember N'db_owner', @user"
            sCommandSql.Parameters.AddWithValue("@user", User)
            sCommandSql.ExecuteNonQuery()
            sConSqlTemp.Close()
            Return True
        Catch Ex As Exception
            sConSqlTemp.Close()
            Cursor.Current = Cursors.Default
            MsgBox(Ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ensures a login named User exists, creating it with PassWord, the firm database as default
    ''' and Turkish as default language, then maps it into that database as a db_owner user.
    ''' </summary>
    Public Function CreateUser(ByVal DatabaseName As String, ByVal User As String, ByVal PassWord As String) As Boolean
        Dim sConSql As New SqlConnection("Data Source=(local);Initial Catalog=master; User ID=sa;Password=SA_PASSWORD_PLACEHOLDER;")
        Try
            Cursor.Current = Cursors.WaitCursor
            DatabaseName = FirmaTAG & DatabaseName
            sConSql.Close()
            sConSql.Open()
            Dim sCommandSql As New SqlCommand("EXECUTE sp_helplogins @user", sConSql)
            sCommandSql.Parameters.AddWithValue("@user", User)
            ' An empty result from sp_helplogins is taken to mean the login is missing; the reader
            ' must be closed before another command can run on the same connection.
            Dim sReader As SqlDataReader = sCommandSql.ExecuteReader(), sQuery As String = "EXECUTE sp_addlogin @loginame = @user, " & "@passwd = @pass, @defdb = @db, @deflanguage = 'Turkish'"
            If Not sReader.Read() Then
                sReader.Close()
                sCommandSql = New SqlCommand(sQuery, sConSql)
                sCommandSql.Parameters.AddWithValue("@user", User)
                sCommandSql.Parameters.AddWithValue("@pass", PassWord)
                sCommandSql.Parameters.AddWithValue("@db", DatabaseName)
                sCommandSql.ExecuteNonQuery()
            End If
            sReader.Close()

            sQuery = "Use " & QuoteName(DatabaseName) & " " & "Create User " & QuoteName(User) & " For Login " & QuoteName(User)
            sCommandSql.CommandText = sQuery
            sCommandSql.ExecuteNonQuery()
            ' @user is already bound in either path: on the existing command from sp_helplogins,
            ' or on the sp_addlogin command built when the login was missing.
            sCommandSql.CommandText = "Use " & QuoteName(DatabaseName) & " EXEC sp_addrolemember N'db_owner', @user"
            sCommandSql.ExecuteNonQuery()
            sConSql.Close()
            Return True
        Catch Ex As Exception
            sConSql.Close()
            Cursor.Current = Cursors.Default
            MsgBox(Ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region " Transfer Data "

    ''' <summary>
    ''' Copies the firm's definition tables (accounts, stock, depots, cash boxes, banks, bank names
    ''' and POS interest rates) from one firm database into another through sConBag, which must
    ''' already be open; the function has no declared type, so it returns a boxed Boolean.
    ''' </summary>
    Public Function TransferDataDefinitions(ByVal SourceDatabase As String, ByVal DestinationDatabase As String)
        Dim sQuery As String
        Dim sCommandSql As SqlCommand
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Both names become bracketed database names, so SourceDatabase "01" is used as
            ' [cSite301] in the three-part FROM references.
            SourceDatabase = QuoteName(FirmaTAG & SourceDatabase)
            DestinationDatabase = QuoteName(FirmaTAG & DestinationDatabase)

            'tblCariler
            sQuery = "Use {0} insert into tblCari(CariID, Adi, Yetkili, Grup, Grup2, Donem, Vade, Adres, Semt, Telefon, Mobil, Fax, VergiDairesi, VergiNo, email, FiyatGrubu, Tipi, " & _
                                                 "MaxBakiye, GunlukFaiz, AylikFaiz, Resim, Aciklama, AciklamaGoster, UrunAdi, TarlaMiktari, BelgeTarihi, BelgeNo, Gorevi, Maasi, MaasTipi, " & _
                                                 "GirisTarihi, CikisTarihi, UserID, ProcessDate, Silindi) " & _
                    "SELECT     CariID, Adi, Yetkili, Grup, Grup2, Donem, Vade, Adres, Semt, Telefon, Mobil, Fax, VergiDairesi, VergiNo, email, FiyatGrubu, " & _
                               "Tipi, MaxBakiye,  GunlukFaiz, AylikFaiz, Resim, Aciklama, AciklamaGoster, UrunAdi, TarlaMiktari, BelgeTarihi, BelgeNo, Gorevi, Maasi, MaasTipi, " & _
                               "GirisTarihi, CikisTarihi, UserID, ProcessDate, Silindi  " & _
                    "FROM {1}.dbo.tblCari"
            sQuery = String.Format(sQuery, DestinationDatabase, SourceDatabase)

            ' Each statement switches to the destination with Use and reads the source by its
            ' three-part name; the tables run one by one without a transaction, so a failure
            ' leaves the tables already copied in place.
            sCommandSql = New SqlCommand(sQuery, sConBag)
            sCommandSql.ExecuteNonQuery()

            ' Lets the UI process pending messages between the first and second copy.
            My.Application.DoEvents()

            'tblStok
            sQuery = "Use {0} insert into tblStok(StokID, StokUstID, Firma, Adi, Tipi, Grup, Grup2, Birimi, Kdv, KdvDahil, Alis, " & _
                                                "Fiyat1, Fiyat2, Fiyat3, Fiyat4, " & _
                                                 "Kar, Iskonto1, Iskonto2, Iskonto3, Reyon, Minimum, Standart, " & _
                                                 "Ambalaji, Aciklama, Tartili, " & _
                                                 "IlacGrubu, AktifMadde, MaddeMiktari, RuhsatTarihi, RuhsatNo, Formulasyonu, Ilac, " & _
                                                 "UserID, ProcessDate, Silindi) " & _
                     "Select StokID, StokUstID, Firma, Adi, Tipi, Grup, Grup2, Birimi, Kdv, KdvDahil, Alis, " & _
                                "Fiyat1, Fiyat2, Fiyat3, Fiyat4, " & _
                                "Kar, Iskonto1, Iskonto2, Iskonto3, Reyon, Minimum, Standart, " & _
                                "Ambalaji, Aciklama, Tartili, " & _
                                "IlacGrubu, AktifMadde, MaddeMiktari, RuhsatTarihi, RuhsatNo, Formulasyonu, Ilac, " & _
                                "UserID, ProcessDate, Silindi " & _
                    "from {1}.dbo.tblStok"
            sQuery = String.Format(sQuery, DestinationDatabase, SourceDatabase)
            sCommandSql.CommandText = sQuery
            sCommandSql.ExecuteNonQuery()

            'tblDepo
            sQuery = "Use {0} insert into tblDepo(DepoID, Adi, Yetkili, Adres, Aciklama, DefaultDepo, UserID, ProcessDate, Silindi) " & _
                     "Select DepoID, Adi, Yetkili, Adres, Aciklama, DefaultDepo, UserID, ProcessDate, Silindi from {1}.dbo.tblDepo"
            sQuery = String.Format(sQuery, DestinationDatabase, SourceDatabase)
            sCommandSql.CommandText = sQuery
            sCommandSql.ExecuteNonQuery()

            'tblKasa
            sQuery = "Use {0} insert into tblKasa(KasaID, Adi, Yetkili, Aciklama, DefaultKasa, UserID, ProcessDate, Silindi) " & _
                     "Select KasaID, Adi, Yetkili, Aciklama, DefaultKasa, UserID, ProcessDate, Silindi from {1}.dbo.tblKasa"
            sQuery = String.Format(sQuery, DestinationDatabase, SourceDatabase)
            sCommandSql.CommandText = sQuery
            sCommandSql.ExecuteNonQuery()

            'tblBanka
            sQuery = "Use {0} insert into tblBanka(BankaID, Adi, Tipi, HesapNo, Aciklama, Pos, DefaultPos, UserID, ProcessDate, Silindi) " & _
                     "Select BankaID, Adi, Tipi, HesapNo, Aciklama, Pos, DefaultPos, UserID, ProcessDate, Silindi from {1}.dbo.tblBanka"
            sQuery = String.Format(sQuery, DestinationDatabase, SourceDatabase)
            sCommandSql.CommandText = sQuery
            sCommandSql.ExecuteNonQuery()

            'tblbankalar
            sQuery = "Use {0} set identity_insert dbo.tblBankalar on " & _
                     "insert into tblBankalar(BankalarID, Adi, UserID, ProcessDate, Silindi) " & _
                     "Select BankalarID, Adi, UserID, ProcessDate, Silindi from {1}.dbo.tblBankalar "
            sQuery = String.Format(sQuery, DestinationDatabase, SourceDatabase)

            sCommandSql.CommandText = sQuery
            sCommandSql.ExecuteNonQuery()
            ' Only one table per session can have IDENTITY_INSERT on, so it is turned off here
            ' before tblPosFaiz turns it on for its own table.
            sCommandSql.CommandText = String.Format("Use {0} set identity_insert dbo.tblBankalar Off", DestinationDatabase)
            sCommandSql.ExecuteNonQuery()

            'tblPosFaiz
            sQuery = "Use {0} set identity_insert dbo.tblPosFaiz on " & _
                     "insert into tblPosFaiz(FaizID, BankaID, Taksit, Vadeli, VadeliGun, Vadesiz, VadesizGun) " & _
                     "Select FaizID, BankaID, Taksit, Vadeli, VadeliGun, Vadesiz, VadesizGun from {1}.dbo.tblPosFaiz"
            sQuery = String.Format(sQuery, DestinationDatabase, SourceDatabase)
            sCommandSql.CommandText = sQuery
            sCommandSql.ExecuteNonQuery()

            sCommandSql.CommandText = String.Format("Use {0} set identity_insert dbo.tblPosFaiz Off", DestinationDatabase)
            sCommandSql.ExecuteNonQuery()
            ' Each Use above stays on the shared connection, so it goes back to the open season.
            sCommandSql.CommandText = "Use " & SourceDatabase
            sCommandSql.ExecuteNonQuery()


            Return True
        Catch Ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(Ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region " Backup & Restore "

    ''' <summary>
    ''' Restores a backup file over the firm database after two confirmations when it exists,
    ''' placing the data and log files as Data\&lt;database&gt;.mdf and .ldf under the application
    ''' folder.
    ''' </summary>
    Public Function RestoreDatabase(ByVal DatabaseName As String, ByVal BackupFile As String) As Boolean
        ' FILE = 1 takes the first backup set in the file, REPLACE overwrites an existing database
        ' and STATS = 10 reports progress every ten percent.
        Dim stq As String = "RESTORE DATABASE {0} FROM DISK = {1} WITH  FILE = 1,  MOVE {2} " & _
                                    "TO {3},  MOVE {4} TO {5},  NOUNLOAD,  REPLACE,  STATS = 10"

        ' The connection is opened before the Try, so a failure to connect reaches the caller as
        ' an exception instead of a message box.
        Dim sConSql As New SqlConnection("Data Source=(local);Initial Catalog=master; User ID=sa;Password=SA_PASSWORD_PLACEHOLDER;")
        sConSql.Close()
        sConSql.Open()
        Dim sCommandSql As New SqlCommand("Select DB_ID(@name)", sConSql)
        sCommandSql.Parameters.AddWithValue("@name", FirmaTAG & DatabaseName)

        If Not IsDBNull(sCommandSql.ExecuteScalar()) Then
            If MsgBox("Bu isimde daha önceden bir firma tanımlanmış. Devam ederseniz eski firma SİLİNECEK ve yeniden olşturulacaktır. Devam etmek istiyor musunuz?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Firma Onay") = MsgBoxResult.No Then sConSql.Close() : Return False
            If MsgBox("Firmanız SİLİNECEKTİR. Devam etmek istiyor musunuz?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Firma Onay") = MsgBoxResult.No Then sConSql.Close() : Return False
        End If

        ' When the firm being restored is the one named in the main form's status strip, the
        ' shared connection is closed here as well.
        If DatabaseName = frmMain.tssFirma.Text Then sConBag.Close()
        Dim strDb As String, datFilePath As String

        Try
            Cursor.Current = Cursors.WaitCursor
            strDb = FirmaTAG + DatabaseName
            datFilePath = My.Application.Info.DirectoryPath & "\Data\" & strDb
            ' MOVE expects the backup's logical file names to be <database>_Data and
            ' <database>_log; for "01" the files become Data\cSite301.mdf and Data\cSite301.ldf,
            ' unlike the _Data.mdf and _log.ldf names CreateDatabase uses.
            stq = String.Format(stq, QuoteName(strDb), QuoteLiteral(BackupFile), QuoteLiteral(strDb & "_Data"), QuoteLiteral(datFilePath & ".mdf"), QuoteLiteral(strDb & "_log"), QuoteLiteral(datFilePath & ".ldf"))

            ' RESTORE with REPLACE needs no other connections in the target database, so sConBag
            ' is closed first, and opened again after the restore or its failure.
            sConBag.Close()
            sCommandSql.Parameters.Clear()
            sCommandSql.CommandText = stq
            sCommandSql.ExecuteNonQuery()
            sConBag.Open()
            sConSql.Close()
            Return True
        Catch Ex As Exception
            Cursor.Current = Cursors.Default
            sConSql.Close()
            ' Reopens the shared connection only if the failure left it closed, so the rest of the
            ' application keeps a usable connection.
            If sConBag.State = ConnectionState.Closed Then sConBag.Open()
            MsgBox(Ex.Message)
            Return False
        End Try
    End Function


#End Region

End Module
