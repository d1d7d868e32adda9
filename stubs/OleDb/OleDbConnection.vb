'===========================================================================================
' Stand-in for the OLE DB connection of the two providers the program connects through:
' Microsoft Jet (MS Access files, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=<file>") and
' SQLOLEDB (SQL Server, "Provider=SQLOLEDB;Server=<name>;..."). Neither provider exists here and
' Mono's System.Data.OleDb throws NotImplementedException, so this class hands the work to
' SQLite through Mono.Data.Sqlite:
'  - Jet: the Data Source is a SQLite file; a missing file is refused, as Jet refuses it.
'  - SQLOLEDB: the server is a folder of SQLite files (one per database) under the program's
'    Data folder, named after the server. Before any USE the connection sits in an empty
'    in-memory database, as a login sits in master.
' Only the members the program calls are here. It translates only what SQLite can't take.
'===========================================================================================
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

#Region "Variables"
        Private Const JetProvider As String = "Microsoft.Jet.OLEDB.4.0"
        Private Const SqlServerProvider As String = "SQLOLEDB"
        ''' <summary>
        ''' The extension of a database file inside a server folder.
        ''' </summary>
        Private Const DatabaseExtension As String = ".mdf"

        ''' <summary>
        ''' The SQLite connection doing the work; Nothing while closed.
        ''' </summary>
        Private Inner As Mono.Data.Sqlite.SqliteConnection
        ''' <summary>
        ''' The server folder in SQL Server mode; Nothing in Access mode.
        ''' </summary>
        Private ServerFolder As String
        ''' <summary>
        ''' The database selected by the last USE; Nothing while in master.
        ''' </summary>
        Private CurrentDatabase As String

        Private Shared ReadOnly NamePattern As String = "(\[(?:[^\]]|\]\])+\]|[^\s;]+)"
        Private Shared ReadOnly UsePattern As Text.RegularExpressions.Regex = Pattern("^\s*USE\s+" & NamePattern & "\s*;?\s*$")
        Private Shared ReadOnly CreateDatabasePattern As Text.RegularExpressions.Regex = Pattern("^\s*CREATE\s+DATABASE\s+" & NamePattern & "\s*;?\s*$")
        Private Shared ReadOnly DropDatabasePattern As Text.RegularExpressions.Regex = Pattern("^\s*DROP\s+DATABASE\s+" & NamePattern & "\s*;?\s*$")
        Private Shared ReadOnly IdentityInsertPattern As Text.RegularExpressions.Regex = Pattern("^\s*SET\s+IDENTITY_INSERT\s+\S+\s+(ON|OFF)\s*;?\s*$")
        Private Shared ReadOnly RegularIdentifier As Text.RegularExpressions.Regex = Pattern("^[\p{L}_@#][\p{L}\p{Nd}_@#$]*$")

        Private Shared ReadOnly CreateTablePattern As Text.RegularExpressions.Regex = Pattern("^\s*CREATE\s+TABLE\b")
        ''' <summary>
        ''' An identity key: SQLite generates ids only for an INTEGER PRIMARY KEY; AUTOINCREMENT
        ''' keeps IDENTITY's rule that an id is never given out twice.
        ''' </summary>
        Private Shared ReadOnly IdentityPattern As Text.RegularExpressions.Regex = Pattern("\b(BIGINT|INT|INTEGER)\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)\s+PRIMARY\s+KEY\b")
        ''' <summary>
        ''' A text column type, followed by the end of its column definition. Jet and SQL Server
        ''' compare text case-insensitively, so these columns get COLLATE NOCASE.
        ''' </summary>
        Private Shared ReadOnly TextTypePattern As Text.RegularExpressions.Regex = Pattern("\b(varchar\s*\(\s*\d+\s*\)|text)(?=\s*[,)])")
        ''' <summary>
        ''' SQL Server's catalogue views the program reads.
        ''' </summary>
        Private Shared ReadOnly CataloguePattern As Text.RegularExpressions.Regex = Pattern("\b(FROM|JOIN)\s+(INFORMATION_SCHEMA\.TABLES|syscolumns|sysobjects)\b")

        Private Shared Function Pattern(ByVal Expression As String) As Text.RegularExpressions.Regex
            Return New Text.RegularExpressions.Regex(Expression, Text.RegularExpressions.RegexOptions.IgnoreCase)
        End Function
#End Region

#Region "Connection"
        Public Property ConnectionString As String = ""

        Public ReadOnly Property State As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        Public Sub Open()
            If Inner IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim Parts As New Common.DbConnectionStringBuilder
            Parts.ConnectionString = ConnectionString
            Dim Provider As String = PartOf(Parts, "Provider")

            If String.Equals(Provider, JetProvider, StringComparison.OrdinalIgnoreCase) Then
                ' The program's paths use backslashes; SQLite opens files natively and does not
                ' see MONO_IOMAP.
                Dim FileName As String = PartOf(Parts, "Data Source").Replace("\", "/")
                If FileName.Length = 0 Then Throw New InvalidOperationException("No Data Source was given.")
                Inner = OpenFile(FileName)
                ServerFolder = Nothing
            ElseIf String.Equals(Provider, SqlServerProvider, StringComparison.OrdinalIgnoreCase) Then
                Dim Server As String = PartOf(Parts, "Server")
                If Server.Length = 0 Then Server = PartOf(Parts, "Data Source")
                If Server.Length = 0 Then Server = "(local)"
                ' A named instance (server\instance) is still one folder.
                Dim Folder As String = IO.Path.Combine(Application.StartupPath, "Data", Server.Replace("\", "_").Replace("/", "_"))
                IO.Directory.CreateDirectory(Folder)
                Dim Master As New Mono.Data.Sqlite.SqliteConnection("Data Source=:memory:")
                Master.Open()
                Inner = Master
                ServerFolder = Folder
                CurrentDatabase = Nothing
            Else
                Throw New InvalidOperationException("The '" & Provider & "' provider is not registered on the local machine.")
            End If
        End Sub

        Public Sub Close()
            ' Closing a closed connection does nothing, as in OLE DB.
            If Inner Is Nothing Then Exit Sub
            Inner.Close()
            Inner.Dispose()
            Inner = Nothing
            CurrentDatabase = Nothing
        End Sub

        Private Shared Function PartOf(ByVal Parts As Common.DbConnectionStringBuilder, ByVal Key As String) As String
            Dim Value As Object = Nothing
            If Parts.TryGetValue(Key, Value) AndAlso Value IsNot Nothing Then Return Value.ToString.Trim
            Return ""
        End Function

        ''' <summary>
        ''' Opens an existing SQLite file; a missing file throws and is not created.
        ''' </summary>
        Private Shared Function OpenFile(ByVal FileName As String) As Mono.Data.Sqlite.SqliteConnection
            Dim Builder As New Mono.Data.Sqlite.SqliteConnectionStringBuilder
            Builder.DataSource = FileName
            Builder.FailIfMissing = True
            Dim Connection As New Mono.Data.Sqlite.SqliteConnection(Builder.ToString)
            Try
                Connection.Open()
            Catch
                Connection.Dispose()
                Throw
            End Try
            Return Connection
        End Function
