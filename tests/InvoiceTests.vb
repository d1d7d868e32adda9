' Exercises sales invoices end to end through the program's own forms, checking totals, stock,
' numbering and the main window's invoice list against the database. StartWithStock seeds taxes, a
' customer and three items, then restarts the program. NewInvoice, SaveInvoice, PickCustomer and
' AddLine then drive the invoice form, nesting dialogs through Modal so that one modal window can
' open the next from inside its handler. Modal and the Ui.Run calls keep form work on the forms'
' thread. Query, Stock and GridInvoices read results back through Ui.Ask as plain strings that the
' asserts compare.
Imports Inventory
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 7.1–7.8: sales invoices, from the main window's Sales Invoices panel, the Invoices menu and
''' the invoice form, on the database the program writes.
''' </summary>
Public Class InvoiceTests

    ''' <summary>
    ''' Runs Open (which shows a modal T and waits for it) and, once T is up, Fill on it from the
    ''' message loop, so that Fill can open further dialogs the same way, then closes T if it is still
    ''' open. A failure in Fill closes T and fails the caller. Runs on the forms' thread.
    ''' </summary>
    Friend Shared Sub Modal(Of T As Form)(ByVal Open As Action, ByVal Fill As Action(Of T))
        ' Set inside a timer tick, which runs during Open's modal loop, and checked once Open
        ' returns.
        Dim Failure As Exception = Nothing
        ' Fill starts a little later from a timer of its own: Mono drops a Close that comes while
        ' ShowDialog is still mapping the window, and a timer tick is not raised inside its own tick.
        Ui.OnDialog(Of T)(Sub(f)
                              ' Fires after 200 ms; the dialog handed to the OnDialog handler is
                              ' kept as f for both timers.
                              Dim Later As New System.Windows.Forms.Timer With {.Interval = 200}
                              AddHandler Later.Tick, Sub()
                                                         ' Disposed before Fill runs so the tick cannot come
                                                         ' again while Fill's own nested dialogs keep the
                                                         ' message loop busy.
                                                         Later.Dispose()
                                                         Try
                                                             Fill(f)
                                                             ' Done with it, the user closes a window that stays open, once it is the
                                                             ' active one again (Mono drops a Close while another dialog is active).
                                                             Dim Closer As New System.Windows.Forms.Timer With {.Interval = 100}
                                                             ' Every 100 ms it stops once f is closed or hidden,
                                                             ' and otherwise activates f and asks it to close
                                                             ' again; if Fill already closed the form, it ends on
                                                             ' the first tick.
                                                             AddHandler Closer.Tick, Sub()
                                                                                         If f.IsDisposed OrElse Not f.Visible Then
                                                                                             Closer.Dispose()
                                                                                         Else
                                                                                             f.Activate()
                                                                                             f.Close()
                                                                                         End If
                                                                                     End Sub
                                                             Closer.Start()
                                                         Catch ex As Exception
                                                             Failure = ex
                                                             ' Closing f ends the modal loop so that Open returns
                                                             ' and the failure can be thrown on the caller's
                                                             ' stack.
                                                             If Not f.IsDisposed Then f.Close()
                                                         End Try
                                                     End Sub
                              Later.Start()
                          End Sub)
        ' Blocks until T has closed, running the timers above in the meantime.
        Open()
        ' Wraps the Fill failure with the dialog's type name and keeps the original as the inner
        ' exception; an exception from Open itself is not caught here.
        If Failure IsNot Nothing Then Throw New Exception(GetType(T).Name & ": " & Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' VAT 10% and a 5% secondary tax applied to invoices; customer Ann Lee; Widget (20.00, VAT,
    ''' 50 in stock, cost 12), Gadget (barcode 2002, 50.00, no tax, 10 in stock, minimum 20, cost
    ''' 30) and the service Install (100.00). The program is started again on that database.
    ''' </summary>
    Friend Shared Sub StartWithStock()
        ' A fresh database; the rows below go straight in by SQL instead of through the forms.
        Session.Start()
        Ui.Run(Sub()
                   ' The first taxes row: Widget's TaxID of 1 below points at it, and Gadget's 0
                   ' leaves it untaxed.
                   ExecuteSQL("INSERT INTO taxes(TaxName,Percentage) VALUES ('VAT','10%')")
                   ' Switches the secondary tax on and applies it, with its name and 5% rate;
                   ' these settings drive the LblSecTax figure checked later.
                   SaveSetting("EnableSecTax", 1)
                   SaveSetting("ApplySecTax", 1)
                   SaveSetting("SecTaxName", "City Tax")
                   SaveSetting("SecTaxPercentage", "5%")
                   ExecuteSQL("INSERT INTO customers(FirstName,LastName,CustomerName,BusinessName,City,Discount) VALUES ('Ann','Lee','Ann Lee','Lee Ltd','Springfield','0')")
                   ' Items get the ids 1, 2 and 3 in insert order, which the items_qty rows and
                   ' the ItemID checks in the tests depend on; the stock counts are given in
                   ' items_qty below.
                   ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,PurchasePrice,TaxID,CategoryID,SubCategoryID,VendorID,MinStockLevel,WarrantyReturns,IsService,ExpireDate,Qty,IsActive,ExpireDateValue) VALUES ('Widget','','1001','20','12','1','0','0','0',5,0,0,'','',1,0)")
                   ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,PurchasePrice,TaxID,CategoryID,SubCategoryID,VendorID,MinStockLevel,WarrantyReturns,IsService,ExpireDate,Qty,IsActive,ExpireDateValue) VALUES ('Gadget','','2002','50','30','0','0','0','0',20,0,0,'','',1,0)")
                   ' IsService is 1 and no items_qty row is added, so Install has no stock row.
                   ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,PurchasePrice,TaxID,CategoryID,SubCategoryID,VendorID,MinStockLevel,WarrantyReturns,IsService,ExpireDate,Qty,IsActive,ExpireDateValue) VALUES ('Install','','3003','100','0','0','0','0','0',0,0,1,'','',1,0)")
                   ' Opening and current quantity of 50 for Widget and 10 for Gadget, in warehouse
                   ' and location 0.
                   ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (1,0,0,50,50)")
                   ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (2,0,0,10,10)")
               End Sub)
        Session.Start(KeepDatabase:=True)
    End Sub

    ''' <summary>Adds a line through Add Item and the item search.</summary>
    Friend Shared Sub AddLine(ByVal f As FrmSalesInvoice, ByVal ItemName As String, ByVal Qty As Integer)
        ' Add Item opens the item search; Fill finds the item by name, sets the quantity and adds
        ' it, and Modal then closes the search if Add left it open.
        Modal(Of DialogInvItemSearch)(Sub() f.btnAddItem.PerformClick(),
                                      Sub(d)
                                          d.txtItemName.Text = ItemName
                                          d.btnSearch.PerformClick()
                                          d.InputQty.Value = Qty
                                          d.btnAdd.PerformClick()
                                      End Sub)
    End Sub

    ''' <summary>Picks the customer through Customer Search by first name.</summary>
    Friend Shared Sub PickCustomer(ByVal f As FrmSalesInvoice, ByVal FirstName As String)
        ' OK takes the selected result into the invoice form; in these tests the first-name
        ' keyword matches Ann alone.
        Modal(Of DialogInvCustomerSearch)(Sub() Press(f.ToolCustomerSearch),
                                          Sub(d)
                                              d.txtKeyword.Text = FirstName
                                              d.btnSearch.PerformClick()
                                              d.btnOK.PerformClick()
                                          End Sub)
    End Sub

    ''' <summary>Opens a new invoice from the main window's New Invoice button and lets Fill work on it.</summary>
    Friend Shared Sub NewInvoice(ByVal Fill As Action(Of FrmSalesInvoice))
        ' Modal has to run on the forms' thread, so the whole nesting is sent there through
        ' Ui.Run; it returns after the invoice form has closed.
        Ui.Run(Sub() Modal(Of FrmSalesInvoice)(Sub() Forms.MainForm.btnNewSalesInvoice.PerformClick(), Fill))
    End Sub

    ''' <summary>Saves an invoice for Ann with the given lines and date, through the form.</summary>
    Friend Shared Sub SaveInvoice(ByVal InvDate As Date, ByVal ParamArray Lines() As Object)
        ' The date is set first, then customer, lines and Save, with Modal's closer shutting the
        ' form if it is still open after saving.
        NewInvoice(Sub(f)
                       f.InputInvDate.Value = InvDate
                       PickCustomer(f, "Ann")
                       ' Lines alternates item name and quantity, so ("Widget", 3, "Gadget", 2)
                       ' adds two lines; it needs an even count, since an odd one sends Lines(i +
                       ' 1) out of range.
                       For i As Integer = 0 To Lines.Length - 1 Step 2
                           AddLine(f, CStr(Lines(i)), CInt(Lines(i + 1)))
                       Next
                       Press(f.ToolSave)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Total stock of the item as the program computes it, read on the forms' thread and returned
    ''' as text.
    ''' </summary>
    Friend Shared Function Stock(ByVal ItemName As String) As String
        Return Ui.Ask(Function() GetTotalInStock(ItemName))
    End Function

    ''' <summary>
    ''' Runs SQL into the program's second dataset as table q and flattens it, joining fields with
    ''' commas and rows with semicolons: rows (1,3) and (2,2) give "1,3;2,2", and no rows give an
    ''' empty string.
    ''' </summary>
    Friend Shared Function Query(ByVal SQL As String) As String
        Return Ui.Ask(Function()
                          SQLQuery2(SQL, "q")
                          Return String.Join(";", DS2.Tables("q").Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray.Select(Function(v) v.ToString))))
                      End Function)
    End Function

    ''' <summary>
    ''' Invoice numbers from column 0 of the main window's invoice grid, in display order, which
    ''' lists the latest invoice first, as in "2,1".
    ''' </summary>
    Private Shared Function GridInvoices() As String
        Return Ui.Ask(Function() String.Join(",", Forms.MainForm.GridSalesInvoices.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value))))
    End Function

    <Fact>
    Public Sub CreateInvoiceWithCustomerItemsBarcodeAndEditedLinePostsStock()
        StartWithStock()
        NewInvoice(Sub(f)
                       PickCustomer(f, "Ann")
                       AddLine(f, "Widget", 3)
                       ' A scanner types the barcode and Enter into the box, which keeps the focus for the next.
                       f.txtBarcode.Focus()
                       ' (Mono's SendKeys queues all its keys before the characters they make, so Enter goes apart.)
                       SendKeys.SendWait("2002")
                       SendKeys.SendWait("{ENTER}")
                       ' The scan adds Gadget as the second line, then empties the box and leaves
                       ' the focus on it for the next code.
                       Assert.Equal("Gadget", f.ListItems.Items(1).SubItems(1).Text)
                       Assert.Equal("", f.txtBarcode.Text)
                       Assert.True(f.txtBarcode.Focused)
                       ' Editing the scanned line to quantity 2 is what takes Gadget stock from 10
                       ' to 8 on save.
                       f.ListItems.Items(1).Selected = True
                       Modal(Of DialogInvEditItem)(Sub() f.btnEditItem.PerformClick(),
                                                   Sub(d)
                                                       d.InputQty.Value = 2
                                                       d.btnOK.PerformClick()
                                                   End Sub)
                       ' A service has no stock and goes on the invoice all the same.
                       AddLine(f, "Install", 1)
                       ' The business name was filled from the customer picked, not typed.
                       Assert.Equal("Lee Ltd", f.txtBusinessName.Text)
                       ' SubItems(5) is the line total, 3 × 20.00 = 60.00 plus 10% VAT = 66.00;
                       ' SubItems(0) is the quantity.
                       Assert.Equal("$66.00", f.ListItems.Items(0).SubItems(5).Text)
                       Assert.Equal("2", f.ListItems.Items(1).SubItems(0).Text)
                       Press(f.ToolSave)
                   End Sub)
        ' One invoice, number 1, for customer 1, with the name joined from first and last.
        Assert.Equal("1,Ann Lee,1", Query("SELECT InvNum,CustomerName,CustomerID FROM sales"))
        ' Per item: Widget 3 for 66 with tax, Gadget 2 × 50 = 100 untaxed, Install 1 × 100.
        Assert.Equal("1,3,66;2,2,100;3,1,100", Query("SELECT ItemID,Qty,Total FROM sales_items ORDER BY ItemID"))
        ' Widget 50 − 3 and Gadget 10 − 2; the service gets no stock row at all.
        Assert.Equal("47", Stock("Widget"))
        Assert.Equal("8", Stock("Gadget"))
        Assert.Equal("", Query("SELECT * FROM items_qty WHERE ItemID = 3"))
        Assert.Equal("1", GridInvoices())
        ' Saving moved the next number on from 1 to 2.
        Assert.Equal("2", Ui.Ask(Function() GetSetting("NextSalesInvNum")))
    End Sub

    <Fact>
    Public Sub AScanOfAListedItemKeepsThePriceGivenToItsLine()
        StartWithStock()
        NewInvoice(Sub(f)
                       Modal(Of DialogInvItemSearch)(Sub() f.btnAddItem.PerformClick(),
                                                     Sub(d)
                                                         d.txtItemName.Text = "Gadget"
                                                         d.btnSearch.PerformClick()
                                                         ' The price typed in the search, 45, replaces the
                                                         ' list price of 50 for this line.
                                                         d.txtPrice.Value = 45
                                                         d.btnAdd.PerformClick()
                                                     End Sub)
                       f.txtBarcode.Focus()
                       SendKeys.SendWait("2002")
                       SendKeys.SendWait("{ENTER}")
                       ' Scanning the same barcode adds to the existing line instead of making a
                       ' new one, at its price of 45: 2 × 45 = 90.
                       Assert.Equal("$90.00", f.ListItems.Items(0).SubItems(5).Text)
                       f.ListItems.Items(0).Selected = True
                       Modal(Of DialogInvEditItem)(Sub() f.btnEditItem.PerformClick(),
                                                   Sub(d)
                                                       ' After the line's price is edited to 40, a third
                                                       ' scan gives 3 × 40 = 120, so a scan follows the
                                                       ' line's current price, not the item's.
                                                       d.txtPrice.Value = 40
                                                       d.btnOK.PerformClick()
                                                   End Sub)
                       f.txtBarcode.Focus()
                       SendKeys.SendWait("2002")
                       SendKeys.SendWait("{ENTER}")
                       Assert.Equal("3", f.ListItems.Items(0).SubItems(0).Text)
                       Assert.Equal("$120.00", f.ListItems.Items(0).SubItems(5).Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TotalsTakeDiscountShippingPaidItemTaxAndSecondaryTax()
        StartWithStock()
        NewInvoice(Sub(f)
                       AddLine(f, "Gadget", 1)
                       AddLine(f, "Widget", 3)
                       ' Removing a line takes it out of the totals.
                       f.ListItems.Items(0).Selected = True
                       f.btnRemoveItem.PerformClick()
                       AddLine(f, "Gadget", 2)
                       ' A discount given as a percentage string, shipping 15 and paid 100;
                       ' CalculateGrandTotal is called directly so the labels are read after a
                       ' recalculation.
                       f.txtDiscount.Text = "10%"
                       f.txtShipping.Value = 15
                       f.txtPaid.Value = 100
                       f.CalculateGrandTotal()
                       ' 166 + 15 shipping + 5% of 166 - 10% of 166
                       Assert.Equal("$166.00", f.LblTotal.Text)
                       ' 5% of 166 is 8.30 and 10% of 166 is 16.60, so 166 + 15 + 8.30 − 16.60 =
                       ' 172.70.
                       Assert.Equal("$8.30", f.LblSecTax.Text)
                       Assert.Equal("$172.70", f.LblGrandTotal.Text)
                       Press(f.ToolSave)
                   End Sub)
        ' Owning is paid minus grand total, 100 − 172.7 = −72.7; TotalPurchase is cost, 3 × 12 + 2
        ' × 30 = 96; TotalProfit is 172.7 − 96 = 76.7. The discount is stored as 10, without its
        ' percent sign.
        Assert.Equal("10,166,15,8.3,172.7,100,-72.7,96,76.7", Query("SELECT Discount,Total,Shipping,SecTax,GrandTotal,Paid,Owning,TotalPurchase,TotalProfit FROM sales"))
    End Sub

    <Fact>
    Public Sub NewInvoiceButtonClearsTheFormForTheNextNumberWithoutTheCustomer()
        StartWithStock()
        NewInvoice(Sub(f)
                       PickCustomer(f, "Ann")
                       AddLine(f, "Widget", 1)
                       ' New Invoice asks first (the message checked at the end), then empties the
                       ' lines and the customer; the number stays 1 because nothing has been saved
                       ' yet.
                       Press(f.ToolNewInv)
                       Assert.Equal(0, f.ListItems.Items.Count)
                       Assert.Equal("", f.txtFirstName.Text)
                       Assert.Equal("1", f.txtInvNumber.Text)
                       AddLine(f, "Gadget", 1)
                       Press(f.ToolSave)
                   End Sub)
        Assert.Contains("Create new invoice?", Ui.Messages.Last())
        ' The invoice saved after the clear has no customer (id 0) and holds only Gadget, item 2.
        Assert.Equal("1,0,2", Query("SELECT InvNum,CustomerID,(SELECT ItemID FROM sales_items) FROM sales"))
    End Sub

    <Fact>
    Public Sub UpdateInvoiceMovesStockByTheChange()
        StartWithStock()
        ' Invoice 1 takes Widget to 47 and Gadget to 8 before the update.
        SaveInvoice(Now.Date, "Widget", 3, "Gadget", 2)
        ' Edit opens invoice 1, the only row, in the same form under an Update title.
        Ui.Run(Sub() Modal(Of FrmSalesInvoice)(Sub() Forms.MainForm.btnEditSalesInvoice.PerformClick(),
                                                Sub(f)
                                                    Assert.Equal("Update Invoice #1", f.Text)
                                                    f.ListItems.Items(0).Selected = True
                                                    Modal(Of DialogInvEditItem)(Sub() f.btnEditItem.PerformClick(),
                                                                                Sub(d)
                                                                                    ' Widget goes from 3 to 5, and the Gadget line is
                                                                                    ' removed.
                                                                                    d.InputQty.Value = 5
                                                                                    d.btnOK.PerformClick()
                                                                                End Sub)
                                                    f.ListItems.Items(1).Selected = True
                                                    f.btnRemoveItem.PerformClick()
                                                    Press(f.ToolSave)
                                                End Sub))
        ' Stock moves by the difference: Widget 47 − 2 = 45, and Gadget's 2 go back, 8 + 2 = 10.
        Assert.Equal("45", Stock("Widget"))
        Assert.Equal("10", Stock("Gadget"))
        Assert.Equal("1,5", Query("SELECT ItemID,Qty FROM sales_items"))
    End Sub

    <Fact>
    Public Sub DeleteInvoicePutsItsStockBackAndRemovesItsRow()
        StartWithStock()
        SaveInvoice(Now.Date, "Widget", 3)
        SaveInvoice(Now.Date, "Gadget", 4)
        ' Newest first, so row 0 below is invoice 2.
        Assert.Equal("2,1", GridInvoices())
        Ui.Run(Sub()
                   Forms.MainForm.GridSalesInvoices.Rows(0).Selected = True
                   Forms.MainForm.btnDeleteSalesInvoice.PerformClick()
               End Sub)
        ' The last message names invoice 2; Gadget's 4 go back, returning it to 10, while Widget
        ' keeps invoice 1's 47.
        Assert.Contains("Invoice Number: 2", Ui.Messages.Last())
        Assert.Equal("10", Stock("Gadget"))
        Assert.Equal("47", Stock("Widget"))
        Assert.Equal("1", Query("SELECT InvNum FROM sales"))
        Assert.Equal("1", GridInvoices())
    End Sub

    <Fact>
    Public Sub ListInvoicesByPeriod()
        StartWithStock()
        ' Invoices 1 to 5 are dated today, yesterday, and 6, 20 and 90 days back, so each wider
        ' period below shows one more, older number.
        SaveInvoice(Now.Date, "Widget", 1)
        SaveInvoice(Now.Date.AddDays(-1), "Widget", 1)
        SaveInvoice(Now.Date.AddDays(-6), "Widget", 1)
        SaveInvoice(Now.Date.AddDays(-20), "Widget", 1)
        SaveInvoice(Now.Date.AddDays(-90), "Widget", 1)
        ' The item is looked up on the forms' thread: each thread has its own default MainForm.
        Dim Shown = Function(Item As Func(Of DevComponents.DotNetBar.BaseItem)) As String
                        Ui.Run(Sub() Press(Item()))
                        Return GridInvoices()
                    End Function
        Assert.Equal("1", Shown(Function() Forms.MainForm.btnSales_Today))
        Assert.Equal("2", Shown(Function() Forms.MainForm.btnSales_Yesterday))
        Assert.Equal("3,2,1", Shown(Function() Forms.MainForm.btnSales_LastWeek))
        Assert.Equal("4,3,2,1", Shown(Function() Forms.MainForm.btnSales_LastMonth))
        Assert.Equal("5,4,3,2,1", Shown(Function() Forms.MainForm.btnSales_All))
        ' A custom range from 100 to 10 days back holds only the 20-day and 90-day invoices,
        ' numbers 4 and 5.
        Ui.Run(Sub() Modal(Of DialogCustomDate)(Sub() Press(Forms.MainForm.btnSales_CustomDate),
                                                 Sub(d)
                                                     d.optDateRange.Checked = True
                                                     d.InputDateFrom.Value = Now.Date.AddDays(-100)
                                                     d.InputDateTo.Value = Now.Date.AddDays(-10)
                                                     d.btnOK.PerformClick()
                                                 End Sub))
        Assert.Equal("5,4", GridInvoices())
        ' The main window is enabled again after the custom date dialog closes.
        Assert.True(Ui.Ask(Function() Forms.MainForm.Enabled))
    End Sub

    <Fact>
    Public Sub FindInvoiceByCustomerAndEditOrDeleteIt()
        StartWithStock()
        SaveInvoice(Now.Date, "Widget", 2)
        SaveInvoice(Now.Date, "Widget", 3)
        SaveInvoice(Now.Date, "Widget", 4)
        Ui.Run(Sub() Modal(Of DialogFindSalesInvoice)(Sub() Press(Forms.MainForm.MenuFindSalesInvoice),
                                                       Sub(d)
                                                           ' The first-name search finds nothing for an unknown
                                                           ' name and all three invoices for Ann.
                                                           d.optFirstName.Checked = True
                                                           d.txtKeyword.Text = "Nobody"
                                                           d.btnSearch.PerformClick()
                                                           Assert.Equal("Found Invoices: 0", d.LblCount.Text)
                                                           d.txtKeyword.Text = "Ann"
                                                           d.btnSearch.PerformClick()
                                                           Assert.Equal("Found Invoices: 3", d.LblCount.Text)
                                                           ' Edit opens the first result, invoice 1, in the
                                                           ' invoice form, which is closed without changes.
                                                           Modal(Of FrmSalesInvoice)(Sub() d.btnEditInvoice.PerformClick(),
                                                                                     Sub(f)
                                                                                         Assert.Equal("Update Invoice #1", f.Text)
                                                                                         Press(f.ToolClose)
                                                                                     End Sub)
                                                           d.GridResult.ClearSelection()
                                                           ' Row 1 is invoice 2, the one with 3 Widgets;
                                                           ' deleting it leaves invoices 1 and 3 and puts stock
                                                           ' at 50 − 2 − 4 = 44.
                                                           d.GridResult.Rows(1).Selected = True
                                                           d.btnDeleteInvoice.PerformClick()
                                                           d.btnClose.PerformClick()
                                                       End Sub))
        Assert.Equal("1;3", Query("SELECT InvNum FROM sales"))
        Assert.Equal("44", Stock("Widget"))
        ' The main window's list is refreshed as well, newest first.
        Assert.Equal("3,1", GridInvoices())
    End Sub

    <Fact>
    Public Sub PrintFromTheInvoiceFormSavesItAndShowsTheReport()
        StartWithStock()
        Dim Shown As String = Nothing
        NewInvoice(Sub(f)
                       PickCustomer(f, "Ann")
                       AddLine(f, "Widget", 2)
                       ' Print on an unsaved invoice saves it first, which is why the title turns
                       ' to Update Invoice (1) and Widget stock drops to 48.
                       Modal(Of FrmReport)(Sub() Press(f.ToolPrint),
                                           Sub(r)
                                               ' Records the report title and the number of the
                                               ' viewer's child controls, then adds the first grid
                                               ' row's item and total.
                                               Shown = r.Text & "|" & r.ReportViewer.Controls.Cast(Of Control)().Count()
                                               Dim Grid As DataGridView = FindGrid(r)
                                               ' 2 × 20.00 plus 10% VAT gives the $44.00 total.
                                               Shown &= "|" & CStr(Grid.Rows(0).Cells("ItemName").Value) & "|" & CStr(Grid.Rows(0).Cells("Total").Value)
                                               r.Close()
                                           End Sub)
                       Assert.Equal("Update Invoice (1)", f.Text)
                       Press(f.ToolClose)
                   End Sub)
        Assert.StartsWith("Sales Invoice|", Shown)
        Assert.EndsWith("|Widget|$44.00", Shown)
        Assert.Equal("48", Stock("Widget"))
    End Sub

    ''' <summary>The report viewer's grid of the bound table.</summary>
    Friend Shared Function FindGrid(ByVal Parent As Control) As DataGridView
        ' Depth-first over the control tree: a grid that is a direct child is returned before
        ' looking deeper, and Nothing comes back when no grid is found.
        For Each c As Control In Parent.Controls
            If TypeOf c Is DataGridView Then Return DirectCast(c, DataGridView)
            Dim g As DataGridView = FindGrid(c)
            If g IsNot Nothing Then Return g
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub SetNextInvoiceNumberIsUsedByTheNextInvoice()
        StartWithStock()
        Ui.Run(Sub() Modal(Of DialogInput)(Sub() Press(Forms.MainForm.MenuSetNextInvNum),
                                            Sub(d)
                                                ' The input shows the current next number, 1 on a
                                                ' fresh database, and 500 replaces it.
                                                Assert.Equal("1", d.Input_Text.Text)
                                                d.Input_Text.Text = "500"
                                                d.OK_Button.PerformClick()
                                            End Sub))
        SaveInvoice(Now.Date, "Widget", 1)
        ' The next saved invoice takes 500, and the stored next number moves to 501.
        Assert.Equal("500", Query("SELECT InvNum FROM sales"))
        Assert.Equal("501", Ui.Ask(Function() GetSetting("NextSalesInvNum")))
    End Sub

    <Fact>
    Public Sub SavingIsRefusedForAnUsedNumberAndForTooFewItemsInStock()
        StartWithStock()
        SaveInvoice(Now.Date, "Widget", 1)
        NewInvoice(Sub(f)
                       Modal(Of DialogInvItemSearch)(Sub() f.btnAddItem.PerformClick(),
                                                     Sub(d)
                                                         d.txtItemName.Text = "Gadget"
                                                         d.btnSearch.PerformClick()
                                                         ' 11 is one more than Gadget's 10 in stock: Add
                                                         ' refuses with a message and leaves the search open,
                                                         ' so it is closed here by hand.
                                                         d.InputQty.Value = 11
                                                         d.btnAdd.PerformClick()
                                                         Assert.False(d.IsDisposed)
                                                         d.Close()
                                                     End Sub)
                       ' The refused add put no line on the invoice.
                       Assert.Equal(0, f.ListItems.Items.Count)
                       AddLine(f, "Gadget", 1)
                       ' Number 1 is already used by the invoice saved above, so this Save is
                       ' refused and the form stays open.
                       f.txtInvNumber.Text = "1"
                       Press(f.ToolSave)
                       Assert.False(f.IsDisposed)
                       Press(f.ToolClose)
                   End Sub)
        Assert.Contains(Ui.Messages, Function(m) m.StartsWith("There is no enough items for the item 'Gadget'"))
        Assert.Contains("Invoice number is currently inuse by another invoice", Ui.Messages)
        ' Only the first invoice exists, and Gadget's 10 are untouched.
        Assert.Equal("1", Query("SELECT InvNum FROM sales"))
        Assert.Equal("10", Stock("Gadget"))
    End Sub

    <Fact>
    Public Sub TheFreeEditionStopsAtTwoThousandInvoices()
        StartWithStock()
        ' The recursive query counts from 1000 to 2999, inserting 2000 rows that hold only an
        ' invoice number.
        Ui.Run(Sub() ExecuteSQL("INSERT INTO sales(InvNum) WITH RECURSIVE n(x) AS (SELECT 1000 UNION ALL SELECT x + 1 FROM n WHERE x < 2999) SELECT x FROM n"))
        Dim Refused As Boolean
        NewInvoice(Sub(f)
                       AddLine(f, "Widget", 1)
                       ' Save raises DialogUR instead of saving; the handler notes that and closes
                       ' it.
                       Modal(Of DialogUR)(Sub() Press(f.ToolSave),
                                          Sub(u)
                                              Refused = True
                                              u.Close()
                                          End Sub)
                       Press(f.ToolClose)
                   End Sub)
        Assert.True(Refused)
        ' Still 2000 rows and Widget at 50: nothing was saved or taken from stock.
        Assert.Equal("2000", Query("SELECT COUNT(*) FROM sales"))
        Assert.Equal("50", Stock("Widget"))
    End Sub

End Class
