Imports System.IO
Imports Microsoft.Win32
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 2.1–2.3: File ▸ New Company (DialogNewCompany) in Access and in SQL Server mode, File ▸ Open
''' Company (DialogOpenCompany) and deleting the open company there.
''' </summary>
Public Class CompanyTests

    Private Shared Function MainWindowOpen() As Boolean
        Return Application.OpenForms.OfType(Of Inventory.MainForm)().Any(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' File ▸ New Company with the name and city typed in; Switch answers "switch to the new
    ''' company?" (OK restarts the program on it).
    ''' </summary>
    Friend Shared Sub NewCompany(ByVal Name As String, ByVal City As String, ByVal Switch As Boolean)
        Ui.OnDialog(Of Inventory.DialogNewCompany)(SettingsTests.Posted(Of Inventory.DialogNewCompany)(Sub(d)
                If Not Switch Then Ui.OnDialog(Of Inventory.DialogMsg)(Sub(m) m.Cancel_Button.PerformClick())
                d.txtBusinessName.Text = Name
                d.txtCity.Text = City
                d.btnCreate.PerformClick()
            End Sub))
        Ui.Run(Sub() Press(Forms.MainForm.MenuNewCompany))
        SettingsTests.CheckPosted()
        Ui.WaitFor(AddressOf MainWindowOpen)
    End Sub

    ''' <summary>File ▸ Open Company; Body picks in the list and presses the dialog's buttons.</summary>
    Friend Shared Sub OpenCompany(ByVal Body As Action(Of Inventory.DialogOpenCompany))
        Ui.OnDialog(Of Inventory.DialogOpenCompany)(SettingsTests.Posted(Body))
        Ui.Run(Sub() Press(Forms.MainForm.MenuOpenCompany))
        SettingsTests.CheckPosted()
        Ui.WaitFor(AddressOf MainWindowOpen)
    End Sub

    Private Shared Sub Choose(ByVal d As Inventory.DialogOpenCompany, ByVal Name As String)
        d.ListCompany.SelectedIndex = d.ListCompany.Items.IndexOf(Name)
    End Sub

    Private Shared Function DataFolder() As String
        Return Application.StartupPath & "\Data\"
    End Function

    ''' <summary>Takes the test's companies out of the list files and deletes their Access databases.</summary>
    Friend Shared Sub RemoveCompanies(ByVal ParamArray Names As String())
        Ui.Run(Sub() CNN.Close())
        For Each List As String In {COMPANIES_LIST_ACCESS, COMPANIES_LIST}
            If File.Exists(List) Then File.WriteAllLines(List, File.ReadAllLines(List).Where(Function(l) Not Names.Contains(l.Trim)).ToArray())
        Next
        For Each Name As String In Names
            File.Delete(DataFolder() & Name & ".mdb")
        Next
    End Sub

    ''' <summary>
    ''' Preferences ▸ Database set to a SQL Server of the test's own (a folder under Data) and the
    ''' program started again, as the message asks.
    ''' </summary>
    Friend Shared Function StartInSqlServerMode() As String
        Session.Start()
        Dim Server As String = "test-server-" & Guid.NewGuid().ToString("N")
        Ui.OnDialog(Of Inventory.DialogOptions)(SettingsTests.Posted(Of Inventory.DialogOptions)(Sub(d)
                d.ComboDBType.SelectedIndex = DatabaseProvider.SQL_SERVER
                d.txtServer.Text = Server
                d.OK_Button.PerformClick()
            End Sub))
        Ui.Run(Sub() Press(Forms.MainForm.ToolPreferences))
        SettingsTests.CheckPosted()
        Session.Start(KeepDatabase:=True, KeepSettings:=True)
        Ui.Run(Sub() Assert.Equal(CInt(DatabaseProvider.SQL_SERVER), dbType))
        Return Server
    End Function

    ''' <summary>Puts the registry back in Access mode and deletes the test's server folder.</summary>
    Friend Shared Sub LeaveSqlServerMode(ByVal Server As String)
        Try
            ' Nothing reconnects to the server (and makes its folder again) once it is left.
            Ui.Run(Sub()
                       CNN.Close()
                       dbType = DatabaseProvider.MS_ACCESS
                   End Sub)
        Finally
            Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Inventory")
                Key.SetValue("dbType", 0)
                Key.SetValue("dbName", DefaultDatabaseName)
            End Using
            If Directory.Exists(DataFolder() & Server) Then Directory.Delete(DataFolder() & Server, True)
        End Try
    End Sub

    <Fact>
    Public Sub NewCompanyInAccessModeIsCreatedAndOpened()
        Dim Name As String = "Acme " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Session.Start()
        Try
            NewCompany(Name, "Springfield", True)
            Ui.Run(Sub()
                       Assert.Equal(DataFolder() & Name & ".mdb", dbPath)
                       Assert.Equal(Name, GetSetting("BusinessName"))
                       Assert.Equal("Springfield", GetSetting("City"))
                   End Sub)
            Assert.Contains(Name, File.ReadAllLines(COMPANIES_LIST_ACCESS))
        Finally
            RemoveCompanies(Name)
        End Try
    End Sub

    <Fact>
    Public Sub NewCompanyInSqlServerModeIsCreatedOpenedAndDeleted()
        ' A name with a space must be bracketed in every statement that names the database.
        Dim Name As String = "Acme " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim Server As String = StartInSqlServerMode()
        Try
            NewCompany(Name, "Shelbyville", True)
            Ui.Run(Sub()
                       Assert.Equal(Name, dbName)
                       Assert.Equal(Name, GetSetting("BusinessName"))
                       Assert.Equal("Shelbyville", GetSetting("City"))
                       Assert.True(IsDBExisted(Name))
                   End Sub)
            Assert.Contains(Name, File.ReadAllLines(COMPANIES_LIST))
            OpenCompany(Sub(d) d.btnDelete.PerformClick())
            Ui.Run(Sub()
                       Assert.Equal(DefaultDatabaseName, dbName)
                       Assert.False(IsDBExisted(Name))
                   End Sub)
        Finally
            RemoveCompanies(Name)
            LeaveSqlServerMode(Server)
        End Try
    End Sub

    <Fact>
    Public Sub OpenCompanySwitchesToTheChosenCompany()
        Dim Name As String = "Beta " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim Other As String = "Gamma " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Session.Start()
        Try
            ' A second company after it: the list must still show the first.
            NewCompany(Name, "Ogdenville", False)
            NewCompany(Other, "Brockway", False)
            Ui.Run(Sub() Assert.Equal(Session.DatabaseFile, dbPath))
            OpenCompany(Sub(d)
                            Choose(d, Name)
                            d.btnOpen.PerformClick()
                        End Sub)
            Ui.Run(Sub()
                       Assert.Equal(DataFolder() & Name & ".mdb", dbPath)
                       Assert.Equal("Ogdenville", GetSetting("City"))
                   End Sub)
            Assert.Equal(DataFolder() & Name & ".mdb", CStr(Ui.Ask(Function() GetRegVar("dbPath"))))
        Finally
            RemoveCompanies(Name, Other)
        End Try
    End Sub

    <Fact>
    Public Sub TheAdministratorDeletesTheOpenCompanyAndFallsBackToTheDefault()
        Dim Name As String = "Gone " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim DefaultDatabase As String = DataFolder() & "db.mdb"
        Dim Saved As Byte() = File.ReadAllBytes(DefaultDatabase)
        Session.Start()
        Try
            NewCompany(Name, "Capital City", True)
            ' The open company is the one selected; Delete asks first (answered OK).
            OpenCompany(Sub(d)
                            Assert.Equal(Name, d.ListCompany.Text)
                            d.btnDelete.PerformClick()
                        End Sub)
            Assert.Contains("All the data will be deleted." & vbCrLf & "Are you sure?", Ui.Messages)
            Assert.False(File.Exists(DataFolder() & Name & ".mdb"))
            Assert.DoesNotContain(Name, If(File.Exists(COMPANIES_LIST_ACCESS), File.ReadAllLines(COMPANIES_LIST_ACCESS), New String() {}))
            Ui.Run(Sub() Assert.Equal(DefaultDatabase, dbPath))
        Finally
            RemoveCompanies(Name)
            File.WriteAllBytes(DefaultDatabase, Saved)
        End Try
    End Sub

    <Fact>
    Public Sub OnlyTheAdministratorMayDeleteTheOpenCompany()
        Dim Name As String = "Kept " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Session.Start()
        Try
            NewCompany(Name, "North Haverbrook", True)
            ' The first account is the main administrator; clerk has Full Access but is not it.
            UserTests.Security(Sub(u)
                                   UserTests.NewUser(u, "boss", "s3cret", "01")
                                   UserTests.NewUser(u, "clerk", "pw1", "02")
                               End Sub)
            ' The program started again on the new company, where clerk logs in.
            Session.Start("clerk", "pw1", KeepDatabase:=True, KeepSettings:=True)
            Ui.OnMessageBox(DialogResult.OK)
            OpenCompany(Sub(d)
                            d.btnDelete.PerformClick()
                            ' Refused: the dialog is still open, with the company in it.
                            Assert.Equal(Name, d.ListCompany.Text)
                            d.btnCancel.PerformClick()
                        End Sub)
            Assert.True(File.Exists(DataFolder() & Name & ".mdb"))
            Ui.Run(Sub() Assert.Equal(DataFolder() & Name & ".mdb", dbPath))
        Finally
            RemoveCompanies(Name)
        End Try
    End Sub

End Class
