''' <summary>
''' Lists every username and last login in a grid bound to the shared DS data set, and sends the
''' selected row's username to the new/edit dialog, the permissions routine, or a guarded delete.
''' Each action reads the username from cell 0 of the single selected row and re-queries the users
''' table by that name, doubling any apostrophes inside the quoted value. UpdateTable must run
''' before the headers and widths are set, because the grid has no columns until it is bound. After
''' each load or delete, Edit and Delete follow whether any rows remain, and Permission is enabled
''' only when the selected user's IsAdmin is not 1.
''' </summary>
Public Class FrmUsers

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmUsers_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub FrmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateTable()

        GridUsers.Columns.Item(0).HeaderText = "Username"
        GridUsers.Columns.Item(1).HeaderText = "Last Login"

        ' The two widths total 448 pixels, inside the grid's 514-pixel width.
        GridUsers.Columns.Item(0).Width = 298
        GridUsers.Columns.Item(1).Width = 150
    End Sub

    Public Sub UpdateTable()
        ' Build the table of users
        SQLQuery("SELECT Username, LastLogin FROM users", "users")
        GridUsers.DataSource = DS.Tables("users")

        ' An empty table disables all three row buttons; otherwise Permission depends on whichever
        ' row is selected.
        If DS.Tables("users").Rows.Count > 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True

            UpdatePermissionButton()
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnPermission.Enabled = False
        End If
    End Sub

    Private Sub bntNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntNew.Click
        DialogNewUser.ShowDialog()
    End Sub

    Private Sub UpdateAccountDetails(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, GridUsers.CellDoubleClick
        EditUser()
    End Sub

    Private Sub EditUser()
        Dim strUser As String
        Try
            ' With no row selected, SelectedRows.Item(0) throws and the edit is silently skipped.
            strUser = CStr(GridUsers.Rows(GridUsers.SelectedRows.Item(0).Index).Cells(0).Value)
        Catch ex As Exception
            Exit Sub
        End Try

        SQLQuery("SELECT * FROM users WHERE Username = '" & strUser.Replace("'", "''") & "'", "users")

        Dim isAdmin As String = RecordData("IsAdmin", "users")
        Dim LoginID As Single = CSng(RecordData("id", "users"))

        ' An administrator record can be edited only by itself: with IsAdmin 1, record id 1 and
        ' LoginUserID 3 the warning shows, while LoginUserID 1 reaches the dialog; the check is
        ' skipped when LoginUserID equals Nothing.
        If isAdmin = 1 And LoginUserID <> LoginID And LoginUserID <> Nothing Then
            ShowMsg(strAdminOnly, "Users Management", MessageBoxIcon.Warning)
            Exit Sub
        End If

        DialogNewUser.EditRecord(strUser)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim Result As DialogResult
        Dim UserID As Single
        Dim UserName As String

        Try
            UserName = CStr(GridUsers.Rows(GridUsers.SelectedRows.Item(0).Index).Cells(0).Value)
        Catch ex As Exception
            Exit Sub
        End Try

        SQLQuery("SELECT * FROM users WHERE Username = '" & UserName.Replace("'", "''") & "'", "users")

        ' The name may have vanished from the table since the grid was filled, so a missing row is
        ' reported and the delete stops.
        If RecordCount("users") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' An administrator row is refused while any other user exists: with 3 users the count is 3
        ' and a warning shows, which differs depending on whether the logged-in user is that
        ' administrator; once it is the only user the count is 1 and the delete proceeds to
        ' confirmation.
        If RecordData("IsAdmin", "users") = 1 Then
            SQLQuery2("SELECT * FROM users", "users")
            If RecordCount2("users") > 1 Then
                If LoginUsername.Trim.ToLower = UserName.Trim.ToLower Or LoginUserID = Nothing Then
                    ShowMsg("This is the main administrator account." & vbCrLf & "If you want to remove security, first delete all the other users then delete this account.", strUsersManagement, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    ShowMsg("You can't delete the main administrator account.", strUsersManagement, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If
        End If

        ' A non-administrator cannot delete their own account; this comparison is exact and
        ' case-sensitive, unlike the trimmed lowercase one above.
        If UserName = LoginUsername And RecordData("IsAdmin", "users") <> 1 Then
            ShowMsg("You can't delete your own account.", "", MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Ask to confirm deletion
        Result = ShowMsg("Are you sure you want to delete the user account?" & vbCrLf & "Username: " & UserName, "Users Management", MessageBoxIcon.Question, MessageBoxButtons.OKCancel)
        If Result = Windows.Forms.DialogResult.OK Then

            SQLQuery("SELECT * FROM users WHERE Username = '" & UserName.Replace("'", "''") & "'", "users")
            ' The id is read again after confirmation, and the delete targets that id rather than
            ' the name.
            UserID = RecordData("id", "users")

            ' Delete the user
            ExecuteSQL("DELETE FROM users WHERE id = " & UserID)

            ' Refresh the table (read again: under Mono removing a row of the bound grid drops a different row)
            UpdateTable()

            ' The buttons are re-evaluated here the same way UpdateTable does.
            If GridUsers.Rows.Count > 0 Then
                btnEdit.Enabled = True
                btnDelete.Enabled = True

                UpdatePermissionButton()
            Else
                btnEdit.Enabled = False
                btnDelete.Enabled = False
                btnPermission.Enabled = False
            End If
        End If
    End Sub

    Private Sub btnPermission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPermission.Click
        Dim strUser As String
        Try
            strUser = CStr(GridUsers.Rows(GridUsers.SelectedRows.Item(0).Index).Cells(0).Value)
        Catch ex As Exception
            Exit Sub
        End Try

        UpdateUserPermission(strUser)
    End Sub

    Private Sub GridUsers_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridUsers.CellClick
        ' Clicking any cell re-evaluates Permission for the newly selected user.
        UpdatePermissionButton()
    End Sub

    Private Sub UpdatePermissionButton()
        Dim strUser As String
        Try
            strUser = CStr(GridUsers.Rows(GridUsers.SelectedRows.Item(0).Index).Cells(0).Value)
        Catch ex As Exception
            Exit Sub
        End Try

        SQLQuery4("SELECT * FROM users WHERE Username = '" & strUser.Replace("'", "''") & "'", "users")

        ' If the name no longer matches a record, the Permission button keeps its previous state.
        If RecordCount4("users") > 0 Then
            If RecordData4("IsAdmin", "users") = 1 Then
                btnPermission.Enabled = False
            Else
                btnPermission.Enabled = True
            End If
        End If
    End Sub
End Class