#End Region

#Region "Statements"
        ''' <summary>
        ''' Builds the SQLite command for a statement, translated, with the ? markers bound in order.
        ''' </summary>
        Friend Function CreateSqliteCommand(ByVal Sql As String, ByVal Values As Collections.Generic.List(Of Object)) As Mono.Data.Sqlite.SqliteCommand
            Dim Cmd As Mono.Data.Sqlite.SqliteCommand = Inner.CreateCommand()
            Cmd.CommandText = Translate(Sql)
            For Each Value As Object In Values
                Dim Parameter As New Mono.Data.Sqlite.SqliteParameter
                Parameter.Value = If(Value, DBNull.Value)
                Cmd.Parameters.Add(Parameter)
            Next
            Return Cmd
        End Function

        ''' <summary>
        ''' Carries out the SQL Server statements SQLite has no words for (USE, CREATE DATABASE,
        ''' DROP DATABASE, SET IDENTITY_INSERT). False when Sql is none of them.
        ''' </summary>
        Friend Function RunServerStatement(ByVal Sql As String) As Boolean
            If ServerFolder Is Nothing Then Return False
            Dim Found As Text.RegularExpressions.Match

            Found = UsePattern.Match(Sql)
            If Found.Success Then
                Dim Name As String = DatabaseName(Found.Groups(1).Value)
                Dim FileName As String = FindDatabase(Name)
                If FileName Is Nothing Then Throw New InvalidOperationException("Database '" & Name & "' does not exist. Make sure that the name is entered correctly.")
                ' The new file is opened first, so a failing USE keeps the current database.
                Dim Database As Mono.Data.Sqlite.SqliteConnection = OpenFile(FileName)
                Inner.Close()
                Inner.Dispose()
                Inner = Database
                CurrentDatabase = IO.Path.GetFileNameWithoutExtension(FileName)
                Return True
            End If

            Found = CreateDatabasePattern.Match(Sql)
            If Found.Success Then
                Dim Name As String = DatabaseName(Found.Groups(1).Value)
                If FindDatabase(Name) IsNot Nothing Then Throw New InvalidOperationException("Database '" & Name & "' already exists. Choose a different database name.")
                ' An empty file is an empty SQLite database.
                IO.File.Create(IO.Path.Combine(ServerFolder, Name & DatabaseExtension)).Close()
                Return True
            End If

            Found = DropDatabasePattern.Match(Sql)
            If Found.Success Then
                Dim Name As String = DatabaseName(Found.Groups(1).Value)
                Dim FileName As String = FindDatabase(Name)
                If FileName Is Nothing Then Throw New InvalidOperationException("Cannot drop the database '" & Name & "', because it does not exist or you do not have permission.")
                If String.Equals(CurrentDatabase, IO.Path.GetFileNameWithoutExtension(FileName), StringComparison.OrdinalIgnoreCase) Then
                    Throw New InvalidOperationException("Cannot drop database """ & Name & """ because it is currently in use.")
                End If
                IO.File.Delete(FileName)
                Return True
            End If

            ' SQLite takes explicit values for an INTEGER PRIMARY KEY at any time.
            Return IdentityInsertPattern.IsMatch(Sql)
        End Function

        ''' <summary>
        ''' A database name as written: [bracketed] (with ]] for ]) or a regular identifier.
        ''' </summary>
        Private Shared Function DatabaseName(ByVal Written As String) As String
            If Written.StartsWith("[") Then Return Written.Substring(1, Written.Length - 2).Replace("]]", "]")
            If Not RegularIdentifier.IsMatch(Written) Then Throw New InvalidOperationException("Incorrect syntax near '" & Written & "'.")
            Return Written
        End Function

        ''' <summary>
        ''' The file of a database in the server folder, its name compared case-insensitively as
        ''' SQL Server does; Nothing if there is none.
        ''' </summary>
        Private Function FindDatabase(ByVal Name As String) As String
            For Each FileName As String In IO.Directory.GetFiles(ServerFolder, "*" & DatabaseExtension)
                If String.Equals(IO.Path.GetFileNameWithoutExtension(FileName), Name, StringComparison.OrdinalIgnoreCase) Then Return FileName
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Rewrites only what SQLite can't take: identity keys and text collation in CREATE TABLE,
        ''' and in SQL Server mode the catalogue views, answered from SQLite's own catalogue.
        ''' </summary>
        Private Function Translate(ByVal Sql As String) As String
            If CreateTablePattern.IsMatch(Sql) Then
                Sql = IdentityPattern.Replace(Sql, "INTEGER PRIMARY KEY AUTOINCREMENT")
                Sql = TextTypePattern.Replace(Sql, "$1 COLLATE NOCASE")
            End If
            If ServerFolder IsNot Nothing Then Sql = CataloguePattern.Replace(Sql, AddressOf CatalogueView)
            Return Sql
        End Function

        Private Function CatalogueView(ByVal Found As Text.RegularExpressions.Match) As String
            Dim View As String
            Select Case Found.Groups(2).Value.ToUpperInvariant
                Case "INFORMATION_SCHEMA.TABLES"
                    View = "(SELECT '" & If(CurrentDatabase, "master").Replace("'", "''") & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, " _
                        & "name COLLATE NOCASE AS TABLE_NAME, 'BASE TABLE' AS TABLE_TYPE FROM sqlite_master " _
                        & "WHERE type = 'table' AND name NOT LIKE 'sqlite!_%' ESCAPE '!') AS TABLES"
                Case "SYSOBJECTS"
                    View = "(SELECT rowid AS id, name COLLATE NOCASE AS name, 'U' AS xtype FROM sqlite_master " _
                        & "WHERE type = 'table' AND name NOT LIKE 'sqlite!_%' ESCAPE '!') AS sysobjects"
                Case Else
                    ' xtype codes of SQL Server: 127 bigint, 56 int, 167 varchar, 35 text. The ID
                    ' column is stored as INTEGER and was created as BIGINT.
                    View = "(SELECT m.rowid AS id, c.name COLLATE NOCASE AS name, " _
                        & "CASE WHEN lower(c.type) LIKE 'varchar%' THEN 167 WHEN lower(c.type) LIKE 'text%' THEN 35 " _
                        & "WHEN lower(c.type) LIKE 'bigint%' OR lower(c.type) LIKE 'integer%' THEN 127 " _
                        & "WHEN lower(c.type) LIKE 'int%' THEN 56 END AS xtype, c.cid + 1 AS colorder " _
                        & "FROM sqlite_master AS m JOIN pragma_table_info(m.name) AS c " _
                        & "WHERE m.type = 'table' AND m.name NOT LIKE 'sqlite!_%' ESCAPE '!') AS syscolumns"
            End Select
            Return Found.Groups(1).Value & " " & View
        End Function
#End Region

    End Class

End Namespace
