' Drives File ▸ Database Backup and File ▸ Restore Database through the UI helpers and checks that
' a restore brings back the customers saved at backup time. Each test starts a session, adds a
' customer, backs up, adds another, then restores and compares the customer list in ID order.
' Backup and Restore register a dialog handler before pressing the menu item, so the handler is
' ready when the wizard opens, and they call SettingsTests.CheckPosted after the press.
Imports System.IO
Imports Inventory.ModMain
Imports Inventory.ModDatabase
Imports Inventory.ModLanguage

''' <summary>
''' Jobs 11.1–11.2: File ▸ Database Backup and File ▸ Restore Database (FrmDatabaseBackup) in Access and
''' in SQL Server mode, with and without a password.
''' </summary>
Public Class BackupTests

    ''' <summary>Toolbar New Customer with the name typed in, saved.</summary>
    Private Shared Sub AddCustomer(ByVal First As String, ByVal Last As String)
        ' The handler is registered before the toolbar press below, so it is in place when the
        ' dialog opens.
        Ui.OnDialog(Of Inventory.DialogNewCustomer)(Sub(d)
                                                        d.txtFirstName.Text = First
                                                        d.txtLastName.Text = Last
                                                        d.btnSave.PerformClick()
                                                    End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.ToolNewCustomer))
    End Sub

    Private Shared Function Customers() As String
        Return Ui.Ask(Function()
                          ' SQLQuery reloads the customers table into DS; the first names are
                          ' joined in ID order, e.g. "Ada,Bob", so the tests check both count and
                          ' order.
                          SQLQuery("SELECT * FROM customers ORDER BY ID", "customers")
                          Return String.Join(",", DS.Tables("customers").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("FirstName"))))
                      End Function)
    End Function

    Private Shared Function BackupFile(ByVal Extension As String) As String
        ' A new GUID per call keeps each test's file apart; callers pass ".accbackup" in Access
        ' mode and ".backup" in SQL Server mode.
        Return Path.Combine(Path.GetTempPath(), "inventory-backup-" & Guid.NewGuid().ToString("N") & Extension)
    End Function

    ''' <summary>File ▸ Database Backup: all details, the location typed in, and a password when one is given.</summary>
    Private Shared Sub Backup(ByVal FileName As String, ByVal Password As String)
        Ui.OnDialog(Of Inventory.FrmDatabaseBackup)(SettingsTests.Posted(Of Inventory.FrmDatabaseBackup)(Sub(w)
                ' Next leaves the first step, the second Next follows the location, and the last
                ' follows the password step.
                w.btnNext.PerformClick()
                w.txtBackupLocation.Text = FileName
                w.btnNext.PerformClick()
                ' Nothing leaves the password box unchecked.
                If Password IsNot Nothing Then
                    w.chkPassword.Checked = True
                    w.txtNewPassword.Text = Password
                    w.txtConfirmPassword.Text = Password
                End If
                w.btnNext.PerformClick()
            End Sub))
        Ui.Run(Sub() Press(Forms.MainForm.MenuDBBackup))
        SettingsTests.CheckPosted()
        Assert.Equal(strMsgBackupSuccessful, Ui.Messages.Last())
        Assert.True(File.Exists(FileName))
    End Sub

    ''' <summary>
    ''' File ▸ Restore Database from the file typed in; each password given is typed in turn at the
    ''' password step, and Next pressed. With no password left the wizard is cancelled.
    ''' </summary>
    Private Shared Sub Restore(ByVal FileName As String, ByVal ParamArray Passwords As String())
        Ui.OnDialog(Of Inventory.FrmDatabaseBackup)(SettingsTests.Posted(Of Inventory.FrmDatabaseBackup)(Sub(w)
                w.btnNext.PerformClick()
                w.txtRestoreFile.Text = FileName
                w.btnNext.PerformClick()
                ' A wrong password keeps the wizard on the password panel, checked here as
                ' Visible, and a right one closes the form, so IsDisposed ends the loop early.
                For Each Password As String In Passwords
                    If w.IsDisposed Then Exit For
                    Assert.True(w.PanelRestore_PasswordRequired.Visible)
                    w.txtPassword.Text = Password
                    w.btnNext.PerformClick()
                Next
                ' With no password left and the wizard still open, Cancel closes it without
                ' restoring.
                If Not w.IsDisposed Then w.btnCancel.PerformClick()
            End Sub))
        Ui.Run(Sub() Press(Forms.MainForm.MenuDBRestore))
        SettingsTests.CheckPosted()
        ' Whether restored or cancelled, the main form must be usable again.
        Ui.Run(Sub() Assert.True(Forms.MainForm.Enabled))
    End Sub

    <Fact>
    Public Sub AccessBackupWithAPasswordRefusesAWrongOneAndRestoresTheData()
        Dim FileName As String = BackupFile(".accbackup")
        Session.Start()
        AddCustomer("Ada", "Lovelace")
        Backup(FileName, "s3cret")
        AddCustomer("Bob", "Builder")
        Assert.Equal("Ada,Bob", Customers())

        ' "wrong" must be refused first; "s3cret" then restores, and Bob, added after the backup,
        ' is gone.
        Restore(FileName, "wrong", "s3cret")
        Assert.Contains(strMsgBackupInvalidPassword, Ui.Messages)
        Assert.Equal("Database restored successfully.", Ui.Messages.Last())
        Assert.Equal("Ada", Customers())
        File.Delete(FileName)
    End Sub

    <Fact>
    Public Sub AccessBackupWithoutAPasswordIsRestoredStraightAway()
        Dim FileName As String = BackupFile(".accbackup")
        Session.Start()
        AddCustomer("Ada", "Lovelace")
        Backup(FileName, Nothing)
        AddCustomer("Bob", "Builder")

        ' No password is passed: an unprotected backup restores without the password step.
        Restore(FileName)
        Assert.Equal("Database restored successfully.", Ui.Messages.Last())
        Assert.Equal("Ada", Customers())
        File.Delete(FileName)
    End Sub

    <Fact>
    Public Sub CancellingARestoreAtThePasswordKeepsWorkingOnTheCompanyDatabase()
        Dim FileName As String = BackupFile(".accbackup")
        Session.Start()
        AddCustomer("Ada", "Lovelace")
        Backup(FileName, "s3cret")

        ' With no password given, the protected backup's restore is cancelled at the password
        ' step.
        Restore(FileName)
        AddCustomer("Bob", "Builder")
        ' Started again on the company's database: what was typed after the cancel is there.
        Session.Start(KeepDatabase:=True)
        Assert.Equal("Ada,Bob", Customers())
        File.Delete(FileName)
    End Sub

    <Fact>
    Public Sub SqlServerBackupWithAPasswordRefusesAWrongOneAndRestoresTheData()
        Dim FileName As String = BackupFile(".backup")
        Dim Server As String = CompanyTests.StartInSqlServerMode()
        Try
            AddCustomer("Cy", "Young")
            ' A letter outside ASCII and a semicolon in the name come back as typed.
            AddCustomer("Zoë", "Young; Jr")
            Backup(FileName, "pw2")
            AddCustomer("Dee", "Dog")
            Assert.Equal("Cy,Zoë,Dee", Customers())

            Restore(FileName, "nope", "pw2")
            Assert.Contains(strMsgBackupInvalidPassword, Ui.Messages)
            Assert.Equal("Database restored successfully.", Ui.Messages.Last())
            Assert.Equal("Cy,Zoë", Customers())
            ' Settings come back with the data: the sales invoice counter reads "1" after the
            ' restore.
            Ui.Run(Sub() Assert.Equal("1", CStr(GetSetting("NextSalesInvNum"))))
        Finally
            ' Runs even when an assertion fails, so later tests start in Access mode and the
            ' server folder is deleted.
            CompanyTests.LeaveSqlServerMode(Server)
            File.Delete(FileName)
        End Try
    End Sub

End Class
