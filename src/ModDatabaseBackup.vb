Imports System.IO
Imports System.Text

Module ModDatabaseBackup

    'General information
    Private Const BackupFilePrefix As String = "Inventory Database Backup File"
    Public BackupPassword As String
    Public AccessDBRestoreError As Boolean


    Public Sub DatabaseBackup(ByVal SaveTo As String, ByVal strPassword As String, ByRef UseProgressBar As Object, Optional ByVal SkipTables As ArrayList = Nothing)

        'Info
        Dim dbTable As String, strTables As String, ReturnStr As String, Value1 As Byte()
        Dim str As IO.BinaryWriter, ColName As String, ColType As String, Cols As String, ValuePassword As String
        Dim Col As Single, dsRows As Single, bDataFile As IO.FileStream, ColID As String
        Dim i As Integer

        'Set up the progress bar and hash the password with MD5 if there is one
        With UseProgressBar
            .Minimum = 0
            .Maximum = dbTables.Length + 1
        End With
        If Len(strPassword) > 0 Then ValuePassword = MD5(strPassword) Else ValuePassword = Nothing

        'Fill a list with the tables
        strTables = Nothing
        For i = 0 To dbTables.Length - 1
            If SkipTables Is Nothing OrElse SkipTables.IndexOf(dbTables(i)) < 0 Then
                strTables = strTables & dbTables(i) & ","
            End If
            Application.DoEvents()
        Next
        If Len(strTables) > 0 Then strTables = Mid(strTables, 1, Len(strTables) - 1)

        'Create table string
        ReturnStr = "Inventory Database Backup File" & ";" & dbVersion & ";" & ValuePassword & ";" & strTables & ";"

        'Encrypt the backup
        ReturnStr = EncryptBackup(ReturnStr)

        'Save each SQL Entry on the DB
        For i = 0 To UBound(dbTables)
            If SkipTables Is Nothing OrElse SkipTables.IndexOf(dbTables(i)) < 0 Then
                'Find Columns of table
                Command.CommandText = "SELECT name,xtype From syscolumns Where id = (SELECT id FROM sysobjects Where name = '" & dbTables(i) & "') ORDER by colorder"
                DA.SelectCommand = Command : DA.Fill(DS, "syscolumns")

                'Get each column name and type
                ColName = Nothing : Cols = Nothing
                If DS.Tables("syscolumns").Rows.Count > 0 Then
                    For Col = 0 To DS.Tables("syscolumns").Rows.Count - 1
                        ColID = DS.Tables("syscolumns").Rows(Col).Item("name")
                        ColType = DS.Tables("syscolumns").Rows(Col).Item("xtype")
                        ColName = ColName & ColID & ","
                        Cols = Cols & ColType & ";" & ColID & ","
                    Next
                    ColName = Mid(ColName, 1, Len(ColName) - 1)
                    Cols = Mid(Cols, 1, Len(Cols) - 1)

                    'Get all cursor data
                    SQLQuery("SELECT * FROM " & dbTables(i), dbTables(i))
                    For dsRows = 0 To DS.Tables(dbTables(i)).Rows.Count - 1
                        'Set the insert into formatting
                        ReturnStr &= EncryptBackup("INSERT INTO " & dbTables(i) & "(" & ColName & ") VALUES " & GetColData(Cols, dsRows) & ";")
                        Application.DoEvents()
                    Next
                End If
                With UseProgressBar
                    .Value += 1
                End With
            End If
        Next

        'Open Stream
        bDataFile = New FileStream(SaveTo, FileMode.Create, FileAccess.Write)

        'Save to file
        str = New BinaryWriter(bDataFile)
        Value1 = Encoding.UTF8.GetBytes(ReturnStr)
        str.Write(Value1)
        bDataFile.Flush()
        bDataFile.Close()

        'Close progress bar
        UseProgressBar.Value = UseProgressBar.Maximum

    End Sub

    Private Function FindInStrArray(ByVal StrArray As String(), ByVal FindStr As String) As Boolean

        'Go searching in the string array
        Dim varItem As String
        For Each varItem In StrArray

            If varItem = FindStr Then
                Return True
            End If

        Next
        Return False

    End Function

    Public Function GetColData(ByVal uCols As String, ByVal Row As Single) As String

        'Declare values
        Dim i As Integer, ColData As String, Values As String() = Split(uCols, ",")
        Dim ReturnStr As String
        ReturnStr = "("
        For i = 0 To UBound(Values)
            If Values(i).Split(";")(0) = 167 Or Values(i).Split(";")(0) = 35 Then
                ColData = "'"
            Else
                If DS.Tables(0).Rows(Row).Item(Values(i).Split(";")(1)).ToString <> Nothing Then
                    ColData = Nothing
                Else
                    ColData = "'"
                End If
            End If
            ReturnStr &= If(IsDBNull(DS.Tables(0).Rows(Row).Item(Values(i).Split(";")(1))), "NULL", ColData & Replace(DS.Tables(0).Rows(Row).Item(Values(i).Split(";")(1)).ToString, "'", "''") & ColData) & ","
            Application.DoEvents()
        Next
        ReturnStr = Mid(ReturnStr, 1, Len(ReturnStr) - 1)
        ReturnStr &= ")"

        'Return the value
        GetColData = ReturnStr

    End Function

    Public Function EncryptBackup(ByVal str As String) As String

        EncryptBackup = str

    End Function

    Public Function DecryptBackup(ByVal str As String) As String

        DecryptBackup = str

    End Function

    Public Function DatabaseRestore(ByVal FileLocation As String, ByRef UseProgressBar As Object, Optional ByVal BackupPassword As String = Nothing) As Boolean

        'General information
        Dim bDataFile As New FileStream(FileLocation, FileMode.Open, FileAccess.Read)
        Dim str As New BinaryReader(bDataFile)
        Dim Filedata As Byte() = str.ReadBytes(bDataFile.Length)
        Dim DBString As String = Encoding.UTF8.GetString(Filedata)

        Dim strRow As String, tblNames As String, SplitStr() As String, TblName As String
        Dim RowStr As Long

        'Close the stream
        bDataFile.Close()

        '(Header;VersionNo;password;table1,table2;SQL)
        'Split array for valid databases
        SplitStr = SplitOutsideQuotes(DecryptBackup(DBString))
        If SplitStr(0) <> BackupFilePrefix Then
            'Invalid backup file.
            FrmDatabaseBackup.EnableButtons()
            ShowMsg("Invalid backup file.", "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Function
        End If

        'Check version
        If SplitStr(1) <> dbVersion Then
            'This file version is different than the the application version
            FrmDatabaseBackup.EnableButtons()
            ShowMsg("This file version is different than the application version", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            Exit Function
        End If

        'Password
        If Len(SplitStr(2)) > 0 Then
            If BackupPassword <> Nothing Then
                'Validate password
                If BackupPassword <> SplitStr(2) Then
                    'Invalid password
                    ShowMsg(ModLanguage.strMsgBackupInvalidPassword, "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    Exit Function
                End If
            Else
                'The database is encrypted with password. Since we don't know the password then we have to exit
                Exit Function
            End If
        End If

        'Change content panel
        With FrmDatabaseBackup
            .HideAll()
            .PanelInProgress.Visible = True
            .CurrentStep = 2
        End With

        'Split table list
        tblNames = SplitStr(3)

        'Drop current tables and create new ones
        If tblNames.Split(",").Length > 0 Then
            For RowStr = 0 To tblNames.Split(",").Length - 1
                'Remove table
                If Len(tblNames.Split(",")(RowStr)) > 0 Then ExecuteSQL("DROP TABLE " & tblNames.Split(",")(RowStr))
                Application.DoEvents()
            Next
            'Create tables
            CreateTables()
        End If

        'Restore database to original
        'Fill progressbar
        UseProgressBar.Minimum = 0
        UseProgressBar.Value = 0
        UseProgressBar.Maximum = SplitStr.Length - 4

        'Insert statement
        TblName = Nothing
        For RowStr = 4 To SplitStr.Length - 1
            strRow = SplitStr(RowStr)
            If Len(strRow) > 0 Then
                'Insert
                If GetTableName(strRow) <> TblName Then
                    If Len(TblName) > 0 Then ExecuteSQL("SET identity_insert " & TblName & " OFF")
                    TblName = GetTableName(strRow)
                    ExecuteSQL("SET identity_insert " & TblName & " ON")
                End If
                If Len(strRow) > 0 Then ExecuteSQL(strRow)
            End If
            UseProgressBar.Value += 1
            Application.DoEvents()
        Next

        'Close DB
        CNN.Close() : ConnectToDB(True, False)

        'Finished
        UseProgressBar.Value = UseProgressBar.Maximum
        Return True

    End Function

    Private Function GetTableName(ByVal strSQL As String) As String

        'Get the table name from the SQL Insert, update, delete, etc. statement
        Dim TableName As String = strSQL.Split(Space(1))(2).ToString
        TableName = TableName.Split("(")(0).Trim
        Return TableName

    End Function

    Private Function SplitOutsideQuotes(ByVal Text As String) As String()

        'Split on semicolons that are not inside a quoted value
        Dim Parts As New List(Of String), Start As Integer = 0, InQuote As Boolean = False
        For Pos As Integer = 0 To Text.Length - 1
            If Text.Chars(Pos) = "'"c Then
                InQuote = Not InQuote
            ElseIf Text.Chars(Pos) = ";"c AndAlso Not InQuote Then
                Parts.Add(Text.Substring(Start, Pos - Start))
                Start = Pos + 1
            End If
        Next
        Parts.Add(Text.Substring(Start))
        Return Parts.ToArray()

    End Function

    Public Function GetBackupPassword(ByVal BackupLocation As String) As String

        'General information
        Dim bDataFile As FileStream, SplitStr() As String

        'Check if we are on SQL connection or access connection
        If dbType <> DatabaseProvider.MS_ACCESS Then
            bDataFile = New FileStream(BackupLocation, FileMode.Open, FileAccess.Read)

            'Check for valid file
            Dim str As BinaryReader = New BinaryReader(bDataFile)
            Dim Filedata As Byte() = str.ReadBytes(bDataFile.Length)
            Dim DBString As String = Encoding.UTF8.GetString(Filedata)

            'Close stream
            bDataFile.Close()

            'Split array for valid databases
            SplitStr = Split(DecryptBackup(DBString), ";")
            If SplitStr(0) <> BackupFilePrefix Then
                Return Nothing
            End If

            'Password
            If Len(SplitStr(2)) > 0 Then Return SplitStr(2)

            'Nothing if everything fails
            Return Nothing

        Else
            'Load in the database connection and find the MD5 password
            Dim tmpValue1 As String = dbPath
            dbPath = BackupLocation
            If CNN.State <> ConnectionState.Closed Then CNN.Close()
            If ConnectToDB(True, False) = False Then
                'Unable to restore database. Invalid file
                ShowMsg("Unable to restore database. Please make sure that the file is valid and all the other applications are closed and then try again", "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                AccessDBRestoreError = True : dbPath = tmpValue1
                Return Nothing
            End If
            dbPath = tmpValue1

            'Find password
            SQLQuery("SELECT * FROM BackupPassword", "BackupPassword")
            ' Back to the company's own database, so that a cancelled restore leaves it in use.
            CNN.Close() : ConnectToDB(True, False)
            If RecordCount("BackupPassword") > 0 Then Return RecordData("PasswordHash", "BackupPassword")
        End If

    End Function

End Module
