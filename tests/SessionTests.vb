' Drives the login flow through the real forms, starting each test with Session.Start and often a
' second Start on the same database (KeepDatabase) to come back to the splash screen. Tests act on
' the splash screen's login panel or the main window, then check form state, the registry settings
' read by GetRegVar, the program's login globals and Ui.Messages. The helpers share
' Session.DatabaseFile. Dialog answers are set up before the click that opens the dialog.
' SettingsTests.Posted and CheckPosted are paired around dialog work, so a failure inside a dialog
' body is rethrown on the test's side.
Imports System.IO
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 1.1–1.7: the splash screen's connection and login panel, the company list at login, File ▸
''' Logout and closing the main window.
''' </summary>
Public Class SessionTests

    ''' <summary>
    ''' Returns Nothing when no splash screen is open, so every caller checks for Nothing before
    ''' reading its panels.
    ''' </summary>
    Private Shared Function Splash() As Inventory.SplashScreen
        Return Application.OpenForms.OfType(Of Inventory.SplashScreen)().FirstOrDefault()
    End Function

    ''' <summary>
    ''' Only a visible MainForm counts, so a hidden main form left behind by logout does not make
    ''' the window open.
    ''' </summary>
    Private Shared Function MainWindowOpen() As Boolean
        Return Application.OpenForms.OfType(Of Inventory.MainForm)().Any(Function(f) f.Visible)
    End Function

    ''' <summary>File ▸ Logout, answered Yes; waits for the login panel.</summary>
    Friend Shared Sub LogOut()
        ' The Yes answer is set up before the Logout menu is pressed. The wait ends only when a
        ' splash screen exists and its login panel is shown.
        Ui.OnMessageBox(DialogResult.Yes)
        Ui.Run(Sub() Press(Forms.MainForm.MenuLogout))
        Ui.WaitFor(Function() Splash() IsNot Nothing AndAlso Splash().PanelLogin.Visible)
    End Sub

    ''' <summary>File ▸ New Company with Name, staying in the open company.</summary>
    Private Shared Sub NewCompany(ByVal Name As String)
        ' The DialogMsg answer (Cancel) is set up inside the posted body, before Create is
        ' pressed, so the message Create raises is answered. That Cancel keeps the open company.
        Ui.OnDialog(Of Inventory.DialogNewCompany)(SettingsTests.Posted(Of Inventory.DialogNewCompany)(Sub(d)
                                                                                                      Ui.OnDialog(Of Inventory.DialogMsg)(Sub(m) m.Cancel_Button.PerformClick())
                                                                                                      d.txtBusinessName.Text = Name
                                                                                                      d.btnCreate.PerformClick()
                                                                                                  End Sub))
        Ui.Run(Sub() Press(Forms.MainForm.MenuNewCompany))
        ' Rethrows any assertion or error raised inside the posted DialogNewCompany body.
        SettingsTests.CheckPosted()
    End Sub

    ''' <summary>Picks the company in the login panel's list.</summary>
    Private Shared Sub PickCompany(ByVal Name As String)
        Ui.WaitFor(Function() Splash() IsNot Nothing AndAlso Splash().PanelLogin.Visible)
        Ui.Run(Sub()
                   Dim Combo As ComboBox = Splash().ComboCompany
                   For i As Integer = 0 To Combo.Items.Count - 1
                       ' Items are compared after Trim, so padded entries still match. If several
                       ' match, the last one wins. If none match, SelectedIndex stays as it was.
                       If Combo.Items(i).ToString.Trim = Name Then Combo.SelectedIndex = i
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' Starts on a database file that is not there; Choose answers the connection message, Tries
    ''' times. Settings saves the missing file again until the last time, then the good one.
    ''' </summary>
    Private Shared Sub StartWithoutDatabase(ByVal Choose As Integer, Optional ByVal Tries As Integer = 1)
        ' A normal start makes the fresh database copy. Its path is kept as Good before
        ' DatabaseFile is pointed at a name that does not exist.
        Session.Start()
        Dim Good As String = Session.DatabaseFile
        ' The restart below uses KeepDatabase, so it copies nothing but still writes DatabaseFile
        ' to the registry, and the program reads this missing path.
        Session.DatabaseFile = Good & ".missing"
        For n As Integer = 1 To Tries
            ' Trace with Tries = 2. Round 1 saves the missing path again, so the connection fails
            ' a second time. Round 2 saves Good. With Tries = 1 only Good is saved.
            Dim Saved As String = If(n < Tries, Session.DatabaseFile, Good)
        Ui.OnDialog(Of Inventory.DialogMsg)(Sub(m)
                                                ' The choice list must read exactly Settings,
                                                ' Connect to SQL Server database, Exit. Choose is an
                                                ' index into it: 0 picks Settings, 1 picks SQL
                                                ' Server.
                                                Assert.Equal("Settings|Connect to SQL Server database|Exit", String.Join("|", m.ListAction.Items.Cast(Of Object)().Select(Function(i) i.ToString)))
                                                m.ListAction.SelectedIndex = Choose
                                                m.OK_Button.PerformClick()
                                            End Sub)
        Ui.OnDialog(Of Inventory.DialogOptions)(SettingsTests.Posted(Of Inventory.DialogOptions)(Sub(d)
                                                                                                   ' The options dialog must show the path that just
                                                                                                   ' failed before the test overwrites it with Saved.
                                                                                                   Assert.Equal(Session.DatabaseFile, d.txtDatabasePath.Text)
                                                                                                   d.txtDatabasePath.Text = Saved
                                                                                                   d.OK_Button.PerformClick()
                                                                                               End Sub))
        Next
        Session.Start(KeepDatabase:=True, Wait:=False)
        ' Either end counts: the main window when the saved path connects, or the login panel.
        Ui.WaitFor(Function() MainWindowOpen() OrElse (Splash() IsNot Nothing AndAlso Splash().PanelLogin.Visible))
        SettingsTests.CheckPosted()
        ' The MS Access connection failure must have been reported at least once.
        Assert.Contains("Unable to connect to MS Access database.", Ui.Messages)
    End Sub

    <Fact>
    Public Sub AFailedConnectionOffersTheSettingsWhereTheDatabaseIsSetRight()
        ' Settings saved with a file that is missing too fails again and offers the same choices.
        StartWithoutDatabase(0, 2)
        Ui.Run(Sub()
                   Assert.True(MainWindowOpen())
                   ' After two tries the registry must hold the good file. Replace strips the
                   ' suffix added by StartWithoutDatabase, and GetFullPath makes both sides
                   ' comparable.
                   Assert.Equal(Path.GetFullPath(Session.DatabaseFile.Replace(".missing", "")), Path.GetFullPath(CStr(GetRegVar("dbPath"))))
               End Sub)
    End Sub

    <Fact>
    Public Sub AFailedConnectionCanSwitchToTheOtherDatabaseType()
        ' Index 1 picks Connect to SQL Server database. Both the saved dbType and the running
        ' provider must then be SQL Server.
        StartWithoutDatabase(1)
        Ui.Run(Sub()
                   Assert.Equal(1, CInt(GetRegVar("dbType")))
                   Assert.Equal(DatabaseProvider.SQL_SERVER, DBProvider())
               End Sub)
    End Sub

    <Fact>
    Public Sub LoggingInOpensTheMainWindowAsThatUser()
        UserTests.StartWithBoss()
        ' The restart keeps the database UserTests.StartWithBoss used, so the logins below run
        ' against it.
        Session.Start(KeepDatabase:=True, Wait:=False)
        Ui.WaitFor(Function() Splash() IsNot Nothing AndAlso Splash().PanelLogin.Visible)
        ' The login panel must preselect the company named Default.
        Ui.Run(Sub() Assert.Equal("Default", Splash().ComboCompany.Text))
        Session.LogIn("boss", "s3cret")
        Ui.WaitFor(AddressOf MainWindowOpen)
        Ui.Run(Sub()
                   Assert.Equal("Username: boss", Forms.MainForm.StatusUsername.Text)
                   ' The status bar shows N/A for a first login, while the stored LastLogin field
                   ' must be set by this login (checked after the Run).
                   Assert.Equal("Last Login: N/A", Forms.MainForm.StatusLastLogin.Text)
                   Assert.True(Forms.MainForm.MenuLogout.Enabled)
                   Assert.True(Forms.MainForm.ToolSecurity.Enabled)
               End Sub)
        Assert.NotEqual("N/A", UserTests.UserField("boss", "LastLogin"))
    End Sub

    <Fact>
    Public Sub AWrongPasswordOrAnUnknownUserIsRefused()
        UserTests.StartWithBoss()
        Session.Start(KeepDatabase:=True, Wait:=False)
        ' Only messages added after this point are counted, so messages from the earlier start are
        ' ignored.
        Dim Before As Integer = Ui.Messages.Count
        Session.LogIn("boss", "S3cret")
        Session.LogIn("nobody", "s3cret")
        Session.LogIn("boss", "")
        Ui.Run(Sub()
                   ' Each of the three bad logins must raise the same message: a wrong-case
                   ' password, an unknown user and an empty password. Afterwards the password box
                   ' is empty and LoginUserID stays 0.
                   Assert.Equal(3, Ui.Messages.Skip(Before).Count(Function(m) m = "Invalid username or password."))
                   Assert.False(MainWindowOpen())
                   Assert.Equal("", Splash().txtPassword.Text)
                   Assert.Equal(0, LoginUserID)
               End Sub)
    End Sub

    <Fact>
    Public Sub LogoutGoesBackToTheLoginPanel()
        UserTests.StartWithBoss()
        ' With a user name, Start logs in and waits for the main window, so LogOut starts from a
        ' logged-in session.
        Session.Start("boss", "s3cret", KeepDatabase:=True)
        LogOut()
        Ui.Run(Sub()
                   Assert.False(MainWindowOpen())
                   Assert.Equal(0, LoginUserID)
                   Assert.Equal("", LoginUsername)
                   Assert.True(Splash().btnLogin.Enabled)
               End Sub)
        ' A second login from the same splash screen must open the main window again.
        Session.LogIn("boss", "s3cret")
        Ui.WaitFor(AddressOf MainWindowOpen)
    End Sub

    <Fact>
    Public Sub PickingACompanyAtLoginOpensIt()
        ' A GUID suffix gives each run distinct company names. The Finally removes both companies
        ' even when an assertion fails.
        Dim Company As String = "Branch" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim Other As String = "Annex" & Guid.NewGuid().ToString("N").Substring(0, 8)
        UserTests.StartWithBoss()
        ' A second company after it: the list must still show the first.
        NewCompany(Company)
        NewCompany(Other)
        Try
            Session.Start(KeepDatabase:=True, Wait:=False)
            PickCompany(Company)
            ' The new company has no accounts yet, so it opens as the built-in Administrator.
            Ui.WaitFor(AddressOf MainWindowOpen)
            Ui.Run(Sub()
                       Assert.Equal("Username: Administrator", Forms.MainForm.StatusUsername.Text)
                       ' The program's dbPath must now point at the picked company's file, and
                       ' that path must also be saved in the registry.
                       Assert.EndsWith(Company & ".mdb", dbPath)
                       Assert.Equal(dbPath, CStr(GetRegVar("dbPath")))
                   End Sub)
        Finally
            CompanyTests.RemoveCompanies(Company, Other)
        End Try
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowAsksFirst()
        Session.Start()
        ' Cancel is the answer to the close confirmation, so the main window must still be open
        ' after Close.
        Ui.OnMessageBox(DialogResult.Cancel)
        Ui.Run(Sub() Forms.MainForm.Close())
        Ui.Run(Sub() Assert.True(MainWindowOpen()))
    End Sub

End Class
