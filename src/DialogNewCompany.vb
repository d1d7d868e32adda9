''' <summary>
''' Dialog that checks a proposed business name, builds that company's database for the active
''' provider, records the company in the list file and can restart the program on it.
''' </summary>
Public Class DialogNewCompany

    ''' <summary>
    ''' Undoes the lock set in DialogNewCompany_Load, so the main window is usable again however
    ''' this dialog closes.
    ''' </summary>
    Private Sub DialogNewCompany_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MainForm.Enabled = True
        Dispose()
    End Sub

    ''' <summary>
    ''' Disables the main window while this dialog is open; FormClosing turns it back on.
    ''' </summary>
    Private Sub DialogNewCompany_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MainForm.Enabled = False
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        ' A blank or whitespace-only name such as "   " trims to length 0 and is rejected.
        If Len(txtBusinessName.Text.Trim) < 1 Then
            BusinessNameError()
            Exit Sub
        End If

        'Check for default alternative
        If txtBusinessName.Text.Trim.ToLower = "default" Then
            ' The match ignores case and outer spaces, so " Default " is refused too.
            ShowMsg("Can't use the business name '" & txtBusinessName.Text.Trim & "', Please use another business name.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "")
            BusinessNameError()
            Exit Sub
        End If

        'Valid business name check
        Try
            ' Tests the name as a file name by creating and deleting a .tmp file in the Data
            ' folder. A name holding characters a path can't take, such as "a:b", makes FileStream
            ' throw, and the outer Catch rejects it.
            Dim s As String = Application.StartupPath & "\Data\" & txtBusinessName.Text.Trim & ".tmp"
            Dim [oF] As IO.FileStream = New IO.FileStream(s, IO.FileMode.OpenOrCreate)
            [oF].Close()
            [oF].Dispose()
            [oF] = Nothing

            Try
                ' A failed delete is swallowed, so it doesn't count against the name.
                Kill(s)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ShowMsg("Please enter a valid business name.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "")
            BusinessNameError()
            Exit Sub
        End Try

        Dim strPath As String = ""
        If DBProvider() = DatabaseProvider.MS_ACCESS Then
            ' The Access path copies the db_null template, so nothing is created without it.
            If Len(Dir(Application.StartupPath & "\Data\db_null", FileAttribute.Normal)) < 1 Then
                ShowMsg(strMissingDBNull, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "")
                Exit Sub
            End If
            ' The new database file is the trimmed name plus ".mdb". An existing file of that name
            ' means the company already exists.
            strPath = Application.StartupPath & "\Data\" & txtBusinessName.Text.Trim & ".mdb"
            'Check for database existence
            If Len(Dir(strPath, FileAttribute.Normal)) > 0 Then
                ShowMsg("Business name is already exists.", "", MessageBoxIcon.Exclamation)
                BusinessNameError()
                Exit Sub
            End If

            ' ProgressLoading has Maximum 5, so the steps run from 1 to 5.
            ProgressLoading.Visible = True
            ProgressLoading.Value = 1

            Try
                FileCopy(Application.StartupPath & "\Data\db_null", strPath)
            Catch ex As Exception
                ProgressLoading.Visible = False
                ProgressLoading.Value = 0
                ShowMsg(strUnableToCopyDB, strError, MessageBoxIcon.Error, MessageBoxButtons.OK)
                Exit Sub
            End Try

            ProgressLoading.Value = 2

            ' dbPath is pointed at the new file, and the connection reopened, only while
            ' UpdateDetails runs. It is then restored, and the old database reconnected.
            Dim strOldPath As String = dbPath
            dbPath = strPath

            CNN.Close()
            ' If this connection fails, the details are skipped, but the company is still added to
            ' the list.
            If ConnectToDB(True) Then
                ProgressLoading.Value = 3
                'Insert details file location
                UpdateDetails()
                ProgressLoading.Value = 4
            End If

            dbPath = strOldPath
            CNN.Close()
            'Reconnect to database
            ConnectToDB(True)
            ProgressLoading.Value = 5

            AddCompany(COMPANIES_LIST_ACCESS)

            'Set loading to complete
            ProgressLoading.Value = ProgressLoading.Maximum
            ProgressLoading.Visible = False
        Else
            'SQL SERVER
            If IsDBExisted(txtBusinessName.Text.Trim) = True Then
                ShowMsg("Business name is already exists.", "", MessageBoxIcon.Exclamation)
                BusinessNameError()
                Exit Sub
            End If

            'Try create database
            Try
                ' QuoteName wraps the name in brackets, so a name with spaces or "]" still forms
                ' one identifier.
                ExecuteSQL("CREATE DATABASE " & QuoteName(txtBusinessName.Text.Trim))
            Catch ex As Exception
                ShowMsg("Please enter a valid business name.", "", MessageBoxIcon.Exclamation)
                BusinessNameError()
                Exit Sub
            End Try

            ProgressLoading.Visible = True
            ProgressLoading.Value = 1

            AddCompany(COMPANIES_LIST)

            ProgressLoading.Value = 2

            ' USE moves the session into the new database, so CreateTables, InsertDefaultValues
            ' and UpdateDetails act on it. The later USE returns to dbName.
            ExecuteSQL("USE " & QuoteName(txtBusinessName.Text.Trim))
            CreateTables()

            ProgressLoading.Value = 3

            InsertDefaultValues()
            UpdateDetails()

            ProgressLoading.Value = 4

            ExecuteSQL("USE " & QuoteName(dbName.Trim))

            'Set loading to complete
            ProgressLoading.Value = ProgressLoading.Maximum
            ProgressLoading.Visible = False
        End If

        ' OK makes the new company current: its path or name is saved as the database setting.
        ' Then this dialog and MainForm are disposed and SplashScreen is shown.
        Dim R As DialogResult = ShowMsg("Company created successfully." & vbNewLine & "Would you like to switch to the new company?", "", MessageBoxIcon.Information, MessageBoxButtons.OKCancel)
        If R = Windows.Forms.DialogResult.OK Then
            If DBProvider() = DatabaseProvider.MS_ACCESS Then
                dbPath = strPath
            Else
                dbName = txtBusinessName.Text.Trim
            End If
            SaveDBSettings()

            Dispose()
            MainForm.Dispose()
            SplashScreen.Show()
        Else
            MainForm.Enabled = True
            Dispose()
        End If
    End Sub

    Friend Shared Function QuoteName(ByVal name As String) As String
        ' Doubles every "]" before bracketing. For example, "A]B" becomes "[A]]B]".
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    Private Sub AddCompany(ByVal ListFileLocation As String)
        ' Append creates the list file if it is missing and adds the trimmed name as one line at
        ' the end.
        Dim [oF] As IO.FileStream = New IO.FileStream(ListFileLocation, IO.FileMode.Append)
        Dim tmpW As IO.StreamWriter = New IO.StreamWriter([oF])
        tmpW.WriteLine(txtBusinessName.Text.Trim)
        tmpW.Close()
        [oF].Close()
        tmpW = Nothing
        [oF] = Nothing
    End Sub

    Private Sub UpdateDetails()
        ' BusinessName is saved untrimmed. Empty fields are saved as empty strings.
        SaveSetting("BusinessName", txtBusinessName.Text)
        SaveSetting("Address1", txtAddress1.Text)
        SaveSetting("Address2", txtAddress2.Text)
        SaveSetting("City", txtCity.Text)
        SaveSetting("State", txtState.Text)
        SaveSetting("Country", txtCountry.Text)
        SaveSetting("ZIP", txtZIP.Text)
        SaveSetting("Phone", txtPhone.Text)
        SaveSetting("Fax", txtFax.Text)
    End Sub

    Private Sub BusinessNameError()
        ' Narrowing the box from 411 to 388 ends it at x 400, leaving room for MissingBusinessName
        ' at x 406.
        txtBusinessName.Width = 388
        txtBusinessName.BackColor = Color.WhiteSmoke
        txtBusinessName.Focus()
        MissingBusinessName.Flash()
    End Sub

    Private Sub txtBusinessName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBusinessName.TextChanged
        ' Clears the error shading from BusinessNameError as soon as the user edits the name.
        If txtBusinessName.BackColor <> Color.White Then txtBusinessName.BackColor = Color.White
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        MainForm.Enabled = True
        Dispose()
    End Sub
End Class
