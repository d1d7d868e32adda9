' Exercises items and stock through the main window, the Inventory menu and the toolbar.
' StartWithStock seeds warehouses, a tax, three items and their stock rows, then starts the
' program again on that database so its screens load the seed. Tests queue dialog handlers
' innermost first and trigger the outer button or menu inside Ui.Run. Afterwards they check both
' the screens (GridQty, StockWarning) and the tables (StockRows, ItemCount, RecordData). The
' expected strings rely on the seed's ids: warehouses 1 Main Store and 2 Back Room, locations 1
' Shelf A and 2 Bin 1, and items Hammer, Nails and Repair as 1, 2 and 3.
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 5.1–5.10: items and stock, from the main window's Inventory &amp; Services panel, the
''' Inventory menu and the toolbar, on the database the program writes.
''' </summary>
Public Class ItemTests

    ''' <summary>
    ''' Two warehouses with a location each and a 10% tax, then Hammer (12.50, 20 on Main Store /
    ''' Shelf A and 5 in Back Room / Bin 1), Nails (2 in stock, minimum 10) and the service Repair;
    ''' the program is started again on that database and its Inventory &amp; Services panel opened.
    ''' </summary>
    Friend Shared Sub StartWithStock()
        ' The first start gives a fresh database for the inserts. The second, with KeepDatabase,
        ' starts the program again on those rows so its forms load them, and only then is the
        ' Inventory panel opened.
        Session.Start()
        Ui.Run(Sub()
                   ExecuteSQL("INSERT INTO warehouses(WarehouseName) VALUES ('Main Store')")
                   ExecuteSQL("INSERT INTO warehouses(WarehouseName) VALUES ('Back Room')")
                   ExecuteSQL("INSERT INTO warehouse_locations(WarehouseID,Location) VALUES (1,'Shelf A')")
                   ExecuteSQL("INSERT INTO warehouse_locations(WarehouseID,Location) VALUES (2,'Bin 1')")
                   ' The tax percentage is stored as text with its percent sign. Hammer's TaxID
                   ' '1' points at it, while Nails and Repair carry 0.
                   ExecuteSQL("INSERT INTO taxes(TaxName,Percentage) VALUES ('VAT','10%')")
                   ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,PurchasePrice,TaxID,CategoryID,SubCategoryID,VendorID,MinStockLevel,WarrantyReturns,IsService,ExpireDate,Qty,IsActive,ExpireDateValue) VALUES ('Hammer','','111','12.5','8','1','0','0','0',5,0,0,'','',1,0)")
                   ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,PurchasePrice,TaxID,CategoryID,SubCategoryID,VendorID,MinStockLevel,WarrantyReturns,IsService,ExpireDate,Qty,IsActive,ExpireDateValue) VALUES ('Nails','','222','0.1','0.05','0','0','0','0',10,0,0,'','',1,0)")
                   ' Repair has IsService 1 and gets no items_qty row, so its stock shows as 0.
                   ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,PurchasePrice,TaxID,CategoryID,SubCategoryID,VendorID,MinStockLevel,WarrantyReturns,IsService,ExpireDate,Qty,IsActive,ExpireDateValue) VALUES ('Repair','','','30','0','0','0','0','0',5,0,1,'','',1,0)")
                   ' Hammer totals 20 + 5 = 25 over two places. Nails' 2 is below its minimum of
                   ' 10, which the warning test relies on.
                   ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (1,1,1,20,20)")
                   ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (1,2,2,5,5)")
                   ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (2,1,1,2,2)")
               End Sub)
        Session.Start(KeepDatabase:=True)
        Ui.Run(Sub() Press(Forms.MainForm.btnInventory))
    End Sub

    ''' <summary>The Qty column of the main window's item grid for that item, as shown.</summary>
    Private Shared Function GridQty(ByVal ItemName As String) As String
        ' Column 1 holds the name and column 0 the quantity as shown. Nothing comes back when no
        ' row has that name, which the delete tests assert with Assert.Null. Every caller here
        ' runs it inside Ui.Run.
        For Each Row As DataGridViewRow In Forms.MainForm.GridItems.Rows
            If CStr(Row.Cells(1).Value) = ItemName Then Return CStr(Row.Cells(0).Value)
        Next
        Return Nothing
    End Function

    ''' <summary>The item's stock rows as "warehouse/location=qty", in id order.</summary>
    Private Shared Function StockRows(ByVal ItemName As String) As String
        Return Ui.Ask(Function()
                          ' Rows are found by joining on the item's name. Ordering by the stock
                          ' row id lists them in the order they were created, so a row made later
                          ' by a transfer or a new item comes last. No rows give the empty string.
                          SQLQuery2("SELECT q.WarehouseID,q.LocationID,q.Qty FROM items_qty q, items i WHERE q.ItemID = i.ID AND i.ItemName = '" & ItemName & "' ORDER BY q.ID", "q")
                          ' Hammer's seed, for example, gives "1/1=20 2/2=5".
                          Return String.Join(" ", DS2.Tables("q").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString & "/" & r(1).ToString & "=" & r(2).ToString))
                      End Function)
    End Function

    Private Shared Function ItemCount() As Integer
        Return Ui.Ask(Function()
                          ' This counts every row of items, services included, and the seed gives
                          ' 3.
                          SQLQuery("SELECT * FROM items", "items")
                          Return CInt(RecordCount("items"))
                      End Function)
    End Function

    '''<summary>Clicks the item's row in the main window's item grid.</summary>
    Private Shared Sub SelectItem(ByVal ItemName As String)
        For Each Row As DataGridViewRow In Forms.MainForm.GridItems.Rows
            ' Setting CurrentCell makes that row current for the edit and delete steps that
            ' follow. If several rows match, the last one ends up current.
            If CStr(Row.Cells(1).Value) = ItemName Then Forms.MainForm.GridItems.CurrentCell = Row.Cells(1)
        Next
    End Sub

    Private Shared Sub Pick(ByVal Combo As ComboBox, ByVal Text As String)
        ' FindStringExact returns -1 when no entry matches, which leaves the combo with nothing
        ' selected instead of failing here.
        Combo.SelectedIndex = Combo.FindStringExact(Text)
    End Sub

    <Fact>
    Public Sub BrowseShowsEachItemWithItsStockTotal()
        StartWithStock()
        Ui.Run(Sub()
                   Press(Forms.MainForm.btnInventory)
                   Assert.True(Forms.MainForm.GridItems.Visible)
                   Assert.Equal("Item Name", Forms.MainForm.GridItems.Columns(1).HeaderText)
                   ' Hammer's 25 is the sum of its two stock rows, and Repair has none and shows
                   ' 0.
                   Assert.Equal("25", GridQty("Hammer"))
                   Assert.Equal("2", GridQty("Nails"))
                   Assert.Equal("0", GridQty("Repair"))
                   ' Row 0 is Hammer, the first seeded item, and its price is shown as currency.
                   Assert.Equal("$12.50", Forms.MainForm.GridItems.Rows(0).Cells(3).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddItemWithOpeningQuantitiesGivesTheNewItemDialogBack()
        StartWithStock()
        ' This is served by btnNewQty below, so it is queued before the new-item dialog that opens
        ' it.
        Ui.OnDialog(Of Inventory.DialogNewItemQty)(Sub(q)
                                                       Pick(q.ComboWarehouse, "Back Room")
                                                       q.ListLocation.SelectedIndex = q.ListLocation.FindStringExact("Bin 1")
                                                       q.InputQty.Value = 12
                                                       q.OK_Button.PerformClick()
                                                   End Sub)
        ' A successful new-item save here is followed by DialogMsg, which is answered with Cancel.
        ' The refused saves in later tests queue none.
        Ui.OnDialog(Of Inventory.DialogMsg)(Sub(m) m.Cancel_Button.PerformClick())
        Ui.OnDialog(Of Inventory.DialogNewItem)(Sub(d)
                                                    d.txtItemName.Text = "Saw"
                                                    d.txtBarcode.Text = "333"
                                                    d.txtSalesPrice.Value = 20
                                                    d.txtPurchasePrice.Value = 11
                                                    Pick(d.ComboTax, "VAT")
                                                    d.TabItemDetails.SelectedTabIndex = 1
                                                    d.btnNewQty.PerformClick()
                                                    ' Under Mono a nested dialog that only disposes itself leaves this one disabled.
                                                    Assert.True(d.Enabled)
                                                    ' Column 3 of the new stock row holds the quantity
                                                    ' entered in the nested dialog.
                                                    Assert.Equal("12", d.ListQty.Items(0).SubItems(3).Text)
                                                    d.btnSave.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Forms.MainForm.btnNewItem.PerformClick())
        ' The single stock row is warehouse 2 / location 2, Back Room / Bin 1, holding 12.
        Assert.Equal("2/2=12", StockRows("Saw"))
        Ui.Run(Sub()
                   Assert.Equal("12", GridQty("Saw"))
                   SQLQuery("SELECT * FROM items WHERE ItemName = 'Saw'", "items")
                   ' Values come back as stored text, so 20 instead of $20.00, and TaxID 1 is VAT.
                   Assert.Equal("20", RecordData("SalesPrice", "items"))
                   Assert.Equal("1", RecordData("TaxID", "items"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AServiceIsSavedWithoutStock()
        StartWithStock()
        Ui.OnDialog(Of Inventory.DialogMsg)(Sub(m) m.Cancel_Button.PerformClick())
        Ui.OnDialog(Of Inventory.DialogNewItem)(Sub(d)
                                                    d.txtItemName.Text = "Sharpening"
                                                    d.chkService.Checked = True
                                                    ' Ticking service hides the quantity tab, so no
                                                    ' stock row can be entered.
                                                    Assert.False(d.TabQty.Visible)
                                                    d.btnSave.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuNewItem))
        ' A service gets no items_qty row, yet the grid still lists it with 0.
        Assert.Equal("", StockRows("Sharpening"))
        Ui.Run(Sub()
                   Assert.Equal("0", GridQty("Sharpening"))
                   SQLQuery("SELECT * FROM items WHERE ItemName = 'Sharpening'", "items")
                   Assert.Equal("1", RecordData("IsService", "items"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyOrTakenItemNameIsRefused()
        StartWithStock()
        Ui.Messages.Clear()
        Ui.OnDialog(Of Inventory.DialogNewItem)(Sub(d)
                                                    ' A name of spaces only is treated as empty. The box
                                                    ' turns WhiteSmoke and, as the message check below
                                                    ' shows, no message is raised.
                                                    d.txtItemName.Text = "   "
                                                    d.btnSave.PerformClick()
                                                    Assert.Equal(System.Drawing.Color.WhiteSmoke, d.txtItemName.BackColor)
                                                    d.txtItemName.Text = "Hammer"
                                                    d.btnSave.PerformClick()
                                                    d.btnCancel.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Forms.MainForm.btnNewItem.PerformClick())
        ' There is exactly one message, for the taken name. Neither refused save added an item, so
        ' the count stays at the seeded 3.
        Assert.Equal({"Item name is already exists."}, Ui.Messages.ToArray())
        Assert.Equal(3, ItemCount())
    End Sub

    <Fact>
    Public Sub TheFreeEditionRefusesTheHundredAndFirstItem()
        StartWithStock()
        Ui.Run(Sub()
                   ' These 97 bare rows bring items from 3 to exactly 100, the limit the next save
                   ' runs into.
                   For i As Integer = 4 To 100
                       ExecuteSQL("INSERT INTO items(ItemName,MinStockLevel,IsService) VALUES ('Item " & i & "',0,0)")
                   Next
               End Sub)
        Dim Shown As String = Nothing
        Ui.OnDialog(Of Inventory.DialogUR)(Sub(u)
                                               Shown = u.LblDescription.Text
                                               u.btnClose.PerformClick()
                                           End Sub)
        Ui.OnDialog(Of Inventory.DialogNewItem)(Sub(d)
                                                    d.txtItemName.Text = "One too many"
                                                    d.btnSave.PerformClick()
                                                    d.btnCancel.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Forms.MainForm.btnNewItem.PerformClick())
        ' The refusal comes as DialogUR instead of a message, and the item count stays at 100.
        Assert.Equal("Limited to 100 items", Shown)
        Assert.Equal(100, ItemCount())
    End Sub

    <Fact>
    Public Sub UpdateItemFromTheGridKeepsItsStock()
        StartWithStock()
        Ui.OnDialog(Of Inventory.DialogNewItem)(Sub(d)
                                                    ' Editing the current grid row opens the item dialog
                                                    ' in update mode, with Hammer's two stock rows
                                                    ' listed.
                                                    Assert.Equal("Update Item Information", d.Text)
                                                    Assert.Equal(2, d.ListQty.Items.Count)
                                                    d.txtSalesPrice.Value = 14
                                                    d.btnSave.PerformClick()
                                                End Sub)
        Ui.Run(Sub()
                   SelectItem("Hammer")
                   Forms.MainForm.btnEditItem.PerformClick()
               End Sub)
        ' The save leaves both stock rows exactly as seeded.
        Assert.Equal("1/1=20 2/2=5", StockRows("Hammer"))
        Ui.Run(Sub()
                   ' Row 0 is still Hammer, now showing the new price.
                   Assert.Equal("$14.00", Forms.MainForm.GridItems.Rows(0).Cells(3).Value)
                   SQLQuery("SELECT * FROM items WHERE ItemName = 'Hammer'", "items")
                   Assert.Equal("14", RecordData("SalesPrice", "items"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteItemTakesItsStockRowsWithIt()
        StartWithStock()
        Ui.Run(Sub()
                   SelectItem("Hammer")
                   Forms.MainForm.btnDeleteItem.PerformClick()
               End Sub)
        Ui.Run(Sub()
                   ' Hammer's row is gone from the grid while the other items stay.
                   Assert.Null(GridQty("Hammer"))
                   Assert.Equal("0", GridQty("Repair"))
               End Sub)
        Assert.Equal("", StockRows("Hammer"))
        ' Only Hammer's stock rows go, and Nails' row at 1/1 is untouched.
        Assert.Equal("1/1=2", StockRows("Nails"))
        Assert.Equal(2, ItemCount())
    End Sub

    <Fact>
    Public Sub QuickSearchFiltersTheGridOrSaysNothingWasFound()
        StartWithStock()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   With Forms.MainForm
                       ' Searching by name narrows the grid to the one matching row.
                       .optTypeItemName.Checked = True
                       .txtKeyword_Items.Text = "Nails"
                       .btnSearch_Items.PerformClick()
                       Assert.Equal(1, .GridItems.Rows.Count)
                       Assert.Equal("2", GridQty("Nails"))
                       .optTypeItemBarcode.Checked = True
                       .txtKeyword_Items.Text = "999"
                       .btnSearch_Items.PerformClick()
                       ' A barcode no item has gives strNoResult, and the grid goes back to all
                       ' three items instead of staying empty or at the previous filter.
                       Assert.Equal(3, .GridItems.Rows.Count)
                   End With
               End Sub)
        Assert.Equal({Inventory.ModLanguage.strNoResult}, Ui.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub AdvancedSearchEditsAndDeletesTheFoundItem()
        StartWithStock()
        Ui.OnDialog(Of Inventory.DialogNewItem)(Sub(d)
                                                    ' This is served by the Edit click inside the find
                                                    ' dialog and renames the found Hammer.
                                                    d.txtItemName.Text = "Claw Hammer"
                                                    d.btnSave.PerformClick()
                                                End Sub)
        Ui.OnDialog(Of Inventory.DialogFindItem)(Sub(f)
                                                     f.txtBarcode.Text = "111"
                                                     f.btnSearch.PerformClick()
                                                     ' Barcode 111 matches Hammer only.
                                                     Assert.Equal("Found Items: 1", f.LblResultCount.Text)
                                                     f.btnEditItem.PerformClick()
                                                     ' The find dialog must be usable again once the
                                                     ' nested edit dialog has closed.
                                                     Assert.True(f.Enabled)
                                                     ' Barcode 222 and minimum stock 5: no item has both.
                                                     f.txtBarcode.Text = "222"
                                                     f.InputMinStockLevel.Value = 5
                                                     f.btnSearch.PerformClick()
                                                     Assert.Equal("Found Items: 0", f.LblResultCount.Text)
                                                     ' Every box empty: all three items.
                                                     f.txtBarcode.Text = ""
                                                     ' With both boxes emptied, the minimum no longer
                                                     ' restricts the search and all three items match.
                                                     f.InputMinStockLevel.Text = ""
                                                     f.btnSearch.PerformClick()
                                                     ' Column 1 holds the names, and the renamed Hammer
                                                     ' comes first in id order.
                                                     Assert.Equal("Claw Hammer,Nails,Repair", Ui.Listed(f.GridResult, 1))
                                                     f.GridResult.ClearSelection()
                                                     ' Row 1 is Nails. The selection is cleared first so
                                                     ' only that row is deleted.
                                                     f.GridResult.Rows(1).Selected = True
                                                     f.btnDeleteItem.PerformClick()
                                                     Assert.Equal("Claw Hammer,Repair", Ui.Listed(f.GridResult, 1))
                                                     f.btnClose.PerformClick()
                                                 End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuFindItem))
        ' The delete from the find dialog removes Nails from the table, from its stock rows and
        ' from the main grid.
        Assert.Equal(2, ItemCount())
        Assert.Equal("", StockRows("Nails"))
        Ui.Run(Sub() Assert.Null(GridQty("Nails")))
    End Sub

    <Fact>
    Public Sub ReceiveStockAddsAtThePlaceChosen()
        StartWithStock()
        Ui.OnDialog(Of Inventory.DialogStockLevel)(Sub(s)
                                                       s.txtItemName.Text = "Hammer"
                                                       s.btnSearch.PerformClick()
                                                       ' Cell 0 of the result is the item's total over all
                                                       ' places, 20 + 5.
                                                       Assert.Equal("25", s.GridResult.Rows(0).Cells(0).Value)
                                                       Pick(s.ComboWarehouse, "Back Room")
                                                       Pick(s.ComboLocation, "Bin 1")
                                                       s.InputQty.Value = 7
                                                       s.btnUpdateStock.PerformClick()
                                                       ' Receiving 7 at Back Room / Bin 1 gives 25 + 7 =
                                                       ' 32.
                                                       Assert.Equal("32", s.GridResult.Rows(0).Cells(0).Value)
                                                       Ui.TypeOver(s.InputQty, "3")
                                                       s.btnUpdateStock.PerformClick()
                                                       ' Then 3 more gives 35.
                                                       Assert.Equal("35", s.GridResult.Rows(0).Cells(0).Value)
                                                       s.btnClose.PerformClick()
                                                   End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.ToolReceiveStock))
        ' Both receipts landed on the existing 2/2 row, 5 + 7 + 3 = 15, and Shelf A stays at 20.
        Assert.Equal("1/1=20 2/2=15", StockRows("Hammer"))
        Ui.Run(Sub() Assert.Equal("35", GridQty("Hammer")))
    End Sub

    <Fact>
    Public Sub ReduceStockTakesFromThePlaceChosen()
        StartWithStock()
        Ui.OnDialog(Of Inventory.DialogStockLevel)(Sub(s)
                                                       ' Opened from the Reduce Stock menu, the same dialog
                                                       ' takes stock off instead of adding it.
                                                       Assert.Equal("Reduce Stock", s.Text)
                                                       s.txtBarcode.Text = "111"
                                                       s.btnSearch.PerformClick()
                                                       Pick(s.ComboWarehouse, "Main Store")
                                                       Pick(s.ComboLocation, "Shelf A")
                                                       s.InputQty.Value = 3
                                                       s.btnUpdateStock.PerformClick()
                                                       ' 25 - 3 = 22, then 22 - 2 = 20.
                                                       Assert.Equal("22", s.GridResult.Rows(0).Cells(0).Value)
                                                       Ui.TypeOver(s.InputQty, "2")
                                                       s.btnUpdateStock.PerformClick()
                                                       Assert.Equal("20", s.GridResult.Rows(0).Cells(0).Value)
                                                       s.btnClose.PerformClick()
                                                   End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuReduceStock))
        ' Both reductions came off Shelf A, 20 - 5 = 15, and Bin 1 keeps its 5.
        Assert.Equal("1/1=15 2/2=5", StockRows("Hammer"))
        Ui.Run(Sub() Assert.Equal("20", GridQty("Hammer")))
    End Sub

    <Fact>
    Public Sub TransferStockMovesItAndKeepsTheTotal()
        StartWithStock()
        Ui.Messages.Clear()
        Ui.OnDialog(Of Inventory.DialogTransferStock)(Sub(t)
                                                          t.txtItemName.Text = "Nails"
                                                          t.btnSearch.PerformClick()
                                                          Pick(t.ComboFromWarehouse, "Main Store")
                                                          Pick(t.ComboFromLocation, "Shelf A")
                                                          Pick(t.ComboToWarehouse, "Main Store")
                                                          Pick(t.ComboToLocation, "Shelf A")
                                                          ' The same warehouse and location on both sides is
                                                          ' refused with a message, even before any quantity
                                                          ' is set.
                                                          t.btnTransferStock.PerformClick()
                                                          Pick(t.ComboToWarehouse, "Back Room")
                                                          Pick(t.ComboToLocation, "Bin 1")
                                                          t.InputQty.Value = 2
                                                          t.btnTransferStock.PerformClick()
                                                          ' Moving stock between places keeps the item's total
                                                          ' at 2.
                                                          Assert.Equal("2", t.GridResult.Rows(0).Cells(0).Value)
                                                          Pick(t.ComboFromWarehouse, "Back Room")
                                                          Pick(t.ComboFromLocation, "Bin 1")
                                                          Pick(t.ComboToWarehouse, "Main Store")
                                                          Pick(t.ComboToLocation, "Shelf A")
                                                          Ui.TypeOver(t.InputQty, "2")
                                                          t.btnTransferStock.PerformClick()
                                                          t.btnClose.PerformClick()
                                                      End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuTransferStock))
        ' There are exactly three messages: the refusal, then one success for each real transfer.
        Assert.Equal({"Can't transfer to the same warehouse and location.", "Stock Transferred Successfully", "Stock Transferred Successfully"}, Ui.Messages.ToArray())
        ' Back Room had no row for Nails: the first transfer makes one, the second empties it.
        Assert.Equal("1/1=2 2/2=0", StockRows("Nails"))
    End Sub

    ''' <summary>The Stock Level Warning tab, as "item=qty" in its order.</summary>
    Private Shared Function StockWarning() As String
        ' Column 0 holds the item name and subitem 1 its quantity.
        Return String.Join(" ", Forms.MainForm.ListStockWarning.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "=" & i.SubItems(1).Text))
    End Function

    <Fact>
    Public Sub LowStockWarningListsProductsBelowTheirMinimumOnly()
        StartWithStock()
        ' Hammer (25, minimum 5) is above it, Repair is a service.
        Ui.Run(Sub() Assert.Equal("Nails=2", StockWarning()))
        ' The list follows each save at once: a new item below its minimum, then stock received.
        Ui.OnDialog(Of Inventory.DialogMsg)(Sub(m) m.Cancel_Button.PerformClick())
        ' Screws has a minimum of 5 and no stock, so it should join the list at 0.
        Ui.OnDialog(Of Inventory.DialogNewItem)(Sub(d)
                                                    d.txtItemName.Text = "Screws"
                                                    d.InputMinStockLevel.Value = 5
                                                    d.btnSave.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Forms.MainForm.btnNewItem.PerformClick())
        ' This polls until the list matches, so the check does not depend on the refresh having
        ' finished when the run returns.
        Ui.WaitFor(Function() StockWarning() = "Nails=2 Screws=0", 5)
        Ui.OnDialog(Of Inventory.DialogStockLevel)(Sub(s)
                                                       s.txtItemName.Text = "Nails"
                                                       s.btnSearch.PerformClick()
                                                       Pick(s.ComboWarehouse, "Main Store")
                                                       Pick(s.ComboLocation, "Shelf A")
                                                       ' 2 + 8 = 10 equals Nails' minimum of 10, and an
                                                       ' item at its minimum is no longer listed.
                                                       s.InputQty.Value = 8
                                                       s.btnUpdateStock.PerformClick()
                                                       s.btnClose.PerformClick()
                                                   End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.ToolReceiveStock))
        Ui.WaitFor(Function() StockWarning() = "Screws=0", 5)
    End Sub

End Class
