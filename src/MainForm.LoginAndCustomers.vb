Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports Microsoft.Win32

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called once the user has signed in. It applies the access rights for that user's role and
    ''' then fills the status bar. LoginUserPerm(0) is compared as a two-character role code here,
    ''' but UpdateAccessPermission also reads it as a flag.
    ''' </summary>
    Public Sub Login()
        ' Only "01" and "02" are special. For example, a code of "05" falls to Case Else and gets
        ' the rights applied one flag at a time.
        Select Case LoginUserPerm(0)
            Case "01"   'administrator : unrestricted access
                SetAdminPermission()
            ' No Permission flags are set for this role, so they keep whatever values they already
            ' hold. Only the security tool and menu are switched off; every other control keeps
            ' its designer state.
            Case "02"   'assistant manager : restricted access
                'leave it to be resticted as below:
                ToolSecurity.Enabled = False
                MenuSecurity.Enabled = False
            ' Any other role code gets each control and Permission flag from its own entry in
            ' LoginUserPerm.
            Case Else   'low access level
                UpdateAccessPermission()
        End Select

        StatusUsername.Text = "Username: " & LoginUsername
        ' Shows the sign-in moment; TimerTime_Tick later keeps overwriting this with the current
        ' time.
        StatusTime.Text = Now
        StatusLastLogin.Text = "Last Login: " & LastLogin
    End Sub

    ''' <summary>
    ''' Maps fixed positions of LoginUserPerm to controls and Permission flags. Index 0 covers
    ''' inventory, 1 to 7 items and stock, 8 to 13 sales invoices, 14 to 18 customers, 19 to 23
    ''' vendors, 24 to 28 item groups, 29 to 37 preferences and database, 38 to 43 recent data, and
    ''' 44 to 56 reports and charts. With Option Strict Off, each entry is converted implicitly when
    ''' assigned to Enabled, Visible or a flag.
    ''' </summary>
    Private Sub UpdateAccessPermission()  'Enable or disable parts of the program according to access level
        ' Entry 0 is the same value that Login compared with the role codes, so it drives both the
        ' role choice and the inventory button and grid.
        btnInventory.Enabled = LoginUserPerm(0)
        GridItems.Visible = LoginUserPerm(0)

        btnNewItem.Enabled = LoginUserPerm(1)
        MenuNewItem.Enabled = LoginUserPerm(1)

        btnEditItem.Enabled = LoginUserPerm(2)
        btnDeleteItem.Enabled = LoginUserPerm(3)

        PanelItemsSearch.Enabled = LoginUserPerm(4)
        Permission.FindItems = LoginUserPerm(4)
        MenuFindItem.Enabled = LoginUserPerm(4)
        MenuItemSearch.Enabled = LoginUserPerm(4)

        ToolReceiveStock.Enabled = LoginUserPerm(5)
        MenuReceiveStock.Enabled = LoginUserPerm(5)

        MenuReduceStock.Enabled = LoginUserPerm(6)

        MenuTransferStock.Enabled = LoginUserPerm(7)


        ' Some rights are stored in Permission as well as on controls, so that other code can
        ' check them later. For example, the customer delete handler re-reads
        ' Permission.UpdateCustomers and Permission.DeleteCustomers to re-enable its buttons.
        Permission.SalesInv = LoginUserPerm(8)
        btnSalesInv.Enabled = LoginUserPerm(8)
        GridSalesInvoices.Visible = LoginUserPerm(8)
        ItemPanelViewInv.Enabled = LoginUserPerm(8)
        LblStrView.Enabled = LoginUserPerm(8)


        Permission.AddInvoices = LoginUserPerm(9)
        ToolSalesInv.Enabled = LoginUserPerm(9)
        btnNewSalesInvoice.Enabled = LoginUserPerm(9)
        MenuNewSalesInv.Enabled = LoginUserPerm(9)

        Permission.UpdateInvoices = LoginUserPerm(10)
        btnEditSalesInvoice.Enabled = LoginUserPerm(10)

        Permission.DeleteInvoices = LoginUserPerm(11)
        btnDeleteSalesInvoice.Enabled = LoginUserPerm(11)

        Permission.FindInvoices = LoginUserPerm(12)
        MenuFindSalesInvoice.Enabled = LoginUserPerm(12)
        MenuFindSalesInvoice2.Enabled = LoginUserPerm(12)

        MenuSetNextInvNum.Enabled = LoginUserPerm(13)

        Permission.Customers = LoginUserPerm(14)
        btnCustomers.Enabled = LoginUserPerm(14)
        GridCustomers.Visible = LoginUserPerm(14)

        Permission.AddCustomers = LoginUserPerm(15)
        ToolNewCustomer.Enabled = LoginUserPerm(15)
        btnNewCustomer.Enabled = LoginUserPerm(15)

        Permission.UpdateCustomers = LoginUserPerm(16)
        btnEditCustomer.Enabled = LoginUserPerm(16)

        Permission.DeleteCustomers = LoginUserPerm(17)
        btnDeleteCustomer.Enabled = LoginUserPerm(17)

        Permission.FindCustomers = LoginUserPerm(18)
        PanelCustomerSearch.Enabled = LoginUserPerm(18)
        MenuFindCustomer.Enabled = LoginUserPerm(18)

        Permission.Vendors = LoginUserPerm(19)
        btnVendors.Enabled = LoginUserPerm(19)
        GridVendors.Visible = LoginUserPerm(19)

        Permission.AddVendors = LoginUserPerm(20)
        ToolNewVendor.Enabled = LoginUserPerm(20)
        btnNewVendor.Enabled = LoginUserPerm(20)

        Permission.UpdateVendors = LoginUserPerm(21)
        btnEditVendor.Enabled = LoginUserPerm(21)

        Permission.DeleteVendors = LoginUserPerm(22)
        btnDeleteVendor.Enabled = LoginUserPerm(22)

        Permission.FindVendors = LoginUserPerm(23)
        PanelVendorSearch.Enabled = LoginUserPerm(23)
        MenuFindVendor.Enabled = LoginUserPerm(23)

        Permission.Items = LoginUserPerm(24)
        MenuItemGroups.Enabled = LoginUserPerm(24)

        ' The item-group rights only set flags here; no control on this form is changed by them.
        Permission.ItemGroupsAdd = LoginUserPerm(25)
        Permission.ItemGroupsUpdate = LoginUserPerm(26)
        Permission.ItemGroupsDelete = LoginUserPerm(27)
        Permission.ItemGroupsAddToInv = LoginUserPerm(28)


        ' Entry 29 gates the preferences tool and menu. Entries 30 to 35 only record finer rights
        ' inside preferences.
        ToolPreferences.Enabled = LoginUserPerm(29)
        MenuPreferences.Enabled = LoginUserPerm(29)
        Permission.DBConnectionSettings = LoginUserPerm(30)
        Permission.UpdateCompanyInfo = LoginUserPerm(31)
        Permission.UpdatePaymentMethods = LoginUserPerm(32)
        Permission.ItemWarehouses = LoginUserPerm(33)
        Permission.ItemCategories = LoginUserPerm(34)
        Permission.ItemTaxes = LoginUserPerm(35)

        MenuDBBackup.Enabled = LoginUserPerm(36)
        MenuDBRestore.Enabled = LoginUserPerm(37)


        ' Entries 38 to 42 each decide one tab on the recent-data panel.
        Permission.RecentSalesInv = LoginUserPerm(38)
        Permission.RecentAddedCustomers = LoginUserPerm(39)
        Permission.RecentAddedVendors = LoginUserPerm(40)
        Permission.LogEvents = LoginUserPerm(41)
        Permission.StockLevelWarning = LoginUserPerm(42)

        ' When all five recent-data rights are off, the whole tab container is disabled and the
        ' per-tab visibility below is never set.
        If Permission.RecentSalesInv = False And Permission.RecentAddedCustomers = False And Permission.RecentAddedVendors = False And Permission.LogEvents = False And Permission.StockLevelWarning = False Then
            TabRecentData.Enabled = False
        Else
            TabRecentSales.Visible = LoginUserPerm(38)
            TabRecentCustomers.Visible = LoginUserPerm(39)
            TabRecentVendors.Visible = LoginUserPerm(40)
            TabLogEvents.Visible = LoginUserPerm(41)
            TabStockLevelWarning.Visible = LoginUserPerm(42)
            ' Entry 43 is only applied when at least one recent-data tab is allowed, so
            ' MenuClearLogEvents keeps its default state otherwise.
            MenuClearLogEvents.Enabled = LoginUserPerm(43)
        End If

        ' Entry 44 opens the reports area as a whole; entries 45 to 56 record which single reports
        ' and charts are allowed.
        ToolReports.Enabled = LoginUserPerm(44)
        MenuReports.Enabled = LoginUserPerm(44)
        Permission.Report1 = LoginUserPerm(45)
        Permission.Report2 = LoginUserPerm(46)
        Permission.Report3 = LoginUserPerm(47)
        Permission.Report4 = LoginUserPerm(48)
        Permission.Report5 = LoginUserPerm(49)
        Permission.Report6 = LoginUserPerm(50)
        Permission.Report7 = LoginUserPerm(51)
        Permission.Report8 = LoginUserPerm(52)
        Permission.Report9 = LoginUserPerm(53)

        Permission.Chart1 = LoginUserPerm(54)
        Permission.Chart2 = LoginUserPerm(55)
        Permission.Chart3 = LoginUserPerm(56)

        ' The security tool and menu end up disabled whatever the array holds, so only the
        ' administrator branch of Login leaves them alone.
        ToolSecurity.Enabled = False
        MenuSecurity.Enabled = False

    End Sub
    ''' <summary>
    ''' Sets every Permission flag to True and changes no control. It also sets AddItems,
    ''' UpdateItems and DeleteItems, which UpdateAccessPermission never assigns.
    ''' </summary>
    Public Sub SetAdminPermission()

        Permission.AddCustomers = True
        Permission.AddInvoices = True
        Permission.AddItems = True
        Permission.AddVendors = True
        Permission.Chart1 = True
        Permission.Chart2 = True
        Permission.Chart3 = True
        Permission.Customers = True
        Permission.DeleteCustomers = True
        Permission.DeleteInvoices = True
        Permission.DeleteItems = True
        Permission.DeleteVendors = True
        Permission.FindCustomers = True
        Permission.FindInvoices = True
        Permission.FindItems = True
        Permission.FindVendors = True
        Permission.ItemGroupsAdd = True
        Permission.ItemGroupsAddToInv = True
        Permission.ItemGroupsDelete = True
        Permission.ItemGroupsUpdate = True
        Permission.Items = True
        Permission.LogEvents = True
        Permission.RecentAddedCustomers = True
        Permission.RecentAddedVendors = True
        Permission.RecentSalesInv = True
        Permission.Report1 = True
        Permission.Report2 = True
        Permission.Report3 = True
        Permission.Report4 = True
        Permission.Report5 = True
        Permission.Report6 = True
        Permission.Report7 = True
        Permission.Report8 = True
        Permission.Report9 = True
        Permission.SalesInv = True
        Permission.StockLevelWarning = True
        Permission.UpdateCustomers = True
        Permission.UpdateInvoices = True
        Permission.UpdateItems = True
        Permission.UpdateVendors = True
        Permission.Vendors = True
        Permission.DBConnectionSettings = True
        Permission.UpdateCompanyInfo = True
        Permission.UpdatePaymentMethods = True
        Permission.ItemWarehouses = True
        Permission.ItemCategories = True
        Permission.ItemTaxes = True

    End Sub
    Private Sub ToolSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolSecurity.Click
        FrmUsers.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each sales filter button passes its own code to SalesViewListClick. For example, Yesterday
    ''' passes 1.
    ''' </summary>
    Private Sub btnSales_Yesterday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_Yesterday.Click
        SalesViewListClick(1)
    End Sub

    ''' <summary>
    ''' Acts like a radio group. All six filter buttons are cleared, the one matching CheckItem is
    ''' checked, and the invoice list is refreshed.
    ''' </summary>
    Private Sub SalesViewListClick(ByVal CheckItem As Integer)
        btnSales_All.Checked = False
        btnSales_Today.Checked = False
        btnSales_Yesterday.Checked = False
        btnSales_LastWeek.Checked = False
        btnSales_LastMonth.Checked = False
        btnSales_CustomDate.Checked = False
        ' Codes run from -1 (all) through 4 (custom date). A value outside that range leaves every
        ' button unchecked, but the list is still refreshed.
        Select Case CheckItem
            Case -1 : btnSales_All.Checked = True
            Case 0 : btnSales_Today.Checked = True
            Case 1 : btnSales_Yesterday.Checked = True
            Case 2 : btnSales_LastWeek.Checked = True
            Case 3 : btnSales_LastMonth.Checked = True
            Case 4 : btnSales_CustomDate.Checked = True
        End Select
        ' Called after the check marks change, so the refresh runs with exactly one filter
        ' checked.
        UpdateSalesInvoices()
    End Sub
    Private Sub btnSales_Today_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_Today.Click
        SalesViewListClick(0)
    End Sub
    Private Sub btnSales_LastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_LastWeek.Click
        SalesViewListClick(2)
    End Sub
    Private Sub btnSales_LastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_LastMonth.Click
        SalesViewListClick(3)
    End Sub
    ''' <summary>
    ''' The custom-date dialog is shown first. The filter switches to custom only when both
    ''' FilterFrom and FilterTo hold a value afterwards; otherwise the previous choice stays checked
    ''' and the list is not refreshed.
    ''' </summary>
    Private Sub btnSales_CustomDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_CustomDate.Click
        DialogCustomDate.SalesInvoice()
        If (FilterFrom <> Nothing) And (FilterTo <> Nothing) Then
            SalesViewListClick(4)
        End If
    End Sub


    ''' <summary>
    ''' Loads every logged event, newest first, and adds one row per event to ListLogEvents. Each
    ''' row has the event text with its icon, the user name and the time. Each call adds to the
    ''' items the list already has.
    ''' </summary>
    Public Sub UpdateLog()
        ' Any failing step is skipped and the loop goes on with the next statement. An unreadable
        ' value therefore gives an incomplete row or no row, not an error.
        On Error Resume Next
        Dim intIconIndex As Integer
        Dim lvi As ListViewItem
        Dim i As Long
        ' Sorting by id DESC puts the most recent entries at the top of the list.
        SQLQuery("SELECT * FROM log ORDER BY id DESC", "log")
        For i = 0 To RecordCount("log") - 1
            intIconIndex = DS.Tables("log").Rows(i).Item("IconIndex")
            lvi = New ListViewItem(DS.Tables("log").Rows(i).Item("Event").ToString, intIconIndex)
            ' Log rows store only a user ID; it is turned into a name for display.
            lvi.SubItems.Add(UserIDToUsername(DS.Tables("log").Rows(i).Item("UserID")))
            lvi.SubItems.Add(DS.Tables("log").Rows(i).Item("DT"))
            ListLogEvents.Items.Add(lvi)
            ' Lets the window repaint and take input while a long log is being loaded.
            Application.DoEvents()
        Next
    End Sub

    Private Sub TimerTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTime.Tick
        StatusTime.Text = Now
    End Sub

    Private Sub btnNewSalesInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSalesInvoice.Click
        FrmSalesInvoice.ShowDialog()
    End Sub
    Private Sub ToolNewCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolNewCustomer.Click
        DialogNewCustomer.ShowDialog()
    End Sub
    ''' <summary>
    ''' While the keyword box has focus, pressing Enter runs the customer search.
    ''' </summary>
    Private Sub txtKeyword_Customers_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword_Customers.GotFocus
        AcceptButton = btnSearch_Customers
    End Sub
    ''' <summary>
    ''' Cleared on leaving the box, so Enter elsewhere on the form does not start a customer search.
    ''' </summary>
    Private Sub txtKeyword_Customers_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword_Customers.LostFocus
        AcceptButton = Nothing
    End Sub
    Private Sub btnNewCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewCustomer.Click
        DialogNewCustomer.ShowDialog()
    End Sub
    ''' <summary>
    ''' The edit button and a double-click on a grid cell both open the same edit routine.
    ''' </summary>
    Private Sub btnEditCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCustomer.Click
        EditCustomerDetails()
    End Sub
    Private Sub GridCustomers_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridCustomers.CellDoubleClick
        EditCustomerDetails()
    End Sub
    ''' <summary>
    ''' Finds customers whose chosen field equals the keyword exactly. The grid shows the matches;
    ''' when nothing matches, the full list is reloaded and a message is shown.
    ''' </summary>
    Private Sub btnSearch_Customers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Customers.Click
        ' An empty keyword tints the box and returns focus to it without querying.
        If txtKeyword_Customers.TextLength < 1 Then
            txtKeyword_Customers.BackColor = Color.WhiteSmoke
            txtKeyword_Customers.Focus()
            Exit Sub
        End If
        ' The checked option button picks the column to search.
        Dim FieldType As String = ""
        If optTypeCustomerID.Checked = True Then
            FieldType = "ID"
        ElseIf optTypeCustomerFirstName.Checked = True Then
            FieldType = "FirstName"
        ElseIf optTypeCustomerLastName.Checked = True Then
            FieldType = "LastName"
        ElseIf optTypeBusinessName.Checked = True Then
            FieldType = "BusinessName"
        End If

        If FieldType.ToLower = "id" Then
            ' The ID search uses Val on the keyword, so " 42 " becomes 42, while "abc" becomes 0
            ' and matches no positive ID.
            SQLQuery("SELECT * FROM customers WHERE " & FieldType & " = " & Val(txtKeyword_Customers.Text.Trim), "customers")
        Else
            ' Text searches double any single quote so it stays inside the SQL literal. For
            ' example, O'Brien is sent as 'O''Brien'.
            SQLQuery("SELECT * FROM customers WHERE " & FieldType & " = '" & Replace(txtKeyword_Customers.Text.Trim, "'", "''") & "'", "customers")
        End If
        If RecordCount("customers") > 0 Then
            GridCustomers.DataSource = DS.Tables("customers")
        Else
            ' The grid goes back to the complete customer list before the no-result message
            ' appears.
            UpdateCustomers()
            ShowMsg(strNoResult, , vbInformation, MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected customer after the user confirms. The buttons are then reset according
    ''' to whether any customers remain.
    ''' </summary>
    Private Sub btnDeleteCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCustomer.Click
        Dim Result As DialogResult
        Dim intID As Long
        ' When no row is selected, SelectedRows(0) throws, and the handler returns without a
        ' message.
        Try
            intID = GridCustomers.Rows(GridCustomers.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            'do nothing
            Exit Sub
        End Try
        ' Reloads the customer by ID to confirm it still exists and to get the name used in the
        ' prompt.
        SQLQuery("SELECT * FROM customers WHERE id = " & intID, "customers")
        If RecordCount("customers") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, vbCritical, MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' The prompt shows the first and last name from the row just loaded, so the user sees who
        ' will be deleted.
        Result = ShowMsg("Are you sure you want to delete the customer?" & vbCrLf & RecordData("FirstName", "customers") & Space(1) & RecordData("LastName", "customers"), , vbQuestion, MsgBoxStyle.OkCancel)
        If Result = MsgBoxResult.Ok Then
            ExecuteSQL("DELETE FROM customers WHERE id = " & intID)
            ' Under Mono removing a row of the bound grid drops a different row; the list is read again.
            UpdateCustomers()
            ' The full table is queried only to count the customers left.
            SQLQuery("SELECT * FROM customers", "customers")
            ' If customers remain, the first row is selected and the edit and delete buttons
            ' follow the user's rights again. If none remain, both are disabled because there is
            ' nothing to act on.
            If RecordCount("customers") > 0 Then
                GridCustomers.Rows(0).Selected = True
                btnEditCustomer.Enabled = Permission.UpdateCustomers
                btnDeleteCustomer.Enabled = Permission.DeleteCustomers
            Else
                btnEditCustomer.Enabled = False
                btnDeleteCustomer.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same Enter-to-search behaviour as the customer keyword box, for the vendor search.
    ''' </summary>
    Private Sub txtKeyword_Vendors_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword_Vendors.GotFocus
        AcceptButton = btnSearch_Vendors
    End Sub


End Class
