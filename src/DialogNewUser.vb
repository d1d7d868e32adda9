''' <summary>
''' Collects and saves a user account through one dialog, used both for adding and for editing.
''' Loading either asks the database whether any users exist, which marks a first (administrator)
''' account, or EditRecord fills the fields from an existing row and sets edit mode before showing
''' the form. btnSave_Click checks the fields and hashes the password. It then inserts or updates
''' the users row, refreshes FrmUsers and closes. The shared TmpPermission string carries the
''' permission for the User option between EditRecord, the option handlers and the save.
''' </summary>
Public Class DialogNewUser
    ''' <summary>
    ''' EditMode is True only after EditRecord has run, and FormClosing resets it.
    ''' </summary>
    Private EditMode As Boolean = False 'See if form is editing or new.
    Private EditUserID As Single 'Holds the value for the current User
    Private EditUsername As String 'Holds the value for the current username
    ''' <summary>
    ''' IsFirstAccount is set when the users table is empty in add mode, or when the edited row has
    ''' IsAdmin = 1. That locks the dialog to the administrator option and allows the name
    ''' "administrator".
    ''' </summary>
    Private IsFirstAccount As Boolean 'See if form is getting first account

    ''' <summary>
    ''' Looks up the row by exact username, with single quotes doubled, and copies its values into
    ''' the controls. It then shows the form modally, so the call returns only after the dialog
    ''' closes.
    ''' </summary>
    Public Sub EditRecord(ByVal strUsername As String)
        'This function will fill up the details of user to be edited
        Call SQLQuery("SELECT * FROM users WHERE Username = '" & strUsername.Replace("'", "''") & "'", "users")

        ' With no matching row the dialog is disposed without ever being shown.
        If RecordCount("users") < 1 Then
            Call ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Dispose()
            Exit Sub
        End If

        ' The trimmed original name lets btnSave_Click tell whether the username was changed.
        EditUsername = strUsername.Trim

        EditUserID = RecordData("id", "users")
        txtUsername.Text = RecordData("Username", "users")
        ' The real password is not stored, so the box is filled with as many spaces as PWD_Length.
        ' For example, a length of 8 gives 8 spaces, and the confirm box gets the same text so
        ' both match on save.
        txtPassword.Text = Space(Val(RecordData("PWD_Length", "users")))
        txtConfirmPassword.Text = txtPassword.Text

        ' "01" selects the administrator option and "02" selects full access. Any other value is
        ' kept in TmpPermission and selects the User option.
        If RecordData("Permission", "users") = "01" Then
            optAdmin.Checked = True
        ElseIf RecordData("Permission", "users") = "02" Then
            optFullAccess.Checked = True
        Else
            TmpPermission = RecordData("Permission", "users")
            optUser.Checked = True
        End If

        ' For the IsAdmin account, the other two options are disabled so its permission level
        ' cannot be lowered here.
        If RecordData("IsAdmin", "users") = 1 Then
            optFullAccess.Enabled = False
            optUser.Enabled = False
            IsFirstAccount = True
        End If

        ' The password boxes stay locked until LinkChangePassword is clicked.
        txtPassword.Enabled = False
        txtConfirmPassword.Enabled = False

        LinkChangePassword.Visible = True

        'Set up the form
        EditMode = True
        Me.Text = "Update User Account"

        ' EditMode is already True when Load runs, so the first-account check in
        ' DialogNewUser_Load is skipped for edits.
        Me.ShowDialog()
    End Sub
    ''' <summary>
    ''' Clears the per-use state, including the shared TmpPermission, so the next add or edit starts
    ''' fresh. Then it disposes the form.
    ''' </summary>
    Private Sub DialogNewUser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Reset Settings
        EditMode = False
        IsFirstAccount = False
        TmpPermission = Nothing

        Dispose()
    End Sub

    ''' <summary>
    ''' The checks run in order and each failure stops the save: empty username, duplicate username,
    ''' empty password, empty confirmation, mismatch, reserved name.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Insure that all fields are filled up
        UseWaitCursor = True
        If Len(txtUsername.Text.Trim) < 1 Then
            txtUsername.Width = 295
            txtUsername.BackColor = Color.WhiteSmoke
            txtUsername.Focus()
            MissingUsername.Flash()
            UseWaitCursor = False
            Exit Sub
        End If
        ' And binds tighter than Or. The duplicate check therefore runs for every add, and for an
        ' edit only when the name differs from EditUsername.
        If Not EditMode = True Or Len(EditUsername) > 0 And Not txtUsername.Text.Trim = EditUsername Then
            If IsExists(txtUsername.Text.Trim, "Username", "users") Then
                'This Username is already exists.
                ShowMsg("Username is already exists", strUsersManagement, MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
                UseWaitCursor = False
                Exit Sub
            End If
        End If

        If Len(txtPassword.Text) < 1 Then
            txtPassword.Width = 295
            txtPassword.BackColor = Color.WhiteSmoke
            txtPassword.Focus()
            MissingPassword.Flash()
            UseWaitCursor = False
            Exit Sub
        End If
        If Len(txtConfirmPassword.Text) < 1 Then
            txtConfirmPassword.Width = 295
            txtConfirmPassword.BackColor = Color.WhiteSmoke
            txtConfirmPassword.Focus()
            MissingConfirmPassword.Flash()
            UseWaitCursor = False
            Exit Sub
        End If

        'Check for password confirmation
        If txtPassword.Text <> txtConfirmPassword.Text Then
            UseWaitCursor = False
            ShowMsg("Password is not confirmed", strUsersManagement, MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        ' The comparison ignores case, so "Administrator" is refused too unless this is the first
        ' or IsAdmin account.
        If txtUsername.Text.Trim.ToLower = "administrator" And IsFirstAccount = False Then
            UseWaitCursor = False
            ShowMsg("Username '" & txtUsername.Text.Trim & "' Can't be used to create user account", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            MissingUsername.Flash()
            txtUsername.Focus()
            Exit Sub
        End If

        'Check for user's option
        Dim strPermission As String = ""

        ' If no option is checked, strPermission stays empty. When User is checked, it takes
        ' whatever TmpPermission currently holds.
        If optAdmin.Checked = True Then
            strPermission = "01"
        ElseIf optFullAccess.Checked = True Then
            strPermission = "02"
        ElseIf optUser.Checked = True Then
            strPermission = TmpPermission
        End If

        ' intIsAdmin is written only by the INSERT. The UPDATE never changes IsAdmin.
        Dim intIsAdmin As Int16
        If IsFirstAccount = True Then
            intIsAdmin = 1
        Else
            intIsAdmin = 0
        End If

        'Get password's hash
        Dim strPasswordHash As String = MD5(txtPassword.Text)

        ' A new row stores today's date as PWD_Date, "N/A" as LastLogin and the typed password's
        ' length as PWD_Length.
        If EditMode = False Then
            'Add the account
            ExecuteSQL("INSERT INTO users(Username,PWD_Hash,Permission,PWD_Length,PWD_Date,LastLogin,IsAdmin) VALUES ('" & _
            txtUsername.Text.Trim.Replace("'", "''") & "','" & strPasswordHash & "','" & _
            strPermission & "','" & txtPassword.TextLength & "','" & _
            Now.Date & "','N/A'," & intIsAdmin & ")")
            AddLogEvent("User account was created (Username: " & txtUsername.Text.Trim & ")", LogIcon.Information)
        Else
            'Edit options only
            Dim strPasswordSection As String = ""
            ' If the box still holds only the space placeholder, the hash and length columns are
            ' left out of the UPDATE.
            If txtPassword.Text <> Space(txtPassword.TextLength) Then
                'Update Password
                strPasswordSection = ", PWD_Hash = '" & strPasswordHash & "', PWD_Length = '" & txtPassword.TextLength & "' "
            End If

            ExecuteSQL("UPDATE users SET Username = '" & txtUsername.Text.Trim.Replace("'", "''") & "', " & _
            "Permission = '" & strPermission & "'" & strPasswordSection & _
            "WHERE id = " & EditUserID)
            AddLogEvent("User account was updated (Username: " & txtUsername.Text.Trim & ")", LogIcon.Information)
        End If

        ' Refreshes the users list before the message, so it already shows the change.
        FrmUsers.UpdateTable()

        UseWaitCursor = False

        If EditMode = False Then
            ShowMsg("Users account added successfully", strUsersManagement, MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        Else
            ' Editing the signed-in account updates LoginUsername and calls MainForm.Login so the
            ' main form picks up the new name.
            If LoginUserID = EditUserID Then
                LoginUsername = txtUsername.Text.Trim
                MainForm.Login()
            End If
            'This account is editing and not adding properly
            ShowMsg("User account updated successfully", strUsersManagement, MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        End If

        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' When TmpPermission is empty, picking User fills it with 57 "1" characters, one for each loop
    ''' value from 0 to 56. An existing permission string is kept.
    ''' </summary>
    Private Sub optUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUser.CheckedChanged
        LinkChangePermission.Visible = True
        If Len(TmpPermission) < 1 Then
            For i = 0 To 56
                TmpPermission = TmpPermission & "1"
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub optAdmin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAdmin.CheckedChanged
        LinkChangePermission.Visible = False
    End Sub

    Private Sub optFullAccess_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFullAccess.CheckedChanged
        LinkChangePermission.Visible = False
    End Sub

    ''' <summary>
    ''' Passes the current trimmed username to DialogUserPermission.StartVariableUpdate.
    ''' </summary>
    Private Sub LinkChangePermission_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkChangePermission.LinkClicked
        DialogUserPermission.StartVariableUpdate(txtUsername.Text.Trim)

    End Sub

    ''' <summary>
    ''' Only in add mode, an empty users table disables the other options, marks the first account
    ''' and retitles the dialog.
    ''' </summary>
    Private Sub DialogNewUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If EditMode = False Then
            'Disable options only when its creating the first account [Add Mode]
            SQLQuery("SELECT * FROM users", "users")

            If RecordCount("users") > 0 Then
                optFullAccess.Enabled = True
                optUser.Enabled = True
                IsFirstAccount = False
            Else
                optFullAccess.Enabled = False
                optUser.Enabled = False
                IsFirstAccount = True

                Me.Text = "Create Administrator Account"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clearing both boxes removes the space placeholder, so save then treats the typed text as a
    ''' new password.
    ''' </summary>
    Private Sub LinkChangePassword_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkChangePassword.LinkClicked
        txtPassword.Clear()
        txtConfirmPassword.Clear()

        txtPassword.Enabled = True
        txtConfirmPassword.Enabled = True

        LinkChangePassword.Visible = False
        txtPassword.Focus()
    End Sub

    ''' <summary>
    ''' Undoes the highlight that btnSave_Click applies to an empty field once the user types.
    ''' </summary>
    Private Sub txtUsername_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsername.TextChanged
        If txtUsername.BackColor <> Color.White Then
            txtUsername.BackColor = Color.White
        End If
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        If txtPassword.BackColor <> Color.White Then
            txtPassword.BackColor = Color.White
        End If
    End Sub

    Private Sub txtConfirmPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConfirmPassword.TextChanged
        If txtConfirmPassword.BackColor <> Color.White Then
            txtConfirmPassword.BackColor = Color.White
        End If
    End Sub

End Class
