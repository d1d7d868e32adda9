Imports DevComponents.DotNetBar
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Dim RecentSalesInvoice As Integer = 10
    Dim RecentAddedCustomers As Integer = 10
    Dim RecentAddedVendors As Integer = 10
    Dim FirstActive As Boolean = False
    ''' <summary>
    ''' Path of the DotNetBar layout file in the Data folder beside the executable. The constructor
    ''' loads it if it exists, SaveLayout rewrites it after every dock, undock or customization, and
    ''' the reset command deletes it.
    ''' </summary>
    Dim LayoutFile As String = Application.StartupPath & "\Data\layout.xml"

    ''' <summary>
    ''' Clearing AcceptButton means Enter no longer presses a search button once the keyword box
    ''' loses focus.
    ''' </summary>
    Private Sub txtKeyword_Vendors_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword_Vendors.LostFocus
        AcceptButton = Nothing
    End Sub

    Private Sub btnNewVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewVendor.Click
        DialogNewVendor.ShowDialog()
    End Sub

    ''' <summary>
    ''' The vendor id comes from the first cell of the selected row. With no row selected,
    ''' SelectedRows(0) throws and the handler exits without a message.
    ''' </summary>
    Private Sub btnDeleteVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteVendor.Click
        Dim intRecNum As Single
        Try
            intRecNum = GridVendors.Rows(GridVendors.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception

            Exit Sub
        End Try

        ' The record is read again before asking, so the prompt can show its BusinessName. An id
        ' that no longer exists in the table is reported as not found instead of being deleted.
        SQLQuery("SELECT * FROM vendors WHERE id = " & intRecNum, "vendors")
        If RecordCount("vendors") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim result As DialogResult = ShowMsg("Are you sure you want to delete the vendor?" & ControlChars.NewLine & "Business Name: " & RecordData("BusinessName", "vendors"), "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel)
        If result = Windows.Forms.DialogResult.OK Then
            ExecuteSQL("DELETE FROM vendors WHERE id = " & intRecNum)
            ' Under Mono removing a row of the bound grid drops a different row; the list is read
            ' again. The vendors table is queried again only to count what remains, which decides
            ' the selection and the button state.
            UpdateVendors()
            SQLQuery("SELECT * FROM vendors", "vendors")
            ' If vendors remain, the first row is selected and Edit and Delete follow the user's
            ' permissions. If none remain, both buttons are disabled because there is nothing left
            ' to act on.
            If RecordCount("vendors") > 0 Then
                GridVendors.Rows(0).Selected = True
                btnEditVendor.Enabled = Permission.UpdateVendors
                btnDeleteVendor.Enabled = Permission.DeleteVendors
            Else
                btnEditVendor.Enabled = False
                btnDeleteVendor.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A click on any cell's content turns Edit and Delete back on, each gated by the matching
    ''' vendor permission.
    ''' </summary>
    Private Sub GridVendors_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridVendors.CellContentClick
        btnEditVendor.Enabled = Permission.UpdateVendors
        btnDeleteVendor.Enabled = Permission.DeleteVendors
    End Sub

    Private Sub GridVendors_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridVendors.CellDoubleClick
        EditVendorDetails()
    End Sub

    Private Sub btnEditVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditVendor.Click
        EditVendorDetails()
    End Sub

    Private Sub ToolNewVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolNewVendor.Click
        DialogNewVendor.ShowDialog()
    End Sub

    ''' <summary>
    ''' The four grids take the same area of the form. Every navigation button calls this first, so
    ''' only the grid it then shows is visible.
    ''' </summary>
    Public Sub HideAllGrids()
        GridCustomers.Visible = False
        GridVendors.Visible = False
        GridItems.Visible = False
        GridSalesInvoices.Visible = False
    End Sub
    Private Sub btnCustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomers.Click
        HideAllGrids()

        GridCustomers.Visible = True
        ' Mono builds the columns anew when the grid first shows, dropping the headers set while it was hidden.
        UpdateCustomers()
    End Sub

    Private Sub btnVendors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVendors.Click
        HideAllGrids()

        GridVendors.Visible = True
        UpdateVendors()

    End Sub

    ''' <summary>
    ''' Works the same way as the vendor grid: clicking a cell's content enables the customer
    ''' buttons, each gated by its own permission.
    ''' </summary>
    Private Sub GridCustomers_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridCustomers.CellContentClick
        btnEditCustomer.Enabled = Permission.UpdateCustomers
        btnDeleteCustomer.Enabled = Permission.DeleteCustomers
    End Sub
    ''' <summary>
    ''' An empty keyword tints the box WhiteSmoke and gives it focus. The TextChanged handler sets
    ''' it back to White as soon as the user types.
    ''' </summary>
    Private Sub btnSearch_Vendors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Vendors.Click
        If txtKeyword_Vendors.TextLength < 1 Then
            txtKeyword_Vendors.BackColor = Color.WhiteSmoke

            txtKeyword_Vendors.Focus()
            Exit Sub

        End If
        Dim searchType As String = ""

        ' The checked option chooses which vendors column the keyword is compared against. The
        ' comparison is exact equality, not a partial match.
        If optTypeVendorID.Checked = True Then
            searchType = "ID"
        Else
            If optTypeVendorBusinessName.Checked = True Then
                searchType = "BusinessName"
            Else
                If optTypeVendorContactName.Checked = True Then
                    searchType = "ContactName"
                Else
                    If optTypeVendorPhone.Checked = True Then
                        searchType = "Phone"
                    End If
                End If
            End If
        End If

        ' ID is compared as a number through Val, so a keyword of "12abc" searches for 12 and
        ' "abc" searches for 0. The other columns are compared as quoted text, with each single
        ' quote doubled.
        If searchType.ToLower = "id" Then
            SQLQuery("SELECT * FROM vendors WHERE " & searchType & " = " & Val(txtKeyword_Vendors.Text.Trim), "vendors")
        Else
            SQLQuery("SELECT * FROM vendors WHERE " & searchType & " = '" & txtKeyword_Vendors.Text.Trim.Replace("'", "''") & "'", "vendors")
        End If

        ' On a match, the grid is bound to the newly filled vendors table in DS. With no match,
        ' UpdateVendors runs before the message instead of leaving the empty result bound.
        If RecordCount("vendors") > 0 Then
            GridVendors.DataSource = DS.Tables("vendors")
        Else
            UpdateVendors()
            ShowMsg(strNoResult, "", MessageBoxIcon.Information)
        End If


    End Sub

    ''' <summary>
    ''' Undoes the WhiteSmoke tint that an empty search sets.
    ''' </summary>
    Private Sub txtKeyword_Vendors_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Vendors.TextChanged

        If txtKeyword_Vendors.BackColor <> Color.White Then
            txtKeyword_Vendors.BackColor = Color.White
        End If

    End Sub

    Private Sub txtKeyword_Customers_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Customers.TextChanged
        If txtKeyword_Customers.BackColor <> Color.White Then
            txtKeyword_Customers.BackColor = Color.White
        End If
    End Sub

    Private Sub btnInventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInventory.Click
        HideAllGrids()

        GridItems.Visible = True
        ' Mono builds the columns anew when the grid first shows, dropping the headers set while it was hidden.
        UpdateItems()
    End Sub

    Private Sub btnNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewItem.Click
        ' UseWaitCursor also acts as a busy flag: EditSalesInvoice returns at once while it is
        ' True.
        UseWaitCursor = True
        DialogNewItem.ShowDialog()


    End Sub


    ''' <summary>
    ''' SplashAction is set before the splash screen opens. Here the screen is shown modally at 90%
    ''' opacity, while Logout sets a different SplashAction and shows it modelessly.
    ''' </summary>
    Private Sub MenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        SplashAction = 1
        SplashScreen.Opacity = 0.9
        SplashScreen.ShowDialog()
    End Sub


    Private Sub btnEditItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditItem.Click
        EditItemDetails()
    End Sub

    Private Sub GridItems_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridItems.CellDoubleClick
        EditItemDetails()

    End Sub

    ''' <summary>
    ''' While UseWaitCursor is True this returns at once, so a second double-click during an edit
    ''' already in progress does nothing. The cursor is set only after an invoice number has been
    ''' read, so an empty selection leaves it unchanged.
    ''' </summary>
    Private Sub EditSalesInvoice()
        If Permission.UpdateInvoices = False Then Exit Sub

        If UseWaitCursor = True Then Exit Sub
        Dim strInvoiceNum As String

        Try
            ' The invoice number is read as a string from the first cell. SelectedRows(0) throws
            ' when nothing is selected, and that ends the call.
            strInvoiceNum = GridSalesInvoices.Rows(GridSalesInvoices.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception

            Exit Sub
        End Try
        UseWaitCursor = True

        FrmSalesInvoice.EditRecord(strInvoiceNum)

    End Sub

    ''' <summary>
    ''' The wait cursor is set before the selection is read and cleared in the Catch, so a missing
    ''' selection doesn't leave it on. Items are identified by the barcode in the second cell, not
    ''' by an id.
    ''' </summary>
    Private Sub EditItemDetails()
        If Permission.UpdateItems = False Then Exit Sub
        UseWaitCursor = True
        Dim strItemBarcode As String
        Try
            strItemBarcode = GridItems.Rows(GridItems.SelectedRows(0).Index).Cells(1).Value
        Catch ex As Exception


            UseWaitCursor = False
            Exit Sub
        End Try

        DialogNewItem.EditRecord(strItemBarcode)

    End Sub
    ''' <summary>
    ''' The customer id comes from the first cell, held in a Single, and is handed to the dialog's
    ''' EditRecord. Without UpdateCustomers permission or a selected row, nothing opens.
    ''' </summary>
    Private Sub EditCustomerDetails()
        Dim intRecNum As Single
        If Permission.UpdateCustomers = False Then Exit Sub
        Try
            intRecNum = GridCustomers.Rows(GridCustomers.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub

        End Try
        DialogNewCustomer.EditRecord(intRecNum)

    End Sub

    ''' <summary>
    ''' Follows the same pattern as EditCustomerDetails for vendors, gated by UpdateVendors.
    ''' </summary>
    Private Sub EditVendorDetails()
        Dim intRecNum As Single

        If Permission.UpdateVendors = False Then Exit Sub
        Try
            intRecNum = GridVendors.Rows(GridVendors.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub

        End Try

        DialogNewVendor.EditRecord(intRecNum)

    End Sub

    ''' <summary>
    ''' The barcode in the second cell identifies the item. The grid row is removed only when
    ''' DeleteItem returns True, and items is then queried again to decide the selection and button
    ''' state, as in the vendor delete.
    ''' </summary>
    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        Dim strItemBarcode As String
        Try
            strItemBarcode = GridItems.Rows(GridItems.SelectedRows(0).Index).Cells(1).Value
        Catch ex As Exception

            Exit Sub
        End Try

        If DeleteItem(strItemBarcode) = True Then
            ' Under Mono removing a row of the bound grid drops a different row; the list is read again.
            UpdateItems()
            SQLQuery("SELECT * FROM items", "items")

            If RecordCount("items") > 0 Then

                GridItems.Rows(0).Selected = True
                btnEditItem.Enabled = Permission.UpdateItems
                btnDeleteItem.Enabled = Permission.DeleteItems
            Else

                btnEditItem.Enabled = False
                btnDeleteItem.Enabled = False
            End If

        End If


    End Sub
    Private Sub ToolSalesInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolSalesInv.Click
        FrmSalesInvoice.ShowDialog()
    End Sub

    Private Sub btnSalesInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalesInv.Click
        HideAllGrids()
        GridSalesInvoices.Visible = True
    End Sub

    Private Sub btnEditSalesInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSalesInvoice.Click
        EditSalesInvoice()
    End Sub

    Private Sub GridSalesInvoices_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridSalesInvoices.CellDoubleClick
        EditSalesInvoice()
    End Sub

    Private Sub btnDeleteSalesInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSalesInvoice.Click
        Dim dblInvoiceNum As Double
        Try
            ' The cell value goes through a Double before CStr. DeleteSalesInvoice therefore
            ' receives CStr's form of that number, for example "42" rather than "00042".
            dblInvoiceNum = GridSalesInvoices.Rows(GridSalesInvoices.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception

            Exit Sub
        End Try

        DeleteSalesInvoice(CStr(dblInvoiceNum), True)

    End Sub

    Private Sub MenuNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNewItem.Click
        DialogNewItem.ShowDialog()
    End Sub

    Private Sub MenuSalesInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNewSalesInv.Click
        FrmSalesInvoice.ShowDialog()
    End Sub

    Private Sub MenuItemGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemGroups.Click
        FrmItemGroups.ShowDialog()
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        ' The form is disposed first, and then Application.Exit ends the application's message
        ' loops.
        Me.Dispose()
        Application.Exit()
    End Sub

    Private Sub MenuSetNextInvNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSetNextInvNum.Click
        Dim NewInvNum As String

        ' The input box opens with the stored NextSalesInvNum already filled in. An empty answer
        ' leaves the setting as it was.
        NewInvNum = ShowInput("Next Invoice Number :", "Set Next Invoice Number", GetSetting("NextSalesInvNum"), True)
        If Len(NewInvNum) > 0 Then
            SaveSetting("NextSalesInvNum", NewInvNum)
        End If

    End Sub

    Private Sub btnSales_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_All.Click
        SalesViewListClick(-1)

    End Sub

    Private Sub ReceiveStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuReceiveStock.Click, ToolReceiveStock.Click
        ' Receiving and reducing stock share DialogStockLevel. Each enters it through its own
        ' method rather than through ShowDialog.
        DialogStockLevel.ReceiveStock()
    End Sub

    Private Sub MenuReduceStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuReduceStock.Click
        DialogStockLevel.ReduceStock()
    End Sub

    Private Sub MenuTransferStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTransferStock.Click
        DialogTransferStock.ShowDialog()
    End Sub

    Private Sub txtKeyword_Items_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword_Items.GotFocus
        ' While the item keyword box has focus, Enter presses btnSearch_Items. LostFocus clears
        ' this again.
        AcceptButton = btnSearch_Items
    End Sub

    Private Sub txtKeyword_Items_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword_Items.LostFocus
        AcceptButton = Nothing

    End Sub

    Private Sub txtKeyword_Items_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Items.TextChanged
        If txtKeyword_Items.BackColor <> Color.White Then txtKeyword_Items.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Unlike the vendor search, only Qty, ItemName, Barcode and SalesPrice are selected. After
    ''' binding, the result is passed through UpdateItemsQty and UpdateItemsCurrency.
    ''' </summary>
    Private Sub btnSearch_Items_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Items.Click
        If txtKeyword_Items.TextLength < 1 Then
            txtKeyword_Items.BackColor = Color.WhiteSmoke
            txtKeyword_Items.Focus()
            Exit Sub

        End If
        Dim searchType As String
        Dim keyword As String
        keyword = txtKeyword_Items.Text.Trim
        searchType = ""

        If optTypeItemBarcode.Checked = True Then
            searchType = "Barcode"
        Else
            If optTypeItemID.Checked Then
                searchType = "id"
            Else
                If optTypeItemName.Checked Then
                    searchType = "ItemName"
                Else
                    ' A price keyword goes through FormatNumber and then Val, so "5.5" becomes
                    ' "5.50" and then 5.5, stored back into keyword as "5.5". The quoted
                    ' comparison uses that form.
                    If optTypeItemSalesPrice.Checked Then
                        searchType = "SalesPrice"
                        keyword = Val(FormatNumber(keyword))
                    End If

                End If
            End If
        End If

        ' Only id is compared as a number. Barcode, ItemName and SalesPrice are compared as quoted
        ' strings with single quotes doubled.
        If searchType.ToLower = "id" Then
            SQLQuery("SELECT Qty,ItemName,Barcode,SalesPrice FROM items WHERE " & searchType & " = " & Val(keyword), "items")
        Else
            SQLQuery("SELECT Qty,ItemName,Barcode,SalesPrice FROM items WHERE " & searchType & " = '" & keyword.Replace("'", "''") & "'", "items")
        End If


        ' A match binds the items table and then adjusts its quantity and currency display. No
        ' match calls UpdateItems before showing the message.
        If RecordCount("items") > 0 Then
            GridItems.DataSource = DS.Tables("items")
            UpdateItemsQty()
            UpdateItemsCurrency()
        Else
            UpdateItems()
            ShowMsg(strNoResult, "", MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub MenuFindCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFindCustomer.Click
        DialogFindCustomer.ShowDialog()
    End Sub

    Private Sub LinkCustomerAdvSearch_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCustomerAdvSearch.LinkClicked
        DialogFindCustomer.ShowDialog()
    End Sub

    Private Sub MenuFindVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFindVendor.Click
        DialogFindVendor.ShowDialog()
    End Sub

    Private Sub LinkVendorAdvSearch_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkVendorAdvSearch.LinkClicked
        DialogFindVendor.ShowDialog()
    End Sub

    Private Sub FindSalesInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFindSalesInvoice.Click, MenuFindSalesInvoice2.Click
        DialogFindSalesInvoice.ShowDialog()

    End Sub

    Private Sub ItemSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSearch.Click, MenuFindItem.Click
        DialogFindItem.ShowDialog()
    End Sub

    Private Sub LinkItemAdvSearch_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkItemAdvSearch.LinkClicked
        DialogFindItem.ShowDialog()
    End Sub

    Private Sub MenuSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSecurity.Click
        FrmUsers.ShowDialog()
    End Sub

    Private Sub MenuPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPreferences.Click
        DialogOptions.ShowDialog()

    End Sub

    ''' <summary>
    ''' The first subitem of the selected entry holds the invoice number. This path opens the
    ''' invoice editor directly and neither checks nor sets UseWaitCursor, unlike the grid path.
    ''' </summary>
    Private Sub ListRecentSalesInv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRecentSalesInv.DoubleClick
        Dim strInvoiceNum As String
        If Not Permission.UpdateInvoices Then Exit Sub
        If ListRecentSalesInv.SelectedItems.Count < 1 Then Exit Sub
        strInvoiceNum = ListRecentSalesInv.Items(ListRecentSalesInv.SelectedItems(0).Index).SubItems(0).Text
        If Len(strInvoiceNum) < 1 Then Exit Sub
        FrmSalesInvoice.EditRecord(strInvoiceNum)

    End Sub

    ''' <summary>
    ''' The first subitem's text is converted implicitly to a Single. Non-numeric text throws, and
    ''' the empty Catch ignores it, so the double-click does nothing. Zero and negative numbers are
    ''' also ignored.
    ''' </summary>
    Private Sub ListRecentCustomers_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRecentCustomers.DoubleClick
        Dim intCustomerNum As Single

        Try
            If Not Permission.UpdateCustomers Then Exit Sub
            If ListRecentCustomers.SelectedItems.Count < 1 Then Exit Sub
            intCustomerNum = ListRecentCustomers.Items(ListRecentCustomers.SelectedItems(0).Index).SubItems(0).Text
            If intCustomerNum <= 0 Then Exit Sub
            DialogNewCustomer.EditRecord(intCustomerNum)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the recent customers list, gated by UpdateVendors and opening
    ''' the vendor dialog.
    ''' </summary>
    Private Sub ListRecentVendors_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRecentVendors.DoubleClick
        Dim intVendorNum As Single
        Try
            If Not Permission.UpdateVendors Then Exit Sub
            If ListRecentVendors.SelectedItems.Count < 1 Then Exit Sub
            intVendorNum = ListRecentVendors.Items(ListRecentVendors.SelectedItems(0).Index).SubItems(0).Text
            If intVendorNum <= 0 Then Exit Sub
            DialogNewVendor.EditRecord(intVendorNum)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Subitems 0, 1 and 2 of the selected log entry hold the event text, the username and the
    ''' time. They are copied into the dialog's controls before it opens.
    ''' </summary>
    Private Sub ListLogEvents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListLogEvents.DoubleClick
        Dim strUsername As String

        If ListLogEvents.SelectedItems.Count < 1 Then Exit Sub
        strUsername = ListLogEvents.Items(ListLogEvents.SelectedItems(0).Index).SubItems(1).Text

        With DialogViewLogEvent
            .txtEvent.Text = ListLogEvents.Items(ListLogEvents.SelectedItems(0).Index).SubItems(0).Text
            .LblUsername.Text = strUsername
            .LblTime.Text = ListLogEvents.Items(ListLogEvents.SelectedItems(0).Index).SubItems(2).Text
        End With

        ' This name check only sets a first value. Every branch of the users lookup below
        ' overwrites LinkChangePermission, enabling it only for a user who exists and whose
        ' IsAdmin is not 1.
        If DialogViewLogEvent.LblUsername.Text.Trim <> "administrator" Then
            DialogViewLogEvent.LinkChangePermission.Enabled = True
        Else
            DialogViewLogEvent.LinkChangePermission.Enabled = False
        End If

        ' A username missing from users, such as one recorded in the log but later removed, leaves
        ' the link disabled.
        SQLQuery3("SELECT * FROM users WHERE Username = '" & strUsername.Replace("'", "''") & "'", "users")
        If RecordCount3("users") < 1 Then
            DialogViewLogEvent.LinkChangePermission.Enabled = False
        Else
            If RecordData3("IsAdmin", "users") = 1 Then
                DialogViewLogEvent.LinkChangePermission.Enabled = False
            Else
                DialogViewLogEvent.LinkChangePermission.Enabled = True
            End If
        End If

        DialogViewLogEvent.ShowDialog()
    End Sub

    Private Sub MenuNewCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNewCompany.Click
        DialogNewCompany.ShowDialog()
    End Sub

    Private Sub MenuOpenCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenCompany.Click
        DialogOpenCompany.ShowDialog()
    End Sub

    Private Sub ToolReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolReports.Click
        FrmNewReport.ShowDialog()
    End Sub

    Private Sub MenuReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuReports.Click
        FrmNewReport.ShowDialog()
    End Sub

    Private Sub MenuDBBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDBBackup.Click
        FrmDatabaseBackup.BackupWizard()
    End Sub

    Private Sub MenuDBRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDBRestore.Click
        FrmDatabaseBackup.RestoreWizard()
    End Sub

    Private Sub MenuLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLogout.Click
        Dim result As DialogResult
        result = MessageBox.Show("Are you sure you want to logout?" _
                                 , "Logout", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If result = Windows.Forms.DialogResult.Yes Then
            Logout()
        End If
    End Sub

    ''' <summary>
    ''' SplashAction is set before this form is disposed, and the splash screen is then shown
    ''' modelessly, so it stays open after the main window is gone. Resetting the layout also ends
    ''' here; the built-in Administrator (no users), who can't log in at the login panel, comes back
    ''' in as at the start.
    ''' </summary>
    Private Sub Logout()
        SplashAction = If(LoginUserID > 0, SplashAct.ReLogin, SplashAct.LoginForm)
        Dispose()
        SplashScreen.Show()
    End Sub

    Private Sub MenuClearLogEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClearLogEvents.Click
        Dim result As DialogResult
        result = ShowMsg("Are you sure you want to clear log events?", "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel)
        If result = Windows.Forms.DialogResult.OK Then
            ' Every row in log is deleted. The list is then emptied directly instead of being
            ' reloaded from the table.
            ExecuteSQL("DELETE FROM log")

            ListLogEvents.Items.Clear()
            ShowMsg("Log events has been cleared successfully.", "", MessageBoxIcon.Information)
        End If
    End Sub

#Region "DotNetBar"
    ''' <summary>
    ''' A dock, an undock or a toolbar customization each writes the whole layout to LayoutFile at
    ''' once, so the next start restores the most recent arrangement.
    ''' </summary>
    Private Sub DotNetBarManager_BarDock(ByVal sender As Object, ByVal e As System.EventArgs) Handles DotNetBarManager.BarDock
        SaveLayout()
    End Sub

    Private Sub DotNetBarManager_BarUndock(ByVal sender As Object, ByVal e As System.EventArgs) Handles DotNetBarManager.BarUndock
        SaveLayout()
    End Sub

    Private Sub DotNetBarManager_UserCustomize(ByVal sender As Object, ByVal e As System.EventArgs) Handles DotNetBarManager.UserCustomize
        SaveLayout()
    End Sub

    Private Sub SaveLayout()
        DotNetBarManager.SaveLayout(LayoutFile)
    End Sub
#End Region

    ''' <summary>
    ''' InitializeComponent has to run before any control is touched. The Buy Now tool and menu
    ''' entries are visible exactly when IsRegistered is False. The saved layout is loaded only if
    ''' Dir finds the file. The menu bar and toolbar are made visible after loading, so a saved
    ''' layout can't leave them hidden.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        If IsRegistered Then
            ToolBuyNow.Visible = False
            MenuBuyNow.Visible = False
        Else
            ToolBuyNow.Visible = True
            MenuBuyNow.Visible = True
        End If

        If Len(Dir(LayoutFile)) > 0 Then
            DotNetBarManager.LoadLayout(LayoutFile)
        End If
        MenuBar.Visible = True
        ToolBar.Visible = True
    End Sub
#Region "DotNetBar Reset layout"

    ''' <summary>
    ''' Once the layout file is deleted, the constructor finds nothing to load, so the next MainForm
    ''' created after the logout starts with the designer's layout.
    ''' </summary>
    Private Sub btnResetLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetLayout.Click
        Dim result As DialogResult

        result = ShowMsg("Are you sure you want to reset the layout?", "Reset Layout", MessageBoxIcon.Question, MessageBoxButtons.OKCancel)
        If result = DialogResult.OK Then
            'Reseting application layout.
            DeleteFile(LayoutFile)
            Logout()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' If Shell can't start update.exe it throws, and the Catch reports this as the file being
    ''' missing.
    ''' </summary>
    Private Sub btnLiveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiveUpdate.Click
        Try
            Shell(Application.StartupPath & "\" & "update.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
            ShowMsg("The file 'update.exe' is not found. Re-installing the application may fix this problem.", "", MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuToolBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBuyNow.Click, ToolBuyNow.Click
        BuyNow()
    End Sub
End Class
