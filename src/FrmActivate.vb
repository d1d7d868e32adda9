Imports System
Public Class FrmActivate
    Dim WizardStep As Integer
    ''' <summary>
    ''' Runs each time the form gains focus. On the activation-code step it puts the caret back in
    ''' the first code box, and it always clears the wait cursor, so a cursor left busy by a long
    ''' step is reset when the user returns to the form.
    ''' </summary>
    Private Sub FrmActivate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If WizardStep = 1 Then
            txtCode1.Focus()
        End If
        WaitCursor(False)
    End Sub
    ''' <summary>
    ''' Choosing what closing the form means depends on the mode. A user close with Free Edition
    ''' selected and no reauthorization in progress goes on to the login form through the splash
    ''' screen. Every other close ends the whole application if IsLoaded is False, or only disposes
    ''' this form if the main program is already running.
    ''' </summary>
    Private Sub FrmRegister_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Check if form is closed by user
        If e.CloseReason = CloseReason.UserClosing AndAlso optEvaluate.Checked = True AndAlso ReauthorizationMode = False Then
            'Show log on form
            SplashAction = SplashAct.LoginForm
            SplashScreen.Show()
            Dispose()
        Else
            'Exit from application
            If IsLoaded = False Then
                Dispose()
                Application.Exit()
            Else
                Dispose()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Cancel follows the same exit rule as a non-evaluation close. Before the main program has
    ''' loaded, Cancel shuts the application down, which is why Load relabels the button "Exit" in
    ''' that case.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Exit from application
        If IsLoaded = False Then
            Dispose()
            Application.Exit()
        Else
            Dispose()
        End If

    End Sub
    ''' <summary>
    ''' Single driver for the whole wizard. While ReauthorizationMode is set, Next always retries
    ''' reauthorization and ignores the panels. Otherwise the current WizardStep picks the action: 0
    ''' chooses an edition, 1 validates the code online, 2 creates an account, 3 logs in, and 4
    ''' finishes.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Dim ServerResponse As String
        Dim AccountCreation As String

        'Check if in reauthorization mode
        If ReauthorizationMode = True Then
            'Reauthorize
            WaitCursor(True)
            ' The label is reset to black "Re-authorizing..." on every retry because a previous
            ' failure in Reauthorize leaves it red with the text "Failed!".
            LblReauthorizing.Text = "Re-authorizing..."
            LblReauthorizing.ForeColor = Color.Black
            LblReauthorizing.Visible = True
            ' Refresh forces the label to paint before the blocking online call, which would
            ' otherwise hold up painting until it returns.
            Me.Refresh()
            Reauthorize(False)
            WaitCursor(False)
            Exit Sub
        End If

        '*** Validate activation code
        If WizardStep = 1 Then
            ' Each of the five boxes must hold exactly five characters after trimming. MaxLength
            ' is 5 and the boxes force upper case, so "< 5" only catches short or blank parts.
            If Len(txtCode1.Text.Trim) < 5 Or Len(txtCode2.Text.Trim) < 5 Or Len(txtCode3.Text.Trim) < 5 Or Len(txtCode4.Text.Trim) < 5 Or Len(txtCode5.Text.Trim) < 5 Then
                ShowMsg("Please enter a valid activation code.", strActivation, MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing)
                txtCode1.Focus()
                Exit Sub
            End If
            WaitCursor(True)
            LblValidating.Visible = True
            ' The five parts are joined with hyphens into a 29-character code, for example
            ' ABCDE-FGHIJ-KLMNO-PQRST-UVWXY. It is kept in LicActivationCode because the
            ' account-creation and login steps send the same code later.
            LicActivationCode = txtCode1.Text.Trim & "-" & txtCode2.Text.Trim & "-" & txtCode3.Text.Trim & "-" & txtCode4.Text.Trim & "-" & txtCode5.Text.Trim
            Me.Refresh()
        End If
        '*** Validate activation code

        Select Case WizardStep
            ' On the welcome step, Free Edition skips activation entirely and hands control to the
            ' splash screen's login action. Upgrade moves on to code entry.
            Case 0 'Welcome panel

                'Show activation on evaluation edition
                If optEvaluate.Checked Then
                    'Activate limited evaluation edition and show the log in form
                    SplashAction = SplashAct.LoginForm
                    SplashScreen.Show()
                    Dispose()
                Else
                    'Next step
                    ChangeWizardStep(1)
                    btnBack.Enabled = True
                End If

            ' Each server reply string maps to one outcome. "Valid" means an account already
            ' exists for the code, so the wizard goes to login. "NewAccount" leads to account
            ' creation. Every other known reply shows its message and leaves the user on the code
            ' panel to retry. "COMMAND" returns silently, and any unrecognized reply is reported
            ' as a connection problem.
            Case 1 'Activation code 

                'Validate activation code
                'The response may be:
                'Valid.
                'NewAccount
                'UniqueCodeRequired'
                '!     : Invalid
                'Deactivated
                'ActivationsExceeded
                'AllLicensesInUse
                'NOTPaidLicense
                'COMMAND     : HTTP Commands  Error
                ServerResponse = SendRequest("validate_activation_code", LicActivationCode, Nothing)
                LblValidating.Visible = False
                WaitCursor(False)

                Select Case ServerResponse
                    Case "Valid"
                        LoginPanel()
                        ' Setting AcceptButton lets Enter submit the following account or login
                        ' panel.
                        AcceptButton = btnNext
                    Case "NewAccount"
                        CreateAccountPanel()
                        AcceptButton = btnNext
                    Case "!" 'Invalid
                        ShowMsg(strActMsgInvalid, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    Case "Deactivated"
                        ShowMsg(strActMsgDeactivated, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    Case "UniqueCodeRequired"
                        ShowMsg(strActMsgUnicodeRequired, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    Case "ActivationsExceeded"
                        ShowMsg("You have exceeded the maximum allowed activations for your license.", strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    Case "AllLicensesInUse"
                        ShowMsg(strActMsgAllLicensesInUse, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    Case "NOTPaidLicense"
                        ShowMsg(strActMsgLicenseNotPaid, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    Case "COMMAND"
                        Exit Sub
                    Case Else 'Error
                        ShowMsg("Unable to activate Inventory, Please check your internet connection.", strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                End Select

            ' The three fields are checked in order and the first empty one stops the step. It is
            ' shaded WhiteSmoke, focused and flagged with its MissingField marker, and the
            ' TextChanged handlers below turn it white again once the user types.
            Case 2 ' Create new account panel

                'Check username field
                If Len(txtUsername.Text.Trim) < 1 Then
                    txtUsername.BackColor = Color.WhiteSmoke
                    txtUsername.Focus()
                    MissingUsername.Flash()
                    Exit Sub
                End If

                'Check Password field
                If Len(txtPassword.Text.Trim) < 1 Then
                    txtPassword.BackColor = Color.WhiteSmoke
                    txtPassword.Focus()
                    MissingPassword.Flash()
                    Exit Sub
                End If

                'Check Confirm Password field
                If Len(txtConfirmPassword.Text.Trim) < 1 Then
                    txtConfirmPassword.BackColor = Color.WhiteSmoke
                    txtConfirmPassword.Focus()
                    MissingConfirmPassword.Flash()
                    Exit Sub
                End If

                'Check for password confirmation
                If txtPassword.Text.Trim <> txtConfirmPassword.Text.Trim Then
                    ShowMsg("Password is not confirmed.", strActivation, MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing)
                    Exit Sub
                End If

                'Activate account+registration
                LblCreatingAccount.Visible = True
                Me.Refresh()
                ' The trimmed credentials are stored in LicUsername and LicPassword before the
                ' request, so ActivateProduct receives the same values that were sent to create
                ' the account.
                LicUsername = txtUsername.Text.Trim
                LicPassword = txtPassword.Text.Trim
                ' The extra data is built as Username=...&Password=...&ProcessorID=... with no
                ' encoding applied to the values, so characters such as "&" or "=" in a username
                ' or password become part of that string as typed.
                AccountCreation = SendRequest("create_account", LicActivationCode, "Username=" & LicUsername & "&Password=" & LicPassword & "&ProcessorID=" & GetProcessorId())
                Select Case AccountCreation
                    Case "AccountCreated"
                        'Activate software
                        ActivateProduct(LicActivationCode, LicUsername, LicPassword, False)
                    Case "Error"
                        LblCreatingAccount.Visible = False
                        ShowMsg("Unable to create new account, Please try again later or contact customer service.", strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    ' If the username is already taken, the wizard sends the user to the login
                    ' panel so they can activate with the existing account instead.
                    Case "AccountExists"
                        'Go to login panel
                        HidePanels()
                        LoginPanel()
                    Case "UniqueCodeRequired"
                        LblCreatingAccount.Visible = False
                        ShowMsg(strActMsgUnicodeRequired, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                    Case "COMMAND"
                        Exit Sub
                    Case Else 'Error
                        LblCreatingAccount.Visible = False
                        ShowMsg("Unable to create new account, Please check your internet connection.", strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                End Select

            ' Login needs only non-empty trimmed fields. It then calls ActivateProduct directly
            ' with the stored code and credentials, and its return value is not used here.
            Case 3 ' Login panel

                'Check username field
                If Len(txtLoginUsername.Text.Trim) < 1 Then
                    ShowMsg("Please enter your username.", strActivation, MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing)
                    txtLoginUsername.Focus()
                    Exit Sub
                End If

                'Check Password field
                If Len(txtLoginPassword.Text.Trim) < 1 Then
                    ShowMsg("Please enter your password.", strActivation, MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing)
                    txtLoginPassword.Focus()
                    Exit Sub
                End If

                'Activate account+registration
                LblValidatingAccount.Visible = True
                Me.Refresh()
                LicUsername = txtLoginUsername.Text.Trim
                LicPassword = txtLoginPassword.Text.Trim
                ActivateProduct(LicActivationCode, LicUsername, LicPassword, False)

            ' Finish marks the copy as registered before disposing this form and passing control
            ' to the splash screen's login action.
            Case 4 'Success activation
                'Launch the application
                IsRegistered = True
                Dispose()
                SplashAction = SplashAct.LoginForm
                SplashScreen.Show()

        End Select

    End Sub
    ''' <summary>
    ''' Hides only the six step panels. LblEnterActCode sits directly on PanelMain, so its
    ''' visibility is left as it is.
    ''' </summary>
    Sub HidePanels()
        PanelWelcome.Visible = False
        PanelActivation.Visible = False
        PanelCreateAccount.Visible = False
        PanelLogin.Visible = False
        PanelFailed.Visible = False
        PanelSuccess.Visible = False
    End Sub
    ''' <summary>
    ''' Applies the wait-cursor flag to the form, PanelMain and every step panel together, so the
    ''' cursor looks the same whichever panel is showing.
    ''' </summary>
    Private Sub WaitCursor(ByVal boolState As Boolean)
        Me.UseWaitCursor = boolState
        PanelMain.UseWaitCursor = boolState
        PanelWelcome.UseWaitCursor = boolState
        PanelActivation.UseWaitCursor = boolState
        PanelCreateAccount.UseWaitCursor = boolState
        PanelLogin.UseWaitCursor = boolState
        PanelFailed.UseWaitCursor = boolState
        PanelSuccess.UseWaitCursor = boolState
    End Sub
    Private Sub LoginPanel()
        ChangeWizardStep(3)
        btnBack.Enabled = True
    End Sub
    Private Sub CreateAccountPanel()
        ChangeWizardStep(2)
        btnBack.Enabled = True
    End Sub

    ''' <summary>
    ''' The only place that changes WizardStep. It hides every panel, shows the one for NewStep and
    ''' focuses its first field, then sets the Next caption and Back state. Any number outside 0 to
    ''' 4 shows the activation panel but still stores that number as WizardStep.
    ''' </summary>
    Friend Sub ChangeWizardStep(ByVal NewStep As Integer)
        HidePanels()
        'Hide all panels
        Select Case NewStep
            Case 0 ' Welcome panel
                PanelWelcome.Visible = True
            Case 1 ' Activation 
                PanelActivation.Visible = True
                txtCode1.Focus()
            Case 2 ' Create new account panel
                PanelCreateAccount.Visible = True
                txtUsername.Focus()
            Case 3 ' Enter account panel
                PanelLogin.Visible = True
                txtLoginUsername.Focus()
            Case 4 ' Success activation
                btnBack.Enabled = False
                PanelSuccess.Visible = True
            Case Else
                PanelActivation.Visible = True
        End Select
        ' Steps 1 to 3 enable Back and show "Next >". Step 0 disables Back. Step 4 shows "Finish"
        ' with Back disabled, because a completed activation cannot be undone from here.
        If NewStep <> 4 Then
            btnNext.Text = "Next >"
            If NewStep > 0 Then
                btnBack.Enabled = True
            Else
                btnBack.Enabled = False
                PanelWelcome.Focus()
            End If
        Else
            btnNext.Text = "Finish"
            btnBack.Enabled = False
        End If

        WizardStep = NewStep

    End Sub

    ''' <summary>
    ''' Moves focus to the next box once a box reaches its MaxLength of 5. Typing or pasting a full
    ''' group of five therefore carries the user through all five boxes and then onto Next.
    ''' </summary>
    Private Sub txtCode1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode1.TextChanged
        If Len(txtCode1.Text) >= txtCode1.MaxLength Then
            txtCode2.Focus()
        End If
    End Sub
    Private Sub txtCode2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode2.TextChanged
        If Len(txtCode2.Text) >= txtCode2.MaxLength Then
            txtCode3.Focus()
        End If
    End Sub
    Private Sub txtCode3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode3.TextChanged
        If Len(txtCode3.Text) >= txtCode3.MaxLength Then
            txtCode4.Focus()
        End If
    End Sub
    Private Sub txtCode4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode4.TextChanged
        If Len(txtCode4.Text) >= txtCode4.MaxLength Then
            txtCode5.Focus()
        End If
    End Sub
    Private Sub txtCode5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode5.TextChanged
        If Len(txtCode5.Text) >= txtCode5.MaxLength Then
            btnNext.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Called when the form load
    ''' </summary>
    Private Sub FrmActivate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts on the welcome panel with the caption "Continue". optEvaluate is checked by
        ' default in the designer, so its CheckedChanged handler never runs to set that caption at
        ' start-up.
        ChangeWizardStep(0)
        btnNext.Text = "Continue"
        Dim strGH As String 'Activation Key

        'Load license data and check if ti is registered before
        LoadLicenseData()
        ' With the code, credentials and both dates present, the saved LicHash must equal GetGH
        ' before Rch runs. If they differ, nothing further happens here and the wizard stays on
        ' its welcome panel.
        If Len(LicActivationCode) > 0 And Len(LicUsername) > 0 And Len(LicPassword) > 0 _
           And Len(LicStartDate) > 0 And Len(LicExpireDate) > 0 Then

            'Re-verify temp directory content and reauthorize the software if there is a change
            strGH = GetGH()

            'Check for the activation key
            If LicHash = strGH Then

                'Validate software
                If Len(LicHash) = Len(strGH) Then
                    SplashAction = SplashAct.SplashCloseAfter2
                    SplashScreen.Show()
                    Rch(strGH)

                End If

            End If

        ElseIf Len(LicActivationCode) > 0 And Len(LicUsername) > 0 And Len(LicPassword) > 0 Then
            'All activation details found, Re-authorize the software
            Reauthorize(True)

        End If


        ' "Exit" warns that Cancel will close the whole program when this form runs before the
        ' application has loaded.
        If IsLoaded = False Then
            btnCancel.Text = "Exit"
        Else
            btnCancel.Text = "Cancel"
        End If

    End Sub
    ''' <summary>
    ''' Decides at start-up whether a saved licence may open the program. It checks, in order, the
    ''' clock against LicStartDate, the current date against LicExpireDate, and the stored usage
    ''' count. It returns early when LicHash does not equal strGH.
    ''' </summary>
    Private Sub Rch(ByVal strGH As String)
        Dim varNow As Integer
        Dim strDayUsage As String 'Restore current day counter to keep track number of exceeds
        Dim varResult As DialogResult

        'Check if dont match user license
        If LicHash <> strGH Then
            Exit Sub
        End If

        '>>>Used to slow down/confuse hackers
        If LicHash = strGH Then
            If LicHash = strGH Then
                If LicHash = strGH Then
                    If LicHash = strGH Then

                        If LicHash = strGH Then
                            If LicHash = strGH Then

                                If LicHash = strGH Then
                                    If LicHash = strGH Then
                                        If LicHash = strGH Then
                                            If LicHash = strGH Then
                                                If LicHash = strGH Then
                                                    If LicHash = strGH Then

                                                        'Get current date
                                                        varNow = GetDateValue(Now.Date)

                                                        'Check if user change system date
                                                        'Current date cannot be less than
                                                        'the last synchronization date
                                                        If varNow.ToString < CDbl(LicStartDate) - 3 Then
                                                            'The clock/time is invalid, anything greater than three days, not probably user changes
                                                            varResult = MsgBox("The system clock/time is invalid." & vbNewLine & "Please verify the time and date in your computer and then try again." & vbNewLine & "Click OK button to reauthorize the software online.", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Inventory")
                                                            ' OK retries online through Reauthorize. Cancel
                                                            ' disposes the form and exits through both ExitApp
                                                            ' and Application.Exit.
                                                            If varResult = Windows.Forms.DialogResult.OK Then
                                                                Me.Reauthorize(True)
                                                            Else
                                                                Me.Dispose()
                                                                ExitApp()
                                                                Application.Exit()
                                                            End If
                                                        Else
                                                            'Check if the current date before or equal the expiration date
                                                            If varNow <= LicExpireDate And Len(varNow) > 0 Then
                                                                If varNow <= LicExpireDate And Len(varNow) > 0 Then
                                                                    If varNow <= LicExpireDate Then
                                                                        ' The usage counter must be numeric and between 0
                                                                        ' and 299 inclusive. It is incremented on every
                                                                        ' successful start. For example, a stored "299"
                                                                        ' passes and becomes 300, and the next start fails
                                                                        ' this test and forces Reauthorize(True), which
                                                                        ' resets the cycle online.
                                                                        strDayUsage = GetCurrentActivationUses()
                                                                        'Check if DayUsage is a valid numeric value
                                                                        If IsNumeric(strDayUsage) And Val(strDayUsage) >= 0 And Val(strDayUsage) < 300 Then
                                                                            If IsNumeric(strDayUsage) And Val(strDayUsage) >= 0 And Val(strDayUsage) < 300 Then
                                                                                'Calculate usage
                                                                                SetCurrentActivationUses(CInt(CDbl(strDayUsage) + 1))
                                                                                'Allow the user to use the software
                                                                                licGH = strGH
                                                                                IsRegistered = True
                                                                                SplashScreen.LoadApp()
                                                                                Me.Dispose()
                                                                            Else
                                                                                Me.Reauthorize(True)
                                                                            End If
                                                                        Else
                                                                            Me.Reauthorize(True)
                                                                        End If
                                                                    Else
                                                                        'Exceed maximum period of time allowed, the license expired or not paid
                                                                        SplashScreen.Dispose()
                                                                        Me.Dispose()
                                                                        ExitApp()
                                                                        Application.Exit()
                                                                    End If
                                                                Else
                                                                    Me.Reauthorize(True)
                                                                End If
                                                            Else
                                                                Me.Reauthorize(True)
                                                            End If
                                                        End If

                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If

                            End If
                        End If

                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Clears the start date, expiry date and hash, then passes the cleared values, along with the
    ''' kept code and credentials, to SetLicense before calling ActivateProduct in reauthorization
    ''' mode. ShowProgressForm is True for start-up calls, where status appears on the splash
    ''' screen, and False when the user presses Next on the failed panel.
    ''' </summary>
    Public Sub Reauthorize(ByVal ShowProgressForm As Boolean)
        'Do the locking again
        If ShowProgressForm = True Then
            SplashAction = SplashAct.SplashCloseAfter2
            SplashScreen.LblStatus.Text = "Reauthorizing..."
            SplashScreen.Refresh()
        End If
        LicStartDate = Nothing
        LicHash = Nothing
        LicExpireDate = Nothing
        SetLicense(LicStartDate, LicExpireDate, LicHash, LicActivationCode, LicUsername, LicPassword)
        Dim varResult As Boolean = ActivateProduct(LicActivationCode, LicUsername, LicPassword, True)
        ' On success the program is loaded and this form is disposed. On failure the form stays
        ' open: the label turns red, and the link to enter a different code is shown.
        If varResult Then
            IsRegistered = True
            SplashScreen.LoadApp()
            SplashScreen.Show()
            Me.Dispose()
        Else
            LblReauthorizing.Text = "Failed!"
            LblReauthorizing.ForeColor = Color.Red
            If Not LblEnterActCode.Visible Then
                LblEnterActCode.Visible = True
            End If
            ' When IsDisabled is set, the saved licence is removed and both Back and Next are
            ' hidden. Cancel becomes the default button, and only the enter-another-code link can
            ' continue the wizard.
            If IsDisabled Then
                'Remove license if it not paid, expired, enterd activation codes exceeded ...etc
                RemoveLicense()
                'Allow the user only to activate the software again
                btnBack.Visible = False
                btnNext.Visible = False
                Me.AcceptButton = btnCancel
            End If
            SplashScreen.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Clears the WhiteSmoke shading set by the step-2 validation as soon as the user edits the
    ''' field.
    ''' </summary>
    Private Sub txtUsername_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsername.TextChanged
        If txtUsername.BackColor <> Color.White Then
            txtUsername.BackColor = Color.White
        End If
    End Sub
    Private Sub txtPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        If txtPassword.BackColor <> Color.White Then
            txtPassword.BackColor = Color.White
        End If
    End Sub
    Private Sub txtConfirmPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConfirmPassword.TextChanged
        If txtConfirmPassword.BackColor <> Color.White Then
            txtConfirmPassword.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Back follows the wizard's real path rather than simple decrement. Login (3) returns to code
    ''' entry (1) because login is reached straight from step 1. Account creation (2) also steps
    ''' back to 1, and code entry (1) returns to welcome (0).
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If WizardStep = 1 Then
            ChangeWizardStep(0)
            btnBack.Enabled = False
        ElseIf WizardStep = 3 Then
            ChangeWizardStep(1)
        Else
            ChangeWizardStep(WizardStep - 1)
        End If
    End Sub

    ''' <summary>
    ''' Upgrade makes Next a normal tab stop with the caption "Next &gt;". Free Edition sets the
    ''' caption "Continue" and takes Next out of the tab order.
    ''' </summary>
    Private Sub optActivate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optActivate.CheckedChanged
        If optActivate.Checked = True Then
            btnNext.Text = "Next >"
            btnNext.TabStop = True
        End If
    End Sub

    Private Sub optEvaluate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optEvaluate.CheckedChanged
        If optEvaluate.Checked = True Then
            btnNext.Text = "Continue"
            btnNext.TabStop = False
        End If
    End Sub

    ''' <summary>
    ''' Leaves reauthorization mode so that Next drives the normal wizard again. It then shows code
    ''' entry, restores Back and Next if a disabled licence had hidden them, makes Next the default
    ''' button again and hides the link.
    ''' </summary>
    Private Sub LblEnterActCode_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblEnterActCode.LinkClicked
        ReauthorizationMode = False
        ChangeWizardStep(1)
        If btnNext.Visible = False Or btnBack.Visible = False Then
            btnNext.Visible = True
            btnBack.Visible = True
            Me.AcceptButton = btnNext
        End If
        LblEnterActCode.Visible = False
    End Sub

    ''' <summary>
    ''' Both purchase buttons, on the welcome and activation panels, share this single handler.
    ''' </summary>
    Private Sub BuyNowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuyNow_1.Click, btnBuyNow_2.Click
        BuyNow()
    End Sub

    ''' <summary>
    ''' All four support links, one on each panel that has one, share this handler.
    ''' </summary>
    Private Sub LinkTechnicalSupport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkTechnicalSupport_1.LinkClicked, LinkTechnicalSupport_2.LinkClicked, LinkTechnicalSupport_3.LinkClicked, LinkTechnicalSupport_4.LinkClicked
        TechnicalSupport()
    End Sub

End Class
