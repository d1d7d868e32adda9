' Runs the startup splash form, which loads the application, shows an About panel or shows only
' the login panel, depending on the shared SplashAction value read on Load. A full load is paced
' by a timer: it loads settings, pauses while it connects to the database, then resumes and, once
' ten ticks have passed, either offers the login panel with a company list or signs in a default
' administrator if the users table is empty. Picking another company reconnects to that company's
' database before login. A successful login fills shared session values, shows MainForm and
' disposes the splash, setting SplashAction so the next splash shows only the login form.
Imports DevComponents.DotNetBar
Public NotInheritable Class SplashScreen

    Dim CurrentCompany As String = "default"
    Dim LoadingCount As Integer

    Public Sub New()
        InitializeComponent()
        ' btnLogin_Click has no Handles clause, so this is its only wiring; adding one as well
        ' would run the login twice per click.
        AddHandler btnLogin.Click, AddressOf btnLogin_Click
    End Sub

    Private Sub SplashScreen_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Once the form has been activated it no longer sits above other windows, so dialogs
        ' opened later are not hidden behind it.
        TopMost = False
    End Sub

    Private Sub SplashScreen_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If SplashAction = 2 Then txtUsername.Focus()
    End Sub

    Private Sub SplashScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        If SplashAction = 1 Then Close()
    End Sub

    Private Sub SplashScreen_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Resetting to 0 means a splash opened after this one does a full application load unless
        ' the caller sets another action first.
        SplashAction = 0 'reset
        Dispose()

    End Sub

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' IsAppLoaded is shared, so ApplicationLoad runs once per process even when the splash is
        ' shown again for a company switch.
        If IsAppLoaded = False Then
            IsAppLoaded = True
            ApplicationLoad()
        End If

        Select Case SplashAction
            '0=Load application and login, 1=Show About page, 2=Show login form only
            Case 0
                LoadApp()
            Case 1
                TimerLoading.Enabled = False
                LblWarning.Visible = False
                PanelLogin.Visible = False
                LblStatus.Visible = False
                PanelAbout.Visible = True
                If IsRegistered Then
                    LblLicense.Text = LicUsername
                Else
                    LblLicense.Text = "Unregistered Version"
                End If
                SplashImage.Image = PicPCTurnedOn.BackgroundImage
                Me.AcceptButton = btnClose
            Case 2
                ' The session identity is cleared before the login panel appears, so nothing of
                ' the previous user stays active while a new one logs in.
                LoadCompanies()
                LoginUserID = 0
                LoginUsername = ""
                ReDim LoginUserPerm(0)
                LoginIsAdmin = 0

                TimerLoading.Enabled = False
                LblStatus.Visible = False
                LblWarning.Visible = False
                PanelLogin.Visible = True
                SplashImage.Image = PicPCTurnedOn.BackgroundImage
                Me.AcceptButton = btnLogin
            Case 3

        End Select
    End Sub

    Friend Sub LoadApp()
        ' The tick counter restarts at zero, and the tick handler acts on its values 2, 5 and 10
        ' in that order.
        LoadingCount = 0
        PanelAbout.Visible = False
        PanelLogin.Visible = False
        TimerLoading.Start()
    End Sub

    Private Sub TimerLoading_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoading.Tick
        ' The timer stops at tick 5 and ConnectToDatabase restarts it only on success, so ticks 6
        ' to 10 happen only after a working connection. At 10 it stops for good and the users
        ' table decides between the login panel and the default administrator.
        LoadingCount += 1
        If LoadingCount = 2 Then
            LblStatus.Text = "Loading settings..."
            loadSettings()
        End If
        If LoadingCount = 5 Then
            TimerLoading.Stop()
            ConnectToDatabase()
        End If
        If LoadingCount >= 10 Then
            TimerLoading.Stop()
            LblStatus.Visible = False
            LblWarning.Visible = False
            SQLQuery("SELECT * FROM users", "users")
            If RecordCount("users") > 0 Then
                LoadCompanies()
                PanelLogin.Show()
                txtUsername.Focus()
                SplashImage.Image = PicPCTurnedOn.BackgroundImage
                Me.AcceptButton = btnLogin
            Else
                DefaultAdminAccount()
            End If

        End If
    End Sub

    Private Sub DefaultAdminAccount()
        ' Used when the users table has no rows: the session is an administrator with ID 0 and the
        ' single role code "01", and MainForm opens with no login prompt.
        LoginUserID = 0 'When userID=0 then it uses default (Administrator) account
        LoginIsAdmin = 1
        LoginUsername = "Administrator"
        ReDim LoginUserPerm(0)
        LoginUserPerm(0) = "01"
        ' As in btnLogin_Click: after a Logout the next splash (a company switch) must load again.
        SplashAction = SplashAct.LoginForm
        DialogEffect(Me, True, 10)
        MainForm.SetAdminPermission()
        MainForm.Show()
        Dispose()
    End Sub

    Private Sub LoadCompanies()
        ' With On Error Resume Next, a failing statement is skipped and the loop goes on, so a
        ' damaged list still leaves at least the Default entry selected.
        On Error Resume Next

        ComboCompany.Items.Add("Default")
        ComboCompany.SelectedIndex = 0

        Dim dbStr As String
        Dim dbFilename As String
        If DBProvider() = ModDatabase.DatabaseProvider.MS_ACCESS Then
            dbFilename = COMPANIES_LIST_ACCESS
        Else
            dbFilename = COMPANIES_LIST
        End If

        ' OpenOrCreate creates an empty list file if it is missing; the read then returns an empty
        ' string and only Default is offered.
        Dim fs As New System.IO.FileStream(dbFilename, IO.FileMode.OpenOrCreate)
        Dim sr As New System.IO.StreamReader(fs)
        dbStr = sr.ReadToEnd()
        sr.Close()
        fs.Close()
        sr = Nothing
        fs = Nothing

        If Len(dbStr) > 0 Then
            ' One entry per line, whatever ends the lines: CRLF, CR, or LF (WriteLine under Mono).
            ' Comparisons and file names use Trim.
            Dim sTmp() As String = dbStr.Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)
            If sTmp.Length > 0 Then
                Dim i As Integer
                Dim dbFilename1 As String
                For i = 0 To sTmp.Length - 1
                    ' Blank lines, such as the empty piece after a trailing line break, add
                    ' nothing to the list.
                    If Len(sTmp(i).Trim) > 0 Then
                        ComboCompany.Items.Add(sTmp(i))
                        If DBProvider() = ModDatabase.DatabaseProvider.MS_ACCESS Then
                            ' For Access each company is a database file named after its trimmed
                            ' entry in the Data folder under the startup path; that entry is
                            ' selected when the file matches the current dbPath.
                            dbFilename1 = Application.StartupPath & "\Data\" & sTmp(i).Trim & ".mdb"
                            If dbPath = dbFilename1 Then
                                ' The entry just added is the last item in the list.
                                ComboCompany.SelectedIndex = ComboCompany.Items.Count - 1 'init selected dropdown list
                                CurrentCompany = sTmp(i).Trim
                            End If
                        Else
                            ' For SQL Server the trimmed entry is compared with the current
                            ' database name, and a match is selected.
                            If dbName = sTmp(i).Trim Then
                                ComboCompany.SelectedIndex = ComboCompany.Items.Count - 1 'init selected dropdown list
                                CurrentCompany = dbName
                            End If
                        End If

                    End If
                    Application.DoEvents()
                Next
            End If
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dispose()
        Application.Exit()
    End Sub

    Private Function SplitLetters(ByVal Str As String) As String()
        ' Builds an array with one single-character string per character. For "ab": A=0 sets
        ' Letters(0)="a"; A=1 grows the array by one and sets Letters(1)="b". An empty string
        ' returns one element holding Nothing.
        Dim Letters(0) As String, A As Int32
        For A = 0 To Str.Length - 1
            If A > 0 Then
                ' ReDim Preserve with the current Length as the new upper bound adds exactly one
                ' slot and keeps the earlier letters.
                ReDim Preserve Letters(Letters.Length)
                Letters(Letters.Length - 1) = Str(A)
                Application.DoEvents()
            Else
                Letters(0) = Str(A)
            End If
        Next A
        Return Letters
    End Function

    ''' <summary>
    ''' Logs in with the user name and password typed on the login panel. An unknown user or a
    ''' wrong password is refused with a message. Otherwise the session takes the user's id, name,
    ''' admin flag and previous login time, the new login time is written, and the user's rights
    ''' (the role code "01" or "02", or one digit per right) go to LoginUserPerm for MainForm.Login.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A blank user name only moves focus back to that box; no query runs and no message is
        ' shown.
        If Len(txtUsername.Text.Trim) < 1 Then
            txtUsername.Focus()
            Exit Sub
        End If

        ' Parameters are cleared before and after each statement because Command is shared, and
        ' its positional "?" markers take the values in the order they are added.
        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("@Username", txtUsername.Text.Trim)
        Dim QueryDone As Boolean = SQLQuery("SELECT * FROM users WHERE Username = ?", "users")
        Command.Parameters.Clear()

        ' Passwords are stored as the MD5 of the text as typed.
        If QueryDone = False OrElse RecordCount("users") < 1 OrElse RecordData("PWD_Hash", "users") <> MD5(txtPassword.Text) Then
            ShowMsg("Invalid username or password.", strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            txtPassword.Text = ""
            txtPassword.Focus()
            Exit Sub
        End If

        LoginUserID = CLng(RecordData("ID", "users"))
        LoginUsername = RecordData("Username", "users")
        LoginIsAdmin = CInt(Val(RecordData("IsAdmin", "users")))
        ' The status bar shows the login before this one.
        LastLogin = RecordData("LastLogin", "users")
        Dim strPermission As String = RecordData("Permission", "users")
        If strPermission Is Nothing Then strPermission = ""

        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("@LastLogin", CStr(Now))
        Command.Parameters.AddWithValue("@ID", LoginUserID)
        ExecuteSQL("UPDATE users SET LastLogin = ? WHERE ID = ?")
        Command.Parameters.Clear()

        ' No right of the user logged in before carries over.
        Permission = New UserPermission
        ' Any value other than the two role codes is treated as a string of per-right digits.
        If strPermission = "01" Or strPermission = "02" Then
            ReDim LoginUserPerm(0)
            LoginUserPerm(0) = strPermission
            ' Full access is every right but Security, which MainForm.Login switches off; Login
            ' itself sets no flag for this role.
            If strPermission = "02" Then MainForm.SetAdminPermission()
        Else
            ' One entry per right. UpdateAccessPermission reads entries 0 to 56, so a shorter
            ' string is padded with "0" (no right).
            LoginUserPerm = SplitLetters(strPermission.PadRight(57, "0"c))
        End If
        MainForm.Login()
        ' A role code leaves a one-element array, so these three flags are set only on the
        ' per-right path, where the padding ensures entries 1 to 3 exist.
        If LoginUserPerm.Length > 1 Then
            ' UpdateAccessPermission leaves these flags alone; they follow the Add, Update and
            ' Delete Items entries, as the item buttons do.
            Permission.AddItems = LoginUserPerm(1)
            Permission.UpdateItems = LoginUserPerm(2)
            Permission.DeleteItems = LoginUserPerm(3)
        End If

        ' Disposing gives no FormClosing, so the next splash (a company switch) is told here to
        ' load the application again.
        SplashAction = SplashAct.LoginForm
        DialogEffect(Me, True, 10)
        MainForm.Show()
        Dispose()
    End Sub


    Private Sub PanelHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelHeader.Click
        If SplashAction = 1 Then Close()
    End Sub

    Private Sub PanelFooter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelFooter.Click
        If SplashAction = 1 Then Close()
    End Sub

    Private Sub PanelAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelAbout.Click
        If SplashAction = 1 Then Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Public Sub DBConnectionError()
        ' The three labels become the message's choice buttons, and MsgAction returns the index of
        ' the one picked, which the Select below acts on.
        Dim msgs(2) As String
        msgs(0) = "Settings"
        If dbType = 0 Then
            msgs(1) = "Connect to SQL Server database"
        Else
            msgs(1) = "Connect to MS Access database"
        End If
        msgs(2) = "Exit"
        ' The splash stays TopMost until it is first activated; the message must not open behind it.
        TopMost = False
        ShowMsg("Unable to connect to " & dbTypeText & " database.", "", MessageBoxIcon.Hand, MessageBoxButtons.OK, ErrorMessage, True, msgs)

        Select Case MsgAction
            Case 0
                ' Index 0 opens the database settings dialog.
                DialogOptions.UpdateDB()
            Case 1
                ' Index 1 flips dbType between 0 and 1, saves it and tries again. Another failure
                ' brings this message back through ConnectToDatabase, so each retry flips the type
                ' once more.
                Me.UseWaitCursor = True
                If dbType = 0 Then
                    dbType = 1
                Else
                    dbType = 0
                End If
                SaveDBSettings()
                ConnectToDatabase()
            Case 2
                ' Index 2 disposes this form and MainForm before the application exits.
                Dispose()
                MainForm.Dispose()
                Application.Exit()
        End Select
    End Sub

    Public Sub ConnectToDatabase()
        LblStatus.Text = "Connecting to database..."
        LblStatus.ForeColor = Color.Black
        ' On success the load timer resumes from tick 5 and the wait cursor set by a retry is
        ' cleared; on failure the status turns red before the error choices appear.
        If ConnectToDB(True, True) Then
            TimerLoading.Start()
            Me.UseWaitCursor = False
        Else
            LblStatus.Text = "Unable to connect to database"
            LblStatus.ForeColor = Color.Red
            DBConnectionError()
        End If
    End Sub


    Private Sub ComboCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCompany.SelectedIndexChanged
        ' Acts only while the login panel is shown and the text differs from CurrentCompany, so
        ' the selection LoadCompanies makes while the panel is hidden does not reconnect.
        If PanelLogin.Visible And ComboCompany.Text <> CurrentCompany Then
            Me.UseWaitCursor = True
            ' Login is blocked while the connection changes, and it stays disabled until a company
            ' connects.
            Me.AcceptButton = Nothing
            btnLogin.Enabled = False

            Dim dbFilename As String

            If DBProvider() = ModDatabase.DatabaseProvider.MS_ACCESS Then
                If ComboCompany.SelectedIndex = 0 Then
                    ' The first entry, Default, maps to db.mdb; other entries map to their own
                    ' file named after the trimmed text.
                    dbFilename = Application.StartupPath & "\Data\db.mdb"
                Else
                    dbFilename = Application.StartupPath & "\Data\" & ComboCompany.Text.Trim & ".mdb"
                End If
                If Len(Dir(dbFilename.Trim)) < 1 Then
                    ' Clearing CurrentCompany after a failure means picking the same entry again
                    ' retries it, because the text no longer matches.
                    CurrentCompany = ""
                    Me.UseWaitCursor = False
                    ShowMsg(strUnableToLoadCompany, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    ComboCompany.Focus()
                    Exit Sub
                End If
                dbPath = dbFilename
            Else
                ' The open connection is closed before dbName changes, so ConnectToDB opens
                ' against the new database; index 0 maps to InventoryDefault.
                CNN.Close()
                If ComboCompany.SelectedIndex = 0 Then
                    dbName = "InventoryDefault"
                Else
                    dbName = ComboCompany.Text.Trim
                End If
            End If

            If ConnectToDB(True, True) Then
                CurrentCompany = ComboCompany.Text
                ' The new company is saved in the settings only after it connects, and an empty
                ' users table signs in the default administrator at once.
                SaveDBSettings()
                SQLQuery("SELECT * FROM users", "users")
                If RecordCount("users") < 1 Then
                    Me.UseWaitCursor = False
                    DefaultAdminAccount()
                Else
                    btnLogin.Enabled = True
                    txtUsername.Focus()
                    Me.AcceptButton = btnLogin
                    Me.UseWaitCursor = False
                End If
            Else
                CurrentCompany = ""
                Me.UseWaitCursor = False
                ShowMsg(strUnableToLoadCompany, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                ComboCompany.Focus()
            End If
        End If
    End Sub

    Private Sub LinkWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkWebsite.LinkClicked
        ' Opens the product website with the system's default handler for the address.
        System.Diagnostics.Process.Start("http://www.velrotro.net")
    End Sub
End Class
