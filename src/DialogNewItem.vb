Public Class DialogNewItem
    Dim EditMode As Boolean = False ' Basically if we are creating a new item or updating an existing one: which is default to false (if we create a new), or True (if we are opening this form to update an existing item).
    Dim EditItemID As Single ' holds the ID of the item we are updating.
    Dim EditItemName As String ' holds the item name so we can check if someone tries to name its updated record with a name that already exists in a different record.
    Dim EditItemBarcode As String

    Private Sub DialogNewItem_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Enables or diables the edit button depending on the selected item.
        QtyButtons()
        MainForm.UseWaitCursor = False
    End Sub

    Private Sub DialogNewItem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Resets the Edit Variables when the form closes. If the form is opened by EditRecord() sub it will set the values else it will remain Clear.
        EditItemID = Nothing
        EditItemName = Nothing
        EditItemBarcode = Nothing
        EditMode = False
        Me.Dispose()
    End Sub

    ' If save button is clicked update the current record or add a new one.
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim DialogAction As DialogResult
        Dim ItemCategoryID As String
        Dim ItemActive As String
        Dim ItemVendorID As String
        Dim ItemSubCategoryID As String
        Dim ItemExpireDate As String
        Dim ItemIsService As String
        Dim ItemMinStockLevel As Integer
        Dim ItemWarrantyReturns As Integer
        Dim ItemTaxID As String
        Dim ItemExpireDateValue As Integer

        If Len(txtItemName.Text.Trim) < 1 Then ItemNameError() : Exit Sub

        If (EditMode = False) Then ' If EditMode is false, that means there is no record to update, so we try to add it as a new record. 
            SQLQuery("SELECT * FROM items WHERE ItemName = '" & Replace(txtItemName.Text.Trim, "'", "''") & "'", "items")
            If RecordCount("items") > 0 Then ' if the ItemName already exists in the database, abort saving and show a message.
                ShowMsg("Item name is already exists.", , MessageBoxIcon.Warning) : ItemNameError() : Exit Sub
            End If
        ElseIf (EditMode = True And Not txtItemName.Text.Trim = EditItemName) Then ' If EditMode is true, that means we are editing information on a record, so we have to check if the new name doesn't already exists in the database for other records.
            SQLQuery("SELECT * FROM items WHERE ItemName = '" & Replace(txtItemName.Text.Trim, "'", "''") & "'", "items")
            If RecordCount("items") > 0 Then ' if the ItemName already exists in the database, abort saving and show a message.
                ShowMsg("Item name is already exists.", , MessageBoxIcon.Warning) : ItemNameError() : Exit Sub
            End If
        End If

        If Len(txtBarcode.Text.Trim) < 1 Then
        ElseIf (EditMode = False) Then ' If EditMode is false, that means there is no record to update, so we try to add it as a new record. 
            SQLQuery("SELECT * FROM items WHERE Barcode = '" & Replace(txtBarcode.Text.Trim, "'", "''") & "'", "items")
            If RecordCount("items") > 0 Then ' if the Barcode already exists in the database, abort saving and show a message.
                ShowMsg("Barcode is already exists.", , MessageBoxIcon.Warning) : txtBarcode.BackColor = Color.WhiteSmoke : txtBarcode.Focus() : ExistedFieldBarcode.Flash() : Exit Sub
            End If
        ElseIf (EditMode = True And Not txtBarcode.Text.Trim = EditItemBarcode) Then ' If EditMode is true, that means we are editing information on a record, so we have to check if the new barcode doesn't already exists in the database for other records.
            SQLQuery("SELECT * FROM items WHERE Barcode = '" & Replace(txtBarcode.Text.Trim, "'", "''") & "'", "items")
            If RecordCount("items") > 0 Then ' if the Barcode already exists in the database, abort saving and show a message.
                ShowMsg("Barcode is already exists.", , MessageBoxIcon.Warning) : txtBarcode.BackColor = Color.WhiteSmoke : txtBarcode.Focus() : ExistedFieldBarcode.Flash() : Exit Sub
            End If
        End If

        If Val(txtPurchasePrice.Value) > Val(txtSalesPrice.Value) Then
            DialogAction = ShowMsg("Sales price is less than purchase price. Continue?", , MessageBoxIcon.Question, MessageBoxButtons.OKCancel)
            If DialogAction = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
        End If

        ItemTaxID = TaxNameToID(ComboTax.Text)

        ItemCategoryID = CategoryNameToID(ComboCategory.Text) ' Get category ID for the selected category.
        ItemSubCategoryID = SubCategoryNameToID(ComboSubCategory.Text, ComboCategory.Text) ' Get sub-category ID for the selected sub-category (note: this is slightly different than the category as we have to take the sub-category name and the category name to get the ID).
        ItemVendorID = VendorNameToID(ComboVendor.Text) ' Get vendor ID.

        ItemIsService = chkService.CheckValue ' returns 1 if IsService


        If (InputExpireDate.LockUpdateChecked) = True Then ' If nothing is selected then ExpireDateValue returns an error, so we check if anything is selected first.
            If InputExpireDate.IsEmpty = False Then ItemExpireDate = CStr(InputExpireDate.Value) Else ItemExpireDate = ""
        Else : ItemExpireDate = ""
        End If

        If chkDeactivate.Checked = False Then ItemActive = 1 Else ItemActive = 0

        If InputMinStockLevel.IsEmpty = False Then ItemMinStockLevel = InputMinStockLevel.Value Else ItemMinStockLevel = 0
        If InputWarrantyReturns.IsEmpty = False Then ItemWarrantyReturns = InputWarrantyReturns.Value Else ItemWarrantyReturns = 0

        If InputExpireDate.IsEmpty = False Then ItemExpireDateValue = GetDateValue(InputExpireDate.Value.Date) Else ItemExpireDateValue = 0

        If (EditMode = False) Then ' if EditMode is false then obviously we creating a new record instead of updating an existing one.
            ' Save as a new record.
            ' So we have to check first if the user has exceeded their limit on the registration.
            If IsRegistered = False Then
                SQLQuery4("SELECT * FROM items", "items")
                If RecordCount4("items") >= 100 Then
                    If RecordCount4("items") > 100 Then
                        ExecuteSQL("DELETE FROM items")
                    End If
                    DialogUR.Action = "Items"
                    DialogUR.ShowDialog()
                    Exit Sub
                End If
            End If

            ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,PurchasePrice,TaxID,CategoryID,SubCategoryID,VendorID,MinStockLevel,WarrantyReturns,IsService,ExpireDate,Qty,IsActive,ExpireDateValue) VALUES ('" & Replace(txtItemName.Text.Trim(), "'", "''") & "','" & Replace(txtDescription.Text, "'", "''") & "','" & Replace(txtBarcode.Text, "'", "''") & "','" & txtSalesPrice.Value & "','" & txtPurchasePrice.Value & "','" & ItemTaxID & "','" & ItemCategoryID & "','" & ItemSubCategoryID & "','" & ItemVendorID & "'," & ItemMinStockLevel & "," & ItemWarrantyReturns & "," & ItemIsService & ",'" & ItemExpireDate & "',''," & ItemActive & "," & ItemExpireDateValue & ")")
            AddLogEvent("New item was added (Item name: " & txtItemName.Text.Trim() & ")", LogIcon.Information)
            UpdateQty()
            MainForm.UpdateItems()
            DialogAction = ShowMsg("Item has been added successfully." & vbCrLf & "Would you like to add another item?", , MessageBoxIcon.Information, MessageBoxButtons.OKCancel)
            If DialogAction = Windows.Forms.DialogResult.OK Then
                txtItemName.Clear()
                txtDescription.Clear()
                txtBarcode.Clear()
                txtSalesPrice.Value = 0
                txtPurchasePrice.Value = 0

                ComboVendor.SelectedIndex = 0
                ComboCategory.SelectedIndex = 0
                ComboSubCategory.SelectedIndex = 0
                ComboTax.SelectedIndex = 0


                InputExpireDate.Value = Nothing
                InputExpireDate.LockUpdateChecked = False
                chkProduct.Checked = True
                InputMinStockLevel.Value = 0
                InputWarrantyReturns.Value = 0
                ListQty.Items.Clear()
                txtItemName.Focus()
            Else
                Me.Close()
            End If
        Else ' EditMode is true so we are updating an existing record.
            ' Basically the same as before, except for UPDATE instead of INSERT INTO
            ' Take care to see the "EditItemID" variable inside the last sql query.
            ExecuteSQL("UPDATE items SET ItemName = '" & Replace(txtItemName.Text.Trim(), "'", "''") & "', Description = '" & Replace(txtDescription.Text, "'", "''") & "', Barcode = '" & Replace(txtBarcode.Text, "'", "''") & "', VendorID = '" & ItemVendorID & "', SalesPrice = '" & txtSalesPrice.Value & "', PurchasePrice = '" & txtPurchasePrice.Value & "', CategoryID = '" & ItemCategoryID & "', SubCategoryID = '" & ItemSubCategoryID & "', TaxID = '" & ItemTaxID & "', ExpireDate = '" & ItemExpireDate & "', IsService = " & ItemIsService & ", MinStockLevel = " & ItemMinStockLevel & ", WarrantyReturns = " & ItemWarrantyReturns & ", IsActive = " & ItemActive & ", ExpireDateValue = " & ItemExpireDateValue & " WHERE id = " & EditItemID)
            AddLogEvent("Item information updated (Item name: " & txtItemName.Text.Trim() & ")", LogIcon.Information)
            UpdateQty()
            MainForm.UpdateItems()
            Me.Close()
        End If
    End Sub

    Private Sub UpdateQty()
        Dim ItemID As Single
        Dim ItemWarehouseID As String
        Dim ItemLocationID As String
        Dim OpenQty As Double
        Dim Qty As Double

        SQLQuery("SELECT * FROM items WHERE ItemName = '" & Replace(txtItemName.Text.Trim, "'", "''") & "'", "items")
        ItemID = RecordData("id", "items")
        ExecuteSQL("DELETE FROM items_qty WHERE ItemID = " & ItemID)
        If ListQty.Items.Count > 0 Then
            For i As Integer = 0 To ListQty.Items.Count - 1
                ItemWarehouseID = WarehouseNameToID(ListQty.Items.Item(i).SubItems.Item(0).Text)
                ItemLocationID = LocationNameToID(ListQty.Items.Item(i).SubItems.Item(1).Text, ListQty.Items.Item(i).SubItems.Item(0).Text)
                OpenQty = CDbl(ListQty.Items.Item(i).SubItems.Item(2).Text)
                Qty = CDbl(ListQty.Items.Item(i).SubItems.Item(3).Text)
                ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (" & ItemID & "," & ItemWarehouseID & "," & ItemLocationID & "," & OpenQty & "," & Qty & ")")
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub ItemNameError()
        TabItemDetails.SelectedTabIndex = 0
        txtItemName.BackColor = Color.WhiteSmoke : txtItemName.Width = 551 : EmptyItemName.Flash() : txtItemName.Focus() ' Here we use some convoluted method for warning the user that the box is empty
    End Sub

    Private Sub txtItemName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemName.TextChanged
        If txtItemName.BackColor <> Color.White Then txtItemName.BackColor = Color.White

    End Sub

    Private Sub FillLists()
        If ComboVendor.Items.Count < 1 Then FillList_Vendors(ComboVendor, True, True)
        If ComboTax.Items.Count < 1 Then FillList_Taxes(ComboTax, True)
        If ComboCategory.Items.Count < 1 Then FillList_Category(ComboCategory, True, True)
    End Sub

    Private Sub DialogNewItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load the Vendor, Tax, and Category lists.
        FillLists()
        ToCurrency(txtSalesPrice)
        ToCurrency(txtPurchasePrice)
    End Sub

    Public Sub EditRecord(ByVal ItemName As String)
        SQLQuery("SELECT * FROM items WHERE ItemName = '" & Replace(ItemName, "'", "''") & "'", "items")
        If RecordCount("items") < 1 Then ' If no record found.
            MainForm.UseWaitCursor = False
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Me.Dispose()
            Exit Sub
        End If
        FillLists()
        EditItemID = RecordData("id", "items")
        EditItemName = RecordData("ItemName", "items")
        EditItemBarcode = RecordData("Barcode", "items")
        txtItemName.Text = RecordData("ItemName", "items")
        txtDescription.Text = RecordData("Description", "items")
        txtBarcode.Text = RecordData("Barcode", "items")
        txtSalesPrice.Value = RecordData("SalesPrice", "items")
        txtPurchasePrice.Value = RecordData("PurchasePrice", "items")
        ComboVendor.Text = VendorIDToName(RecordData("VendorID", "items"))

        ComboCategory.Text = CategoryIDToName(RecordData("CategoryID", "items")) ' get the selected ID from database then search the list box for that ID then select it.
        ComboSubCategory.Text = SubCategoryIDToName(RecordData("SubCategoryID", "items"))

        ComboTax.Text = TaxIDToName(RecordData("TaxID", "items"))

        If Len(RecordData("ExpireDate", "items")) > 0 Then
            InputExpireDate.Value = RecordData("ExpireDate", "items")
            InputExpireDate.LockUpdateChecked = True
        Else
            InputExpireDate.Value = Nothing
            InputExpireDate.LockUpdateChecked = False
        End If


        If RecordData("MinStockLevel", "items") >= 0 Then InputMinStockLevel.Value = RecordData("MinStockLevel", "items") Else InputMinStockLevel.Text = Nothing
        If RecordData("WarrantyReturns", "items") >= 0 Then InputWarrantyReturns.Value = RecordData("WarrantyReturns", "items") Else InputWarrantyReturns.Text = Nothing

        If RecordData("IsService", "items") = 0 Then chkProduct.Checked = True Else chkService.Checked = True
        If RecordData("IsActive", "items") = 0 Then chkDeactivate.Checked = True Else chkDeactivate.Checked = False

        ' This part is for updating the qty datagrid.
        Dim i As Integer
        SQLQuery2("SELECT * FROM items_qty WHERE ItemID = " & EditItemID, "items_qty")
        If RecordCount2("items_qty") > 0 Then
            For i = 0 To CInt(RecordCount2("items_qty") - 1)
                Dim lvitm1 As ListViewItem = New ListViewItem(WarehouseIDToName(DS2.Tables("items_qty").Rows(i)("WarehouseID")))
                lvitm1.SubItems.Add(LocationIDToName(DS2.Tables("items_qty").Rows(i)("LocationID")))
                lvitm1.SubItems.Add(DS2.Tables("items_qty").Rows(i)("OpenQty"))
                lvitm1.SubItems.Add(DS2.Tables("items_qty").Rows(i)("Qty"))
                ListQty.Items.Add(lvitm1)
                Application.DoEvents()
            Next
        End If

        chkProduct.Enabled = False ' disable the product or service checkbox.
        chkService.Enabled = False

        EditMode = True
        LblTitle.Text = "Update Item Information"
        LblDescription.Text = "Item Name: " & ItemName
        Me.Text = LblTitle.Text

        btnSave.Text = "Update" ' Changes the save button to update.
        ' This blocks the main window
        Try
            Me.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkService_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkService.CheckedChanged
        If chkService.Checked = False Then Exit Sub
        TabQty.Visible = False
    End Sub

    Private Sub chkProduct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProduct.CheckedChanged
        If chkProduct.Checked = False Then Exit Sub
        TabQty.Visible = True
    End Sub

    Private Sub ComboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCategory.SelectedIndexChanged
        If Len(ComboCategory.Text) > 0 Then FillList_SubCategory(ComboSubCategory, ComboCategory.Text, True, True)
    End Sub

    Private Sub btnNewQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewQty.Click
        DialogNewItemQty.ShowDialog()
    End Sub

    Private Sub btnEditQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditQty.Click
        If ListQty.SelectedItems(0).Index < 0 Then Exit Sub
        DialogNewItemQty.UpdateItem(ListQty.SelectedItems(0).Index)
    End Sub

    Private Sub ListQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListQty.SelectedIndexChanged
        QtyButtons()
    End Sub

    Private Sub QtyButtons()
        On Error GoTo NoItem
        If ListQty.SelectedItems(0).Index < 0 Then GoTo NoItem
        If btnEditQty.Enabled = True Then Exit Sub
        btnEditQty.Enabled = True : Exit Sub
NoItem:
        If btnEditQty.Enabled = True Then btnEditQty.Enabled = False
    End Sub

    Private Sub txtBarcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.TextChanged
        If txtBarcode.BackColor <> Color.White Then txtBarcode.BackColor = Color.White
    End Sub

End Class
