' Fills the main window with sales invoices, customers, vendors and items read from the database.
' On load, loadData binds the four grids through SQLQuery and DS, then only the first grid the
' user's Permission allows is shown. Each later activation rebuilds the recent sales, customers,
' vendors and low-stock lists through SQLQuery3 and DS3, separately from the grids. Each grid
' update sets headers and widths by column position, so its SELECT list and those indexes must
' keep the same order. Edit and delete buttons depend on both the row count and Permission.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every activation, not just the first, so the side lists are rebuilt each time the
    ''' window regains focus. On Error Resume Next skips any failing statement and runs the next
    ''' one, so a list can end up partly filled instead of raising an error.
    ''' </summary>
    Private Sub MainForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        'Recent added sales invoices
        On Error Resume Next

        Dim count As Integer
        Dim i As Integer
        Dim val As Single

        ' The query orders by id descending, so the first count rows are the newest. count is the
        ' smaller of the row total and the RecentSalesInvoice limit: 25 rows with a limit of 10
        ' gives 10, and 3 rows gives 3. With no rows the list is only cleared.
        If Permission.RecentSalesInv = True Then
            SQLQuery3("SELECT * FROM sales ORDER BY id DESC", "sales")
            If RecordCount3("sales") >= RecentSalesInvoice Then
                count = RecentSalesInvoice
            Else
                count = RecordCount3("sales")
            End If
            Dim x As System.Windows.Forms.ListViewItem 'Declare variable X
            ListRecentSalesInv.Items.Clear()
            If count > 0 Then
                For i = 0 To count - 1
                    ' Reads DS3 by row index right after the SQLQuery3 call for the same table
                    ' name, so this must stay after that call.
                    x = New System.Windows.Forms.ListViewItem(DS3.Tables("sales").Rows(i).Item("InvNum").ToString)
                    x.SubItems.Add(DS3.Tables("sales").Rows(i).Item("InvDate").ToString)
                    x.SubItems.Add(DS3.Tables("sales").Rows(i).Item("FirstName").ToString & Space(1) & DS3.Tables("sales").Rows(i).Item("LastName").ToString)
                    x.SubItems.Add(ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("Shipping").ToString))
                    x.SubItems.Add(ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("Paid").ToString))
                    x.SubItems.Add(ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("Total").ToString))
                    ListRecentSalesInv.Items.Add(x)
                    ' Handles pending window messages between rows so the form stays responsive
                    ' while the list fills.
                    Application.DoEvents()
                Next i
            End If
        End If
        'Recent added customers
        If Permission.RecentAddedCustomers = True Then
            ' Same newest-first pattern as the sales list, capped by RecentAddedCustomers.
            SQLQuery3("SELECT * FROM customers ORDER BY id DESC", "customers")
            If RecordCount3("customers") >= RecentAddedCustomers Then
                count = RecentAddedCustomers
            Else
                count = RecordCount3("customers")
            End If
            Dim x As System.Windows.Forms.ListViewItem 'Declare variable X
            ListRecentCustomers.Items.Clear()
            If count > 0 Then
                For i = 0 To count - 1
                    x = New System.Windows.Forms.ListViewItem(DS3.Tables("customers").Rows(i).Item("id").ToString)
                    x.SubItems.Add(DS3.Tables("customers").Rows(i).Item("FirstName").ToString & Space(1) & DS3.Tables("customers").Rows(i).Item("LastName").ToString)
                    x.SubItems.Add(DS3.Tables("customers").Rows(i).Item("BusinessName").ToString)
                    x.SubItems.Add(DS3.Tables("customers").Rows(i).Item("Phone").ToString)
                    x.SubItems.Add(DS3.Tables("customers").Rows(i).Item("Fax").ToString)
                    x.SubItems.Add(DS3.Tables("customers").Rows(i).Item("Email").ToString)
                    ListRecentCustomers.Items.Add(x)
                    Application.DoEvents()
                Next i
            End If
        End If
        'Recent added vendors
        If Permission.RecentAddedVendors = True Then
            SQLQuery3("SELECT * FROM vendors ORDER BY id DESC", "vendors")
            If RecordCount3("vendors") >= RecentAddedVendors Then
                count = RecentAddedVendors
            Else
                count = RecordCount3("vendors")
            End If
            Dim x As System.Windows.Forms.ListViewItem 'Declare variable X
            ListRecentVendors.Items.Clear()
            If count > 0 Then
                For i = 0 To count - 1
                    x = New System.Windows.Forms.ListViewItem(DS3.Tables("vendors").Rows(i).Item("id").ToString)
                    x.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("BusinessName").ToString)
                    x.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("ContactName").ToString)
                    x.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("Phone").ToString)
                    x.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("Fax").ToString)
                    x.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("Email").ToString)
                    ListRecentVendors.Items.Add(x)
                    Application.DoEvents()
                Next i
            End If
        End If
        'Stock level warning
        If Permission.StockLevelWarning = True Then
            ' Only items whose minimum stock level is not -1 and that are not services are
            ' checked.
            SQLQuery3("SELECT * FROM items WHERE MinStockLevel <> -1 AND IsService <> 1", "items")
            ListStockWarning.Items.Clear()
            val = RecordCount3("items")
            Dim Qty As String           'The Qty In stock
            Dim x As System.Windows.Forms.ListViewItem 'Declare variable X
            If val > 0 Then
                Dim MinStockLevel As Integer
                For i = 0 To val - 1
                    ' Stock comes from GetTotalInStock by item name, not from the items row, and a
                    ' result of "-" skips the item.
                    Qty = GetTotalInStock(DS3.Tables("items").Rows(i).Item("ItemName").ToString())
                    If Qty <> "-" Then
                        MinStockLevel = DS3.Tables("items").Rows(i).Item("MinStockLevel").ToString
                        ' Qty is a string and MinStockLevel an Integer, so the comparison converts
                        ' Qty to a number. Stock 3 against a minimum of 5 adds the item, while 5
                        ' against 5 does not.
                        If Qty < MinStockLevel Then
                            ' The second argument picks image index 1, and the stock figure is the
                            ' only subitem.
                            x = New System.Windows.Forms.ListViewItem(DS3.Tables("items").Rows(i).Item("ItemName").ToString, 1)
                            x.SubItems.Add(Qty)
                            ListStockWarning.Items.Add(x)
                        End If
                    End If
                    Application.DoEvents()
                Next i
            End If
        End If
        ' Runs after all four blocks whatever the permissions, leaving the window enabled and
        ' repainted.
        Me.Enabled = True
        Me.Refresh()
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a close the user starts asks for confirmation, and other close reasons pass with no
        ' prompt. OK hands off to ExitApp, while Cancel sets e.Cancel so the window stays open.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim Result As System.Windows.Forms.DialogResult
            Result = MsgBox("Are you sure you want to exit?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
            If Result = System.Windows.Forms.DialogResult.OK Then
                ExitApp()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' All grids are bound before they are hidden, so each one holds data even though only one is
    ''' revealed.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsRegistered = False Then
            Me.Text = Me.Text & " - Free Edition"
        End If
        loadData()
        HideAllGrids()

        ' The first permitted view wins, in the order sales, customers, vendors, items. A user
        ' with none of these permissions sees no grid and no checked button.
        If Permission.SalesInv = True Then
            GridSalesInvoices.Visible = True
            btnSalesInv.Checked = True
        ElseIf Permission.Customers = True Then
            GridCustomers.Visible = True
            btnCustomers.Checked = True
        ElseIf Permission.Vendors = True Then
            GridVendors.Visible = True
            btnVendors.Checked = True
        ElseIf Permission.Items = True Then
            GridItems.Visible = True
            btnInventory.Checked = True
        End If

        If Permission.LogEvents = True Then UpdateLog()

        ' A LoginUserID below 1 is shown as Administrator with the current time. Only a positive
        ' id enables MenuLogout.
        If LoginUserID < 1 Then
            StatusUsername.Text = "Username: " & "Administrator"
            StatusTime.Text = Now()
            StatusLastLogin.Text = ""
        End If
        If LoginUserID > 0 Then
            MenuLogout.Enabled = True
        Else
            MenuLogout.Enabled = False
        End If
        ' Any exception from Show is swallowed so it does not reach the user.
        Try
            Me.Show()
        Catch ex As Exception
            'Just in case if  the form crashed we do not want the bug message show up
        End Try
    End Sub

    ''' <summary>
    ''' Company info loads first, then each grid. UpdateSalesInvoices uses whichever sales filter
    ''' button is checked at that moment.
    ''' </summary>
    Sub loadData()
        LoadComapnyInfo()
        UpdateSalesInvoices()
        UpdateCustomers()
        UpdateVendors()
        UpdateItems()
    End Sub

    ''' <summary>
    ''' Indexes 0 to 11 follow the order of the SELECT list, so adding or reordering a field shifts
    ''' every header and width below. Edit and delete are enabled only when at least one customer
    ''' exists and the user holds the matching permission.
    ''' </summary>
    Sub UpdateCustomers()
        SQLQuery("SELECT ID,FirstName,LastName,BusinessName,Address1,Address2,City,State,ZIP,Phone,Fax,Email FROM customers", "customers")
        GridCustomers.DataSource = DS.Tables("customers")
        GridCustomers.Columns(0).HeaderText = "ID"
        GridCustomers.Columns(1).HeaderText = "First Name"
        GridCustomers.Columns(2).HeaderText = "Last Name"
        GridCustomers.Columns(3).HeaderText = "Business Name"
        GridCustomers.Columns(4).HeaderText = "Address 1"
        GridCustomers.Columns(5).HeaderText = "Address 2"
        GridCustomers.Columns(6).HeaderText = "City"
        GridCustomers.Columns(7).HeaderText = "State"
        GridCustomers.Columns(8).HeaderText = "ZIP/Postal Code"
        GridCustomers.Columns(9).HeaderText = "Phone"
        GridCustomers.Columns(10).HeaderText = "Fax"
        GridCustomers.Columns(11).HeaderText = "Email"
        GridCustomers.Columns(0).Width = 80
        GridCustomers.Columns(1).Width = 180
        GridCustomers.Columns(2).Width = 180
        GridCustomers.Columns(3).Width = 200
        GridCustomers.Columns(4).Width = 250
        GridCustomers.Columns(5).Width = 250
        GridCustomers.Columns(6).Width = 120
        GridCustomers.Columns(7).Width = 120
        GridCustomers.Columns(8).Width = 120
        GridCustomers.Columns(9).Width = 130
        GridCustomers.Columns(10).Width = 130
        GridCustomers.Columns(11).Width = 150
        If RecordCount("customers") > 0 Then
            btnEditCustomer.Enabled = Permission.UpdateCustomers
            btnDeleteCustomer.Enabled = Permission.DeleteCustomers
        Else
            btnEditCustomer.Enabled = False
            btnDeleteCustomer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same positional mapping as UpdateCustomers, with indexes 0 to 10 following the vendors
    ''' SELECT order.
    ''' </summary>
    Sub UpdateVendors()
        SQLQuery("SELECT ID,BusinessName,ContactName,Address1,Address2,City,State,ZIP,Phone,Fax,Email FROM vendors", "vendors")
        GridVendors.DataSource = DS.Tables("vendors")
        GridVendors.Columns(0).HeaderText = "ID"
        GridVendors.Columns(1).HeaderText = "Business Name"
        GridVendors.Columns(2).HeaderText = "Contact Name"
        GridVendors.Columns(3).HeaderText = "Address 1"
        GridVendors.Columns(4).HeaderText = "Address 2"
        GridVendors.Columns(5).HeaderText = "City"
        GridVendors.Columns(6).HeaderText = "State"
        GridVendors.Columns(7).HeaderText = "ZIP/Postal Code"
        GridVendors.Columns(8).HeaderText = "Phone"
        GridVendors.Columns(9).HeaderText = "Fax"
        GridVendors.Columns(10).HeaderText = "Email"
        GridVendors.Columns(0).Width = 80
        GridVendors.Columns(1).Width = 200
        GridVendors.Columns(2).Width = 200
        GridVendors.Columns(3).Width = 250
        GridVendors.Columns(4).Width = 250
        GridVendors.Columns(5).Width = 120
        GridVendors.Columns(6).Width = 120
        GridVendors.Columns(7).Width = 120
        GridVendors.Columns(8).Width = 130
        GridVendors.Columns(9).Width = 130
        GridVendors.Columns(10).Width = 150
        If RecordCount("vendors") > 0 Then
            btnEditVendor.Enabled = Permission.UpdateVendors
            btnDeleteVendor.Enabled = Permission.DeleteVendors
        Else
            btnEditVendor.Enabled = False
            btnDeleteVendor.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Qty is selected only to create column 0. UpdateItemsQty then overwrites it with the stock
    ''' count and UpdateItemsCurrency reformats column 3, so both must run after the grid is bound.
    ''' </summary>
    Sub UpdateItems()
        SQLQuery("SELECT Qty,ItemName,Barcode,SalesPrice FROM items", "items")
        GridItems.DataSource = DS.Tables("items")
        GridItems.Columns(0).HeaderText = "Qty"
        GridItems.Columns(1).HeaderText = "Item Name"
        GridItems.Columns(2).HeaderText = "Barcode"
        GridItems.Columns(3).HeaderText = "Sales Price"
        GridItems.Columns(0).Width = 80
        GridItems.Columns(1).Width = 370
        GridItems.Columns(2).Width = 140
        GridItems.Columns(3).Width = 150
        If RecordCount("items") > 0 Then
            btnEditItem.Enabled = Permission.UpdateItems
            btnDeleteItem.Enabled = Permission.DeleteItems
        Else
            btnEditItem.Enabled = False
            btnDeleteItem.Enabled = False
        End If

        UpdateItemsQty()
        UpdateItemsCurrency()
    End Sub

    ''' <summary>
    ''' Replaces each raw sales price in column 3 with the text from ConvertToCurrency.
    ''' </summary>
    Sub UpdateItemsCurrency()
        Dim i As Integer
        For i = 0 To GridItems.Rows.Count - 1
            GridItems.Rows(i).Cells(3).Value = ConvertToCurrency(GridItems.Rows(i).Cells(3).Value)
            Application.DoEvents()
        Next i
    End Sub

    ''' <summary>
    ''' Reads the item name from column 1 and writes the GetTotalInStock result into column 0, so it
    ''' depends on the column order set in UpdateItems.
    ''' </summary>
    Sub UpdateItemsQty()
        Dim Qty As String           'The Qty In stock
        Dim ItemName As String
        Qty = 0
        Dim i As Integer
        For i = 0 To GridItems.Rows.Count - 1
            Qty = 0
            ItemName = GridItems.Rows(i).Cells(1).Value
            Qty = GetTotalInStock(ItemName)
            GridItems.Rows(i).Cells(0).Value = Qty
            Application.DoEvents()
        Next i
    End Sub

    ''' <summary>
    ''' Builds a WHERE clause on InvDateFilter from the checked range button, measured against
    ''' GetDateValue of today. If today maps to 40000, Yesterday gives InvDateFilter = 39999 and
    ''' Last Week gives InvDateFilter &gt;= 39993 AND InvDateFilter &lt;= 40000.
    ''' </summary>
    Sub UpdateSalesInvoices()
        Dim Filter As String
        Dim CurrentDate As Integer
        CurrentDate = GetDateValue(Now.Date)
        Filter = " WHERE "
        If btnSales_All.Checked = True Then
            ' Nothing concatenates as an empty string, so All runs the query with no WHERE.
            Filter = Nothing
        ElseIf btnSales_Today.Checked = True Then
            Filter = Filter & "InvDateFilter = " & CurrentDate
        ElseIf btnSales_Yesterday.Checked = True Then
            Filter = Filter & "InvDateFilter = " & CurrentDate - 1
        ElseIf btnSales_LastWeek.Checked = True Then
            Filter = Filter & "InvDateFilter >= " & CurrentDate - 7 & " AND InvDateFilter <= " & CurrentDate
        ElseIf btnSales_LastMonth.Checked = True Then
            Filter = Filter & "InvDateFilter >= " & CurrentDate - 30 & " AND InvDateFilter <= " & CurrentDate
        ElseIf Len(FilterFrom) > 0 And Len(FilterTo) > 0 Then
            Filter = Filter & "InvDateFilter >= " & Val(FilterFrom) & " AND InvDateFilter <= " & Val(FilterTo)
            FilterFrom = Nothing
            FilterTo = Nothing
        Else
            ' With no button checked and no custom range, the grid and buttons keep their previous
            ' state.
            Exit Sub
        End If

        SQLQuery("SELECT InvNum,InvDate,CustomerName,Total,Shipping,GrandTotal FROM sales" & Filter & " Order By ID DESC", "sales")
        GridSalesInvoices.DataSource = DS.Tables("sales")
        GridSalesInvoices.Columns(0).HeaderText = "Invoice Number"
        GridSalesInvoices.Columns(1).HeaderText = "Date"
        GridSalesInvoices.Columns(2).HeaderText = "Customer Name"
        GridSalesInvoices.Columns(3).HeaderText = "Total"
        GridSalesInvoices.Columns(4).HeaderText = "Shipping"
        GridSalesInvoices.Columns(5).HeaderText = "GrandTotal"
        GridSalesInvoices.Columns(0).Width = 120
        GridSalesInvoices.Columns(1).Width = 120
        GridSalesInvoices.Columns(2).Width = 240
        GridSalesInvoices.Columns(3).Width = 100
        GridSalesInvoices.Columns(4).Width = 100
        GridSalesInvoices.Columns(5).Width = 100
        If RecordCount("sales") > 0 Then
            btnEditSalesInvoice.Enabled = Permission.UpdateInvoices
            btnDeleteSalesInvoice.Enabled = Permission.DeleteInvoices
        Else
            btnEditSalesInvoice.Enabled = False
            btnDeleteSalesInvoice.Enabled = False
        End If
        Dim i As Integer
        ' Total, Shipping and GrandTotal are turned into currency text row by row after binding.
        If GridSalesInvoices.Rows.Count > 0 Then
            For i = 0 To GridSalesInvoices.Rows.Count - 1
                GridSalesInvoices.Rows(i).Cells(3).Value = ConvertToCurrency(GridSalesInvoices.Rows(i).Cells(3).Value)
                GridSalesInvoices.Rows(i).Cells(4).Value = ConvertToCurrency(GridSalesInvoices.Rows(i).Cells(4).Value)
                GridSalesInvoices.Rows(i).Cells(5).Value = ConvertToCurrency(GridSalesInvoices.Rows(i).Cells(5).Value)
                Application.DoEvents()
            Next i
        End If
    End Sub

    Private Sub ToolPreferences_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolPreferences.Click
        ' Opens the options dialog modally, so this handler returns only after the dialog closes.
        DialogOptions.ShowDialog()
    End Sub

    Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Shown fires after Load, so IsLoaded becomes True only once the grids are bound and the
        ' form is displayed.
        IsLoaded = True
        If FirstActive = False Then
            FirstActive = True
        End If
    End Sub

End Class
