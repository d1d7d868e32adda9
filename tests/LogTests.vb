' Checks the main window's log list and its lists of recent records by acting as the user through
' the Ui helper. LogAnEvent writes a log entry by saving Preferences, and DoubleClickFirst opens
' the first entry of a list. Handlers for modal dialogs are registered with Ui.OnDialog before the
' action that opens them, because that action does not return until the dialog closes. One test
' writes a user and a log row straight into the database and reloads the list, so the list shows
' data that no dialog created. The recent-list test builds on InvoiceTests for stock, a customer
' and an invoice.
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 12.1–12.4: the main window's Log Events tab, one entry in DialogViewLogEvent, Tools ▸ Clear
''' Log Events, and the recent invoices, customers and vendors tabs.
''' </summary>
Public Class LogTests

    ''' <summary>Double-clicks the first row of a list the way the user does.</summary>
    Private Shared Sub DoubleClickFirst(ByVal Tab As DevComponents.DotNetBar.TabItem, ByVal List As ListView)
        ' Switches to the list's tab first. ListView has no public way to double-click, so
        ' OnDoubleClick is invoked by reflection after the first row is selected. Items(0) throws
        ' if the list is empty.
        Forms.MainForm.TabRecentData.SelectedTabIndex = Forms.MainForm.TabRecentData.Tabs.IndexOf(Tab)
        List.Items(0).Selected = True
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Saves Preferences unchanged, which logs "Configuration Updated".</summary>
    Private Shared Sub LogAnEvent()
        ' The OK handler is registered before the toolbar press because Preferences opens modally
        ' and would block the press.
        Ui.OnDialog(Of Inventory.DialogOptions)(Sub(d) d.OK_Button.PerformClick())
        Ui.Run(Sub() Press(Forms.MainForm.ToolPreferences))
    End Sub

    <Fact>
    Public Sub AnEventIsListedAndOpensWithItsUserAndTime()
        Session.Start()
        LogAnEvent()
        Dim Shown As String = Nothing
        Ui.OnDialog(Of Inventory.DialogViewLogEvent)(Sub(v)
                                                         ' Joining the event and the username lets one
                                                         ' assertion check both after the dialog has closed.
                                                         Shown = v.txtEvent.Text & "|" & v.LblUsername.Text
                                                         ' Administrator is no account, so its permissions can't be changed.
                                                         Assert.False(v.LinkChangePermission.Enabled)
                                                         v.btnClose.PerformClick()
                                                     End Sub)
        Ui.Run(Sub()
                   ' The test expects the event it just caused to be the first item in the list.
                   Assert.Equal("Configuration Updated", Forms.MainForm.ListLogEvents.Items(0).Text)
                   DoubleClickFirst(Forms.MainForm.TabLogEvents, Forms.MainForm.ListLogEvents)
               End Sub)
        Assert.Equal("Configuration Updated|Administrator", Shown)
        ' Closing the entry must give control back to the main window.
        Ui.Run(Sub() Assert.True(Forms.MainForm.Enabled))
    End Sub

    <Fact>
    Public Sub AnEntryOfAUserOffersToChangeThatUsersPermissions()
        Session.Start()
        Ui.Run(Sub()
                   ' Adds a non-admin account whose permission value is a string of 57 zeros.
                   ' Reading the row back with SQLQuery gives the ID that links the log row to
                   ' this account.
                   ExecuteSQL("INSERT INTO users(Username,Permission,IsAdmin) VALUES ('clerk','" & New String("0"c, 57) & "',0)")
                   SQLQuery("SELECT * FROM users WHERE Username = 'clerk'", "users")
                   ' The time is fixed so that the dialog's time label can be compared exactly.
                   ExecuteSQL("INSERT INTO log(IconIndex,DT,UserID,Event) VALUES (0,'1/2/2024 10:00:00 AM','" & RecordData("ID", "users") & "','Item Added')")
                   Forms.MainForm.ListLogEvents.Items.Clear()
                   ' Clearing the list and then calling UpdateLog reloads it from the table. The
                   ' test expects the row written by hand to be the first entry.
                   Forms.MainForm.UpdateLog()
               End Sub)
        Dim Permissions As String = Nothing
        Ui.OnDialog(Of Inventory.DialogViewLogEvent)(SettingsTests.Posted(Of Inventory.DialogViewLogEvent)(Sub(v)
                                                         Assert.Equal("clerk", v.LblUsername.Text)
                                                         Assert.Equal("1/2/2024 10:00:00 AM", v.LblTime.Text)
                                                         Assert.True(v.LinkChangePermission.Enabled)
                                                         ' This handler is registered inside the entry's
                                                         ' handler because the permission dialog opens from
                                                         ' the link while the entry is still open modally.
                                                         Ui.OnDialog(Of Inventory.DialogUserPermission)(Sub(p)
                                                                                                            Permissions = p.Text
                                                                                                            p.btnCancel.PerformClick()
                                                                                                        End Sub)
                                                         ' LinkLabel has no public way to click, so
                                                         ' OnLinkClicked is invoked by reflection with event
                                                         ' arguments that name no link.
                                                         GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(v.LinkChangePermission, New Object() {New LinkLabelLinkClickedEventArgs(Nothing)})
                                                         v.btnClose.PerformClick()
                                                     End Sub))
        Ui.Run(Sub() DoubleClickFirst(Forms.MainForm.TabLogEvents, Forms.MainForm.ListLogEvents))
        SettingsTests.CheckPosted()
        ' Permissions is set only when the permission dialog actually opened.
        Assert.NotNull(Permissions)
    End Sub

    <Fact>
    Public Sub ClearingTheLogEmptiesTheListAndTheTable()
        Session.Start()
        LogAnEvent()
        Ui.Run(Sub() Press(Forms.MainForm.MenuClearLogEvents))
        Assert.Contains("Log events has been cleared successfully.", Ui.Messages)
        Ui.Run(Sub()
                   Assert.Equal(0, Forms.MainForm.ListLogEvents.Items.Count)
                   SQLQuery("SELECT * FROM log", "log")
                   ' The test checks both the list and the table, so the clear must change the
                   ' data as well as the screen.
                   Assert.Equal(0, CInt(RecordCount("log")))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheRecentListsFollowEachSaveAndDeleteAndOpenTheirRecordOnADoubleClick()
        ' Ann Lee is a customer already; each list follows a save or delete at once.
        InvoiceTests.StartWithStock()
        Ui.OnDialog(Of Inventory.DialogNewCustomer)(Sub(d)
                                                        d.txtFirstName.Text = "Bob"
                                                        d.txtLastName.Text = "Roe"
                                                        d.btnSave.PerformClick()
                                                    End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.ToolNewCustomer))
        ' The list holds two customers: Ann and Bob.
        Ui.WaitFor(Function() Forms.MainForm.ListRecentCustomers.Items.Count = 2, 5)
        Ui.OnDialog(Of Inventory.DialogNewVendor)(Sub(d)
                                                      d.txtBusinessName.Text = "Acme Supply"
                                                      d.btnSave.PerformClick()
                                                  End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.ToolNewVendor))
        Ui.WaitFor(Function() Forms.MainForm.ListRecentVendors.Items.Count = 1, 5)
        InvoiceTests.SaveInvoice(Now.Date, "Widget", 1)
        Ui.WaitFor(Function() Forms.MainForm.ListRecentSalesInv.Items.Count = 1, 5)
        ' Bob, the newest, is deleted from the Customers panel.
        Ui.Run(Sub()
                   Press(Forms.MainForm.btnCustomers)
                   Forms.MainForm.GridCustomers.ClearSelection()
                   ' Row 1 is Bob, assuming the grid lists Ann first, so the newest customer is
                   ' the one deleted.
                   Forms.MainForm.GridCustomers.Rows(1).Selected = True
                   Forms.MainForm.btnDeleteCustomer.PerformClick()
               End Sub)
        ' The recent list must shrink after the delete without being reloaded.
        Ui.WaitFor(Function() Forms.MainForm.ListRecentCustomers.Items.Count = 1, 5)
        Dim Opened As String = ""
        Ui.OnDialog(Of Inventory.DialogNewCustomer)(Sub(d)
                                                        Opened &= d.txtFirstName.Text
                                                        d.btnCancel.PerformClick()
                                                    End Sub)
        ' With Bob deleted, the first entry is Ann, so her record opens. Opened collects each
        ' dialog's name in the order the dialogs open.
        Ui.Run(Sub() DoubleClickFirst(Forms.MainForm.TabRecentCustomers, Forms.MainForm.ListRecentCustomers))
        Ui.OnDialog(Of Inventory.DialogNewVendor)(Sub(d)
                                                      Opened &= "/" & d.txtBusinessName.Text
                                                      d.btnCancel.PerformClick()
                                                  End Sub)
        Ui.Run(Sub() DoubleClickFirst(Forms.MainForm.TabRecentVendors, Forms.MainForm.ListRecentVendors))
        ' "Ann" comes from the customer entry and "Acme Supply" from the vendor entry, joined by
        ' the slash.
        Assert.Equal("Ann/Acme Supply", Opened)
    End Sub

End Class
