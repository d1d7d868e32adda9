' Tests user accounts by driving the program's windows on the forms' thread through Ui and then
' reading the users table back through the program's own query helpers. Each test starts a
' session, opens Tools ▸ Security with Security, and queues dialog handlers before the click that
' opens each dialog, because that click returns only after the dialog closes. Handlers nest: a
' handler that opens a further dialog registers that dialog's handler first. Sessions started with
' KeepDatabase:=True log in against accounts an earlier step created, so the login checks depend
' on that order.
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 9.1–9.5: user accounts and their permissions, from Tools ▸ Security (FrmUsers, DialogNewUser,
''' DialogUserPermission), and what a user then sees after logging in.
''' </summary>
Public Class UserTests

    Friend Shared Sub ClickLink(ByVal Link As LinkLabel)
        ' Calls the protected OnLinkClicked by reflection, so the link's LinkClicked handlers run
        ' as they would for a user's click, without needing a mouse position or a real link. The
        ' event's Link is Nothing, so this only suits handlers that do not read it.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Link, New Object() {New LinkLabelLinkClickedEventArgs(Nothing)})
    End Sub

    ''' <summary>Tools ▸ Security; Body works in the users window, which is closed afterwards.</summary>
    Friend Shared Sub Security(ByVal Body As Action(Of Inventory.FrmUsers))
        ' The handler must be queued before the menu is pressed: Ui.Run waits until the menu's
        ' modal window closes, and the handler is what closes it by pressing Close after Body.
        ' Without it, Run would time out after 60 seconds.
        Ui.OnDialog(Of Inventory.FrmUsers)(SettingsTests.Posted(Of Inventory.FrmUsers)(Sub(u)
                                                                                          Body(u)
                                                                                          u.btnClose.PerformClick()
                                                                                      End Sub))
        Ui.Run(Sub() Press(Forms.MainForm.MenuSecurity))
        ' Runs only after Run has returned, so the users window and every dialog it opened have
        ' already closed.
        SettingsTests.CheckPosted()
        ' A dialog that only disposed itself would leave its owner disabled (Mono).
        Ui.Run(Sub() Assert.True(Forms.MainForm.Enabled))
    End Sub

    ''' <summary>
    ''' In the users window: New, the account typed in, Save. Role "01" Administrator, "02" Full Access,
    ''' otherwise Specify permission, where Change Permission unticks the nodes Untick picks.
    ''' </summary>
    Friend Shared Sub NewUser(ByVal u As Inventory.FrmUsers, ByVal Name As String, ByVal Password As String, ByVal Role As String, _
                              Optional ByVal Untick As Func(Of Inventory.DialogUserPermission, DevComponents.AdvTree.Node()) = Nothing)
        ' This is called from inside the users window's handler on the forms' thread, so bntNew's
        ' ShowDialog starts a nested modal loop, and Ui's timer answers the new-user dialog there.
        Ui.OnDialog(Of Inventory.DialogNewUser)(SettingsTests.Posted(Of Inventory.DialogNewUser)(Sub(d)
                d.txtUsername.Text = Name
                d.txtPassword.Text = Password
                d.txtConfirmPassword.Text = Password
                ' For "01" neither option is touched, so the dialog's own default choice is saved;
                ' the first-account test checks that this gives Permission "01" and IsAdmin 1.
                If Role = "02" Then d.optFullAccess.Checked = True
                If Role <> "01" AndAlso Role <> "02" Then
                    d.optUser.Checked = True
                    ' The permission dialog's handler is queued before ClickLink because the link
                    ' opens that dialog modally. Each node Untick returns is set to Unchecked
                    ' before Save.
                    Ui.OnDialog(Of Inventory.DialogUserPermission)(SettingsTests.Posted(Of Inventory.DialogUserPermission)(Sub(p)
                                                                       For Each n As DevComponents.AdvTree.Node In Untick(p)
                                                                           n.CheckState = CheckState.Unchecked
                                                                       Next
                                                                       p.btnSave.PerformClick()
                                                                   End Sub))
                    ClickLink(d.LinkChangePermission)
                End If
                ' Save is pressed after the nested permission dialog has closed, since ClickLink
                ' returns only when that dialog has been answered.
                d.btnSave.PerformClick()
            End Sub))
        u.bntNew.PerformClick()
        ' Checks that the users window got its input back after the new-user dialog closed.
        Assert.True(u.Enabled)
    End Sub

    ''' <summary>Clicks the user's row in the users window.</summary>
    Friend Shared Sub SelectUser(ByVal u As Inventory.FrmUsers, ByVal Name As String)
        ' The loop does not stop at the first match, so if several rows show the same name, each
        ' is clicked in turn and the last one stays selected.
        For Each r As DataGridViewRow In u.GridUsers.Rows
            If CStr(r.Cells(0).Value) = Name Then
                u.GridUsers.CurrentCell = r.Cells(0)
                r.Selected = True
                ' Setting CurrentCell and Selected alone raises no CellClick. The protected
                ' OnCellClick is invoked by reflection so the window's click handler runs on
                ' column 0 of that row, as it does for a real click.
                GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(u.GridUsers, New Object() {New DataGridViewCellEventArgs(0, r.Index)})
            End If
        Next
    End Sub

    Friend Shared Function UserField(ByVal Name As String, ByVal Field As String) As String
        Return Ui.Ask(Function()
                          ' Command is shared with the program. Its parameters are cleared before
                          ' the query so only @Username binds to the single placeholder, and
                          ' cleared again afterwards so nothing carries into the program's next
                          ' query.
                          Command.Parameters.Clear()
                          Command.Parameters.AddWithValue("@Username", Name)
                          SQLQuery("SELECT * FROM users WHERE Username = ?", "users")
                          Command.Parameters.Clear()
                          ' Returns Nothing when no row matches, which the delete test uses to
                          ' show that an account is gone.
                          If RecordCount("users") < 1 Then Return Nothing
                          Return CStr(RecordData(Field, "users"))
                      End Function)
    End Function

    ''' <summary>A clerk without Add Invoices, Delete Customers and Log Events.</summary>
    Friend Shared Function ClerkUntick(ByVal p As Inventory.DialogUserPermission) As DevComponents.AdvTree.Node()
        ' Each returned node becomes one "0" in the clerk's permission string; the tests expect
        ' three zeros and two "2" marks for the parents of these three.
        Return New DevComponents.AdvTree.Node() {p.chkInvoicesAdd, p.chkCustomersDelete, p.chkLogEvents}
    End Function

    ''' <summary>Starts as the built-in Administrator and creates the first account, boss, an administrator.</summary>
    Friend Shared Sub StartWithBoss()
        Session.Start()
        ' Because the database has no accounts yet, this first account takes the administrator
        ' form of the new-user dialog.
        Security(Sub(u) NewUser(u, "boss", "s3cret", "01"))
    End Sub

    <Fact>
    Public Sub SecurityListsTheAccountsWithTheirLastLogin()
        StartWithBoss()
        ' Logging in as boss records a login, so the grid's second column shows a time instead of
        ' "N/A".
        Session.Start("boss", "s3cret", KeepDatabase:=True)
        Security(Sub(u)
                     Assert.Equal(1, u.GridUsers.Rows.Count)
                     Assert.Equal("boss", u.GridUsers.Rows(0).Cells(0).Value)
                     Assert.NotEqual("N/A", u.GridUsers.Rows(0).Cells(1).Value)
                     ' The main administrator's permissions are not for changing.
                     Assert.False(u.btnPermission.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheFirstAccountIsTheAdministratorAndLaterOnesTakeTheChosenRole()
        Session.Start()
        Dim FirstTitle As String = Nothing
        Security(Sub(u)
                     ' Handlers are matched by type in the order they were queued. This cancel
                     ' handler is queued before the three NewUser calls, so the first bntNew press
                     ' below gets it, and the new-user dialog, titled for the administrator
                     ' account, is closed unsaved.
                     Ui.OnDialog(Of Inventory.DialogNewUser)(Sub(d)
                                                                 FirstTitle = d.Text
                                                                 Assert.False(d.optFullAccess.Enabled)
                                                                 d.btnCancel.PerformClick()
                                                             End Sub)
                     u.bntNew.PerformClick()
                     ' After the cancelled attempt no account exists yet, so boss is still the
                     ' first account and becomes the administrator.
                     NewUser(u, "boss", "s3cret", "01")
                     NewUser(u, "helper", "pw2", "02")
                     NewUser(u, "clerk", "pw1", "", AddressOf ClerkUntick)
                     Assert.Equal(3, u.GridUsers.Rows.Count)
                 End Sub)
        Assert.Equal("Create Administrator Account", FirstTitle)
        Assert.Contains("Users account added successfully", Ui.Messages)
        ' The stored hash must equal MD5 applied to the typed password; boss also gets Permission
        ' "01" and IsAdmin 1, while a Full Access account gets "02" and 0.
        Assert.Equal("01|1|" & MD5("s3cret"), UserField("boss", "Permission") & "|" & UserField("boss", "IsAdmin") & "|" & UserField("boss", "PWD_Hash"))
        Assert.Equal("02|0", UserField("helper", "Permission") & "|" & UserField("helper", "IsAdmin"))
        ' One digit a right, 57 in all: the parents of an unticked right become 2 (partly).
        Dim Expected As Char() = New String("1"c, 57).ToCharArray()
        ' Counting from 0: indices 9, 17 and 41 are the three unticked rights and become "0", and
        ' indices 8 and 14 become "2". All other positions stay "1".
        Expected(8) = "2"c : Expected(9) = "0"c : Expected(14) = "2"c : Expected(17) = "0"c : Expected(41) = "0"c
        Assert.Equal(New String(Expected), UserField("clerk", "Permission"))
    End Sub

    <Fact>
    Public Sub UpdatingAUserChangesItsPassword()
        StartWithBoss()
        Security(Sub(u)
                     NewUser(u, "clerk", "old", "02")
                     SelectUser(u, "clerk")
                     ' Edit reopens the new-user dialog with the stored account filled in; the
                     ' Full Access option must come back checked for an account saved as "02".
                     Ui.OnDialog(Of Inventory.DialogNewUser)(Sub(d)
                                                                 Assert.Equal("Update User Account", d.Text)
                                                                 Assert.True(d.optFullAccess.Checked)
                                                                 ' The change-password link is clicked before the new
                                                                 ' password is typed, as a user would before filling
                                                                 ' in the password boxes.
                                                                 ClickLink(d.LinkChangePassword)
                                                                 d.txtPassword.Text = "new"
                                                                 d.txtConfirmPassword.Text = "new"
                                                                 d.btnSave.PerformClick()
                                                             End Sub)
                     u.btnEdit.PerformClick()
                 End Sub)
        Assert.Contains("User account updated successfully", Ui.Messages)
        Assert.Equal(MD5("new"), UserField("clerk", "PWD_Hash"))
        ' Logging in with the new password and reaching the main window as clerk confirms the
        ' stored hash, not only the table row.
        Session.Start("clerk", "new", KeepDatabase:=True)
        Ui.Run(Sub() Assert.Equal("Username: clerk", Forms.MainForm.StatusUsername.Text))
    End Sub

    <Fact>
    Public Sub DeletingAUserRemovesTheAccountButNotTheMainAdministrator()
        StartWithBoss()
        Session.Start("boss", "s3cret", KeepDatabase:=True)
        Security(Sub(u)
                     NewUser(u, "clerk", "pw1", "02")
                     NewUser(u, "temp", "pw2", "02")
                     ' Trying to delete boss shows a DialogMsg with no handler queued, so Ui
                     ' presses OK, and boss stays.
                     SelectUser(u, "boss")
                     u.btnDelete.PerformClick()
                     ' Deleting clerk asks for confirmation; again no handler is queued, so OK
                     ' confirms the delete.
                     SelectUser(u, "clerk")
                     u.btnDelete.PerformClick()
                     Assert.Equal("boss,temp", Ui.Listed(u.GridUsers, 0))
                 End Sub)
        Assert.Contains("This is the main administrator account." & vbCrLf & "If you want to remove security, first delete all the other users then delete this account.", Ui.Messages)
        Assert.Contains("Are you sure you want to delete the user account?" & vbCrLf & "Username: clerk", Ui.Messages)
        Assert.Null(UserField("clerk", "ID"))
        Assert.NotNull(UserField("boss", "ID"))
    End Sub

    <Fact>
    Public Sub PermissionChangedFromTheUsersWindowIsSaved()
        StartWithBoss()
        Security(Sub(u)
                     NewUser(u, "clerk", "pw1", "", AddressOf ClerkUntick)
                     SelectUser(u, "clerk")
                     ' Permission opens the dialog for the selected user, clerk, whose Add
                     ' Invoices node must come back unticked from the earlier save.
                     Ui.OnDialog(Of Inventory.DialogUserPermission)(SettingsTests.Posted(Of Inventory.DialogUserPermission)(Sub(p)
                                                                        Assert.Equal("clerk", p.LblUsername.Text)
                                                                        Assert.Equal(CheckState.Unchecked, p.chkInvoicesAdd.CheckState)
                                                                        p.chkInvoicesAdd.Checked = True
                                                                        p.chkReport3.CheckState = CheckState.Unchecked
                                                                        p.btnSave.PerformClick()
                                                                    End Sub))
                     u.btnPermission.PerformClick()
                     Assert.True(u.Enabled)
                 End Sub)
        Dim Expected As Char() = New String("1"c, 57).ToCharArray()
        ' Compared with the clerk's first string, indices 8 and 9 return to "1" because Add
        ' Invoices is ticked again. Unticking Report 3 sets index 47 to "0" and its parent at
        ' index 44 to "2". Indices 14, 17 and 41 keep their earlier values.
        Expected(14) = "2"c : Expected(17) = "0"c : Expected(41) = "0"c : Expected(44) = "2"c : Expected(47) = "0"c
        Assert.Equal(New String(Expected), UserField("clerk", "Permission"))
    End Sub

    <Fact>
    Public Sub ARestrictedUserSeesOnlyWhatThePermissionsAllow()
        StartWithBoss()
        Security(Sub(u) NewUser(u, "clerk", "pw1", "", AddressOf ClerkUntick))
        Session.Start("clerk", "pw1", KeepDatabase:=True)
        ' Each right is checked twice: in the program's Permission flags and in the main window
        ' controls those flags govern.
        Ui.Run(Sub()
                   Dim m As Inventory.MainForm = Forms.MainForm
                   Assert.False(m.ToolSalesInv.Enabled)
                   Assert.False(m.btnNewSalesInvoice.Enabled)
                   Assert.False(Permission.AddInvoices)
                   Assert.True(Permission.UpdateInvoices)
                   Assert.False(m.btnDeleteCustomer.Enabled)
                   Assert.False(Permission.DeleteCustomers)
                   Assert.True(Permission.UpdateCustomers)
                   Assert.False(m.TabLogEvents.Visible)
                   Assert.True(m.TabRecentSales.Visible)
                   Assert.True(m.ToolReports.Enabled)
                   Assert.False(m.ToolSecurity.Enabled)
                   Assert.False(m.MenuSecurity.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub InvoiceEditAndVendorDeleteFollowTheirOwnRights()
        InvoiceTests.StartWithStock()
        InvoiceTests.SaveInvoice(Now.Date, "Widget", 1)
        Security(Sub(u)
                     ' The first account created in this window is boss, so boss becomes the
                     ' administrator and clerk is the restricted second account.
                     NewUser(u, "boss", "s3cret", "01")
                     ' Unticking only Update Items and Delete Vendors must leave invoice editing
                     ' and vendor editing available, which the checks below show.
                     NewUser(u, "clerk", "pw1", "", Function(p) New DevComponents.AdvTree.Node() {p.chkItemsUpdate, p.chkVendorsDelete})
                 End Sub)
        Session.Start("clerk", "pw1", KeepDatabase:=True)
        VendorTests.AddVendor("Acme", "Ann")
        Dim Title As String = Nothing
        Ui.Run(Sub()
                   Assert.True(Forms.MainForm.btnEditVendor.Enabled)
                   Assert.False(Forms.MainForm.btnDeleteVendor.Enabled)
                   Press(Forms.MainForm.btnSalesInv)
                   Forms.MainForm.GridSalesInvoices.Rows(0).Selected = True
                   ' Selecting the first sales invoice row and pressing Edit must still open the
                   ' invoice for update. The title captured by the handler proves the form opened
                   ' despite the missing Update Items right.
                   InvoiceTests.Modal(Of Inventory.FrmSalesInvoice)(Sub() Forms.MainForm.btnEditSalesInvoice.PerformClick(), Sub(f) Title = f.Text)
               End Sub)
        Assert.Equal("Update Invoice #1", Title)
    End Sub

    <Fact>
    Public Sub FullAccessGetsEveryRightButSecurityAndNoRightCarriesOverAfterLogout()
        StartWithBoss()
        Security(Sub(u)
                     NewUser(u, "helper", "pw2", "02")
                     NewUser(u, "clerk", "pw1", "", AddressOf ClerkUntick)
                 End Sub)
        Session.Start("helper", "pw2", KeepDatabase:=True)
        Ui.Run(Sub()
                   ' A Full Access account holds every right sampled here, but the security tool
                   ' and menu stay disabled.
                   Assert.True(Permission.AddInvoices AndAlso Permission.DeleteCustomers AndAlso Permission.LogEvents AndAlso Permission.Report9 AndAlso Permission.DeleteItems)
                   Assert.True(Forms.MainForm.ToolSalesInv.Enabled)
                   Assert.False(Forms.MainForm.ToolSecurity.Enabled)
                   Assert.False(Forms.MainForm.MenuSecurity.Enabled)
               End Sub)
        SessionTests.LogOut()
        Session.LogIn("clerk", "pw1")
        ' The main window is hidden or replaced across logout and login, so the checks wait,
        ' polling on the forms' thread for up to 30 seconds, until a MainForm is visible.
        Ui.WaitFor(Function() Application.OpenForms.OfType(Of Inventory.MainForm)().Any(Function(f) f.Visible))
        Ui.Run(Sub()
                   Assert.Equal("Username: clerk", Forms.MainForm.StatusUsername.Text)
                   ' These flags were true for helper a moment ago; false here shows they were
                   ' recomputed for clerk rather than carried over.
                   Assert.False(Permission.AddInvoices)
                   Assert.False(Permission.DeleteCustomers)
                   Assert.False(Permission.LogEvents)
                   Assert.False(Forms.MainForm.ToolSalesInv.Enabled)
               End Sub)
    End Sub

End Class
