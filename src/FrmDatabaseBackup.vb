' Runs a two-mode wizard on one dialog: backing up the current database to a file, or restoring it
' from one. BackupWizard or RestoreWizard sets the mode and shows the first panel modally, and
' then Next and Back route through the mode to step handlers that switch panels by the shared
' CurrentStep counter. The dbType flag selects the engine. When it is set, the work goes to
' DatabaseBackup and DatabaseRestore with a list of skipped tables. Otherwise the database file at
' dbPath is copied whole, with a password hash stored in its BackupPassword table, and the shared
' connection CNN is closed around the copy and reopened afterwards.
Imports DevComponents.DotNetBar
Public Class FrmDatabaseBackup
    ''' <summary>
    ''' Zero-based index of the panel now shown in the active wizard, so each step handler can tell
    ''' which panel's input it is checking. Next increments it only after that step's checks pass,
    ''' and Back decrements it.
    ''' </summary>
    Public CurrentStep As Integer
    Private CurrentMode As AvailableModes
    ''' <summary>
    ''' MD5 hash read from the chosen restore file. An empty value means that file needs no
    ''' password, and this value is also what the restore call receives.
    ''' </summary>
    Private RestoreDBPasswordHash As String
    Private Enum AvailableModes
        Backup
        Restore
    End Enum

    ''' <summary>
    ''' Clears the wizard state so that a reused reference starts again at step 0. Assigning Nothing
    ''' to the Integer sets it to 0.
    ''' </summary>
    Private Sub FrmDatabaseBackup_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RestoreDBPasswordHash = Nothing
        CurrentStep = Nothing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Expects CurrentStep to be 0, and blocks until the dialog closes because ShowDialog is modal.
    ''' </summary>
    Public Sub BackupWizard()
        HideAll()
        PanelBackup_Welcome.Visible = True
        CurrentMode = AvailableModes.Backup
        LblTitle.Text = "Database Backup"
        Me.Text = LblTitle.Text
        Me.ShowDialog()
    End Sub

    Public Sub RestoreWizard()
        HideAll()
        PanelRestore_Welcome.Visible = True
        CurrentMode = AvailableModes.Restore
        LblTitle.Text = "Restore Database"
        Me.Text = LblTitle.Text
        Me.ShowDialog()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The first Next leaves step 0, so Back becomes usable from here on.
        If btnBack.Enabled = False Then btnBack.Enabled = True
        If CurrentMode = AvailableModes.Backup Then
            BackupNextStep()
        Else
            RestoreNextStep()
        End If
    End Sub

    ''' <summary>
    ''' Backup steps are 0 for the welcome panel, 1 for table and location choice, and 2 for the
    ''' password. Any step that fails its check leaves through Exit Sub and skips the increment at
    ''' the end, so the same panel stays current.
    ''' </summary>
    Private Sub BackupNextStep()
        Select Case CurrentStep
            Case 0
                HideAll()
                PanelBackup_Tables.Visible = True
            Case 1
                ' Checks run in order: a table must be chosen first, then a location. A missing
                ' location opens the save dialog right away, but the user must still press Next
                ' again.
                If IsAllUnchecked() Then
                    ShowMsg("Please select the details you want to backup.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
                    Exit Sub
                ElseIf Len(txtBackupLocation.Text) < 1 Then
                    ShowMsg("Please select backup location.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
                    BackupFileBrowse()
                    Exit Sub
                End If
                HideAll()
                PanelBackup_Password.Visible = True
            Case 2
                ' An unticked password box leaves both fields as typed. They only have to match.
                If txtNewPassword.Text <> txtConfirmPassword.Text Then
                    ShowMsg("Password is not confirmed.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
                    Exit Sub
                End If
                HideAll()
                PanelInProgress.Visible = True
                btnNext.Enabled = False
                btnBack.Enabled = False
                ' Forces the progress panel to paint before the copy below blocks the UI thread.
                Me.Refresh()

                If dbType Then
                    StartBackup()
                Else
                    ' Clears any earlier hash first, so the copied file holds at most one password
                    ' row, or none when no password was chosen. GetBackupPassword reads this row
                    ' back during restore.
                    ExecuteSQL("DELETE FROM BackupPassword")

                    If chkPassword.Checked Then
                        ExecuteSQL("INSERT INTO BackupPassword VALUES ('" & MD5(txtNewPassword.Text) & "')")
                    End If

                    ' Deletes the target first, because the copy below opens it with Create.
                    DeleteFile(txtBackupLocation.Text)
                    ' Closes the shared connection so the database file can be read while nothing
                    ' holds it open.
                    CNN.Close()

                    If FileCopyWithProgress(dbPath, txtBackupLocation.Text, ProgressProcessing) Then
                        ShowMsg(strMsgBackupSuccessful, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
                        Me.Dispose()
                    Else
                        HideAll()
                        PanelBackup_Password.Visible = True
                        ' Set to 1 so that the increment at the end brings it back to 2, which
                        ' matches the password panel shown again here.
                        CurrentStep = 1
                        ShowMsg("Please make sure that all other applications are closed and then try again", "Error", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    End If


                    ' Reconnect to DB
                    ConnectToDB(True, False)
                End If
        End Select
        CurrentStep += 1
    End Sub

    ''' <summary>
    ''' Copies one byte at a time and returns False on any exception. Every 1000 bytes it writes a
    ''' percentage to ProgressProcessing and pumps messages so the dialog stays responsive. For a
    ''' 100,001-byte file, Length is 100,000, and at i = 50,000 the bar shows CInt(5,000,000 /
    ''' 100,000) = 50. An empty source gives Length = -1, so the loop is skipped and an empty file
    ''' is produced.
    ''' </summary>
    Private Function FileCopyWithProgress(ByVal Source As String, ByVal Destination As String, ByVal Progress As Object) As Boolean
        Try
            Dim ReadStream As New IO.FileStream(Source, IO.FileMode.Open, IO.FileAccess.Read)
            Dim WriteStream As New IO.FileStream(Destination, IO.FileMode.Create, IO.FileAccess.Write)
            Dim Length As Long = ReadStream.Length - 1
            For i As Long = 0 To Length
                WriteStream.WriteByte(CByte(ReadStream.ReadByte))
                If i Mod 1000 = 0 Then
                    ProgressProcessing.Value = CInt(i * 100 / Length)
                    Application.DoEvents()
                End If
            Next
            WriteStream.Close()
            ReadStream.Close()
            ' Sets the bar to full, since the last update inside the loop can fall short of 100.
            ProgressProcessing.Value = ProgressProcessing.Maximum
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Showing step n-1's panel and then decrementing keeps CurrentStep equal to the visible panel.
    ''' Back is disabled once step 0 is reached.
    ''' </summary>
    Private Sub BackupPreviousStep()
        If CurrentStep < 1 Then
            btnBack.Enabled = False
            Exit Sub
        Else
            Select Case CurrentStep
                Case 1
                    HideAll()
                    PanelBackup_Welcome.Visible = True
                Case 2
                    HideAll()
                    PanelBackup_Tables.Visible = True
                Case 3
                    HideAll()
                    PanelBackup_Password.Visible = True
            End Select
            CurrentStep -= 1
            If CurrentStep < 1 Then
                btnBack.Enabled = False
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restore steps are 0 for the welcome panel, 1 for choosing a file, and 2 for the password.
    ''' Both paths that start the restore return before the increment, so CurrentStep stays on the
    ''' step that launched it.
    ''' </summary>
    Private Sub RestoreNextStep()
        Select Case CurrentStep
            Case 0
                HideAll()
                PanelRestore_SelectFile.Visible = True
            Case 1
                If Len(txtRestoreFile.Text) < 1 Then
                    ShowMsg("Please select a backup file.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
                    RestoreFileBrowse()
                    Exit Sub
                Else
                    ' Cleared before the read so that only an error from this call stops the
                    ' wizard here.
                    AccessDBRestoreError = False
                    RestoreDBPasswordHash = GetBackupPassword(txtRestoreFile.Text)

                    If AccessDBRestoreError Then Exit Sub 'error occured while reading access DB

                    If Len(RestoreDBPasswordHash) > 0 Then 'this file has passowrd
                        HideAll()
                        PanelRestore_PasswordRequired.Visible = True
                        txtPassword.Focus()
                    Else
                        ' Clears any earlier entry when the file has no password.
                        txtPassword.Text = Nothing
                        StartRestoreDatabase()
                        Exit Sub
                    End If
                End If
            Case 2
                ' This branch only runs when a hash exists, because a file without one never
                ' reaches step 2. A wrong password leaves the user on this step to try again.
                If Len(RestoreDBPasswordHash) > 0 And Len(txtPassword.Text) < 1 Then
                    ShowMsg("Please enter your password.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
                    txtPassword.Focus()
                    Exit Sub
                ElseIf MD5(txtPassword.Text) <> RestoreDBPasswordHash Then
                    ShowMsg(strMsgBackupInvalidPassword, "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    txtPassword.Focus()
                    Exit Sub
                Else
                    StartRestoreDatabase()
                    Exit Sub
                End If
        End Select
        CurrentStep += 1
    End Sub

    Private Sub RestorePreviousStep()
        If CurrentStep <= 0 Then
            btnBack.Enabled = False
            Exit Sub
        Else
            Select Case CurrentStep
                Case 1
                    HideAll()
                    PanelRestore_Welcome.Visible = True
                Case 2
                    HideAll()
                    PanelRestore_SelectFile.Visible = True
            End Select
            CurrentStep -= 1
            If CurrentStep <= 0 Then
                btnBack.Enabled = False
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both branches reload MainForm's data and dispose the wizard after success. On the dbType
    ''' path a failed DatabaseRestore leaves the form open with its buttons disabled.
    ''' </summary>
    Private Sub StartRestoreDatabase()
        btnNext.Enabled = False
        btnBack.Enabled = False
        LblBackupStatus.Text = "Restoring Database..."

        If dbType Then
            If DatabaseRestore(txtRestoreFile.Text, ProgressProcessing, RestoreDBPasswordHash) Then
                CNN.Close()
                ConnectToDB(True, False)
                MainForm.loadData()
                ShowMsg("Database restored successfully.", "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
                Me.Dispose()
            End If
        Else
            Try
                HideAll()
                PanelInProgress.Visible = True
                ' The live file is closed and deleted before the backup copy is written over
                ' dbPath.
                CNN.Close()
                DeleteFile(dbPath)

                Dim Copied As Boolean = FileCopyWithProgress(txtRestoreFile.Text, dbPath, ProgressProcessing)
                ' Reconnects whether or not the copy succeeded.
                ConnectToDB(True, False)
                MainForm.loadData()
                If Copied Then
                    ShowMsg("Database restored successfully.", "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
                    Me.Dispose()
                End If
            Catch ex As Exception
                HideAll()
                PanelRestore_SelectFile.Visible = True
                ' Matches the file-selection panel shown above, so the next Next checks the chosen
                ' file again.
                CurrentStep = 1
                ShowMsg("Unable to restore database. Please make sure that all the other applications are closed and then try again.", "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Every step hides all wizard panels before showing one, so only one panel is visible at a
    ''' time.
    ''' </summary>
    Public Sub HideAll()
        PanelBackup_Welcome.Visible = False
        PanelBackup_Tables.Visible = False
        PanelBackup_Password.Visible = False
        PanelInProgress.Visible = False
        PanelRestore_Welcome.Visible = False
        PanelRestore_SelectFile.Visible = False
        PanelRestore_PasswordRequired.Visible = False
    End Sub

    Private Sub chkPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPassword.CheckedChanged
        ' Enables the two password boxes only while a password is wanted.
        PanelPassword.Enabled = chkPassword.Checked
        If chkPassword.Checked Then txtNewPassword.Focus()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If CurrentMode = AvailableModes.Backup Then
            BackupPreviousStep()
        Else
            RestorePreviousStep()
        End If
    End Sub

    Private Sub SelectTablesCheckBoxes(ByVal IsChecked As Boolean)
        chkCustomers.Checked = IsChecked
        chkVendors.Checked = IsChecked
        chkItems.Checked = IsChecked
        chkGroupItems.Checked = IsChecked
        chkSalesInvoices.Checked = IsChecked
        chkUserAccounts.Checked = IsChecked
        chkItemCategories.Checked = IsChecked
        chkWarehouses.Checked = IsChecked
        chkTaxes.Checked = IsChecked
        chkPaymentMethods.Checked = IsChecked
        chkSettings.Checked = IsChecked
        chkLog.Checked = IsChecked
    End Sub

    ''' <summary>
    ''' Joins the twelve Booleans as text, for example "FalseTrueFalse…", lowercases it, and
    ''' searches for "true". All unchecked gives only "false" repeated, which contains no "true", so
    ''' the result is True.
    ''' </summary>
    Private Function IsAllUnchecked() As Boolean
        If InStr(1, _
            (chkCustomers.Checked & _
            chkVendors.Checked & _
            chkItems.Checked & _
            chkGroupItems.Checked & _
            chkSalesInvoices.Checked & _
            chkUserAccounts.Checked & _
            chkItemCategories.Checked & _
            chkWarehouses.Checked & _
            chkTaxes.Checked & _
            chkPaymentMethods.Checked & _
            chkSettings.Checked & _
            chkLog.Checked).ToLower, _
            "true", CompareMethod.Text) > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        SelectTablesCheckBoxes(True)
    End Sub

    Private Sub btnDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselect.Click
        SelectTablesCheckBoxes(False)
    End Sub

    ''' <summary>
    ''' Offers the *.backup extension for the dbType engine and *.accbackup for the file copy. The
    ''' chosen name goes into txtBackupLocation, and focus moves to Next.
    ''' </summary>
    Private Sub BackupFileBrowse()
        Dim sf As New SaveFileDialog
        With sf
            .Title = "Database Backup"
            .FileName = txtBackupLocation.Text
            If dbType Then
                .Filter = "Database Backup File|*.backup"
            Else
                .Filter = "Database Backup File|*.accbackup"
            End If
            .ShowDialog()
            If Len(.FileName) > 0 Then
                txtBackupLocation.Text = .FileName
                btnNext.Focus()
            End If
        End With
    End Sub

    Private Sub RestoreFileBrowse()
        Dim sf As New OpenFileDialog
        With sf
            .Title = "Restore Database"
            .FileName = txtBackupLocation.Text
            If dbType Then
                .Filter = "Database Backup File|*.backup"
            Else
                .Filter = "Database Backup File|*.accbackup"
            End If
            .ShowDialog()
            If Len(.FileName) > 0 Then
                txtRestoreFile.Text = .FileName
                btnNext.Focus()
            End If
        End With
    End Sub

    Private Sub txtBackupLocation_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBackupLocation.ButtonCustomClick
        BackupFileBrowse()
    End Sub

    ''' <summary>
    ''' A Nothing password is passed when none was chosen. After DatabaseBackup returns, the success
    ''' message is shown and the form is disposed.
    ''' </summary>
    Private Sub StartBackup()
        Dim dbPass As String
        Dim SkipTables As New ArrayList

        If chkPassword.Checked Then
            dbPass = txtNewPassword.Text
        Else
            dbPass = Nothing
        End If

        FillSkipTablesArray(SkipTables)

        ' Shows the wait cursor and repaints, because DatabaseBackup runs on the UI thread.
        Me.UseWaitCursor = True
        Me.Refresh()

        LblBackupStatus.Text = "Creating Backup..."

        DatabaseBackup(txtBackupLocation.Text, dbPass, ProgressProcessing, SkipTables)
        Me.UseWaitCursor = False
        ShowMsg(strMsgBackupSuccessful, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Turns each unticked checkbox into the table names DatabaseBackup should leave out. Several
    ''' checkboxes stand for two related tables, which are added together, such as sales with
    ''' sales_items.
    ''' </summary>
    Private Sub FillSkipTablesArray(ByRef SkipTablesArray As ArrayList)
        If Not chkCustomers.Checked Then SkipTablesArray.Add("customers")
        If Not chkVendors.Checked Then SkipTablesArray.Add("vendors")
        If Not chkItems.Checked Then SkipTablesArray.Add("items") : SkipTablesArray.Add("items_qty")
        If Not chkGroupItems.Checked Then SkipTablesArray.Add("itemgroups") : SkipTablesArray.Add("itemgroups_items")
        If Not chkSalesInvoices.Checked Then SkipTablesArray.Add("sales") : SkipTablesArray.Add("sales_items")
        If Not chkUserAccounts.Checked Then SkipTablesArray.Add("users")
        If Not chkItemCategories.Checked Then SkipTablesArray.Add("categories") : SkipTablesArray.Add("subcategories")
        If Not chkWarehouses.Checked Then SkipTablesArray.Add("warehouses") : SkipTablesArray.Add("warehouse_locations") 'can't disable warehouse_location without disabling warehouses too
        If Not chkTaxes.Checked Then SkipTablesArray.Add("taxes")
        If Not chkPaymentMethods.Checked Then SkipTablesArray.Add("paymentmethods")
        If Not chkSettings.Checked Then SkipTablesArray.Add("settings")
        If Not chkLog.Checked Then SkipTablesArray.Add("log")
    End Sub

    ''' <summary>
    ''' Table selection is only available on the dbType engine. The file copy always takes the whole
    ''' database, so the table panel is disabled and a red hint is shown instead.
    ''' </summary>
    Private Sub FrmDatabaseBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If dbType Then
            PanelTables.Enabled = True
            LblGuide.Text = "Select the details you want to backup :"
            LblGuide.ForeColor = Color.Black
            LblBackupLocation.Visible = False
            txtBackupLocation.WatermarkText = "Backup Location"
        Else
            PanelTables.Enabled = False
            LblGuide.Text = "Use SQL Server database to enable this feature"
            LblGuide.ForeColor = Color.Red
            LblBackupLocation.Visible = True
            txtBackupLocation.WatermarkText = Nothing
        End If
    End Sub

    Private Sub txtRestoreFile_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRestoreFile.ButtonCustomClick
        RestoreFileBrowse()
    End Sub

    ''' <summary>
    ''' Turns both navigation buttons back on and moves focus to Next.
    ''' </summary>
    Public Sub EnableButtons()
        btnNext.Enabled = True
        btnBack.Enabled = True
        btnNext.Focus()
    End Sub
End Class
