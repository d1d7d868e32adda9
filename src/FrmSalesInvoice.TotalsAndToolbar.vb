#Region " Imports "

Imports DevComponents.DotNetBar

#End Region

Partial Public Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form

#Region "Totals Calculations"

    ''' <summary>
    ''' Subtracts the grand total from the amount paid, so paying 150 against a grand total of 205
    ''' shows -55, and paying 250 shows 45. GetCurrencyValue reads the number back out of the
    ''' formatted label.
    ''' </summary>
    Private Sub txtPaid_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPaid.LostFocus
        'Calculate how much is left to pay
        LblOwning.Text = txtPaid.Value - Val(GetCurrencyValue(LblGrandTotal))
    End Sub

    ''' <summary>
    ''' Reassigning the label's text raises TextChanged again. The repeat ends once
    ''' ConvertToCurrency returns the same text. Because CalculateTotal only writes LblTotal, this
    ''' handler is what passes every total change on to the grand total.
    ''' </summary>
    Private Sub LblTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTotal.TextChanged

        'convert text to currency and then calculate
        LblTotal.Text = ConvertToCurrency(LblTotal.Text)
        CalculateGrandTotal()

    End Sub

    ''' <summary>
    ''' Enter recalculates and moves focus to the item list. Moving focus away also raises
    ''' txtShipping_LostFocus, which recalculates again and refreshes the owed amount.
    ''' </summary>
    Private Sub txtShipping_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtShipping.KeyDown
        If e.KeyValue = Keys.Enter Then CalculateGrandTotal() : ListItems.Focus()
    End Sub

    ''' <summary>
    ''' Recalculates first, so the owed amount is taken from a grand total that already includes the
    ''' new shipping value.
    ''' </summary>
    Private Sub txtShipping_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShipping.LostFocus
        CalculateGrandTotal()

        'Calculate how much is left to pay
        LblOwning.Text = txtPaid.Value - Val(GetCurrencyValue(LblGrandTotal))
    End Sub

    ''' <summary>
    ''' Adds up column 5, the line total of each listed item, parsing each cell through
    ''' GetCurrencyValue. An empty list gives 0. Writing LblTotal fires LblTotal_TextChanged, which
    ''' formats the label and recalculates the grand total.
    ''' </summary>
    Public Sub CalculateTotal()
        'Calculate items totals and update the total amount
        Dim Total As Double = 0
        For i As Integer = 0 To ListItems.Items.Count - 1
            Total += GetCurrencyValue(ListItems.Items.Item(i).SubItems(5).Text)
            ' Processes pending window messages between rows so the form keeps repainting on long
            ' lists.
            Application.DoEvents()
        Next
        LblTotal.Text = Total
    End Sub

    ''' <summary>
    ''' All three amounts come from the same LblTotal value. For example, a total of 200, a 10
    ''' percent discount, SecTaxPercentage 5 and shipping 15 give a discount of 20 and an extra tax
    ''' of 10. The grand total is then 200 + 15 + 10 - 20 = 205.
    ''' </summary>
    Public Sub CalculateGrandTotal()
        'Get grand total value
        Dim DiscountAmount As Double = (GetCurrencyValue(LblTotal.Text) * PercentValue(CType(Me.txtDiscount, TextBox).Text)) / 100
        Dim SecTaxAmount As Double = (GetCurrencyValue(LblTotal.Text) * SecTaxPercentage) / 100
        ' LblSecTax is written only when the extra tax amount is positive.
        If Val(SecTaxAmount) > 0 Then
            LblSecTax.Text = SecTaxAmount
        End If
        ' Discount is taken off after shipping and extra tax are added, but it is worked out on
        ' the item total alone, so shipping is never discounted.
        Dim GrandTotal As Double = (((GetCurrencyValue(LblTotal.Text) + txtShipping.Value) + SecTaxAmount) - DiscountAmount)
        LblGrandTotal.Text = GrandTotal
    End Sub

#End Region

#Region " Buttons + Toolbar Items "


#Region " New Invoice "

    ''' <summary>
    ''' Asks for confirmation only when items are listed. It then resets the whole form to an empty
    ''' new invoice in add mode.
    ''' </summary>
    Private Sub ToolNewInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolNewInv.Click

        'Check if there were items and if user wants to clear items and create new invoice
        If ListItems.Items.Count > 0 Then
            ' VB reads this as (ShowMsg(...) = OK) = False, so any answer other than OK leaves the
            ' invoice untouched.
            If ShowMsg("All unsaved data will be lost." & vbCrLf & _
                "Create new invoice?", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OKCancel, "", False, Nothing) = _
                System.Windows.Forms.DialogResult.OK = False Then Exit Sub
        End If

        'Reset and create new invoice.

        Me.UseWaitCursor = True
        ' Blanks every text box, combo box and list box on the form, including the discount box.
        ' That is why the discount is set back to "0%" right after.
        ClearData(Me)

        'Reset the discount to 0%

        CType(Me.txtDiscount, TextBox).Text = "0%"

        'Remove the items
        ListItems.Items.Clear()

        'Reset the ID and the number
        EditInvID = 0
        ' Zero ID and number, together with EditMode False, make SaveInvoice insert a new record
        ' and run the duplicate-number check.
        EditInvNum = 0
        EditMode = False
        ' The cleared form has no customer until one is searched for again.
        InvCustomerID = 0

        'Create new form name
        Me.Text = "New Sales Invoice"

        ' Repaints the cleared form before loadMe runs.
        Me.Refresh()

        'Get the next inv number
        loadMe()

        'Select default warehouse
        ComboWarehouse.SelectedIndex = 0

        ' Focus and the wait cursor are restored only after the warehouse selection has reloaded
        ' the location list.
        ActivatedEvent()
        Me.Focus()
        Me.UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first. Each control is cleared and then its own children are
    ''' visited. The ignored control keeps its value, but its children are still cleared, because
    ''' the recursive call sits outside the check.
    ''' </summary>
    Private Sub ClearData(ByVal ParentCtrl As Control, Optional ByVal ignoreControl As Control = Nothing)
        'Clear controls text
        For Each C As Control In ParentCtrl.Controls
            ' IsNot compares references, so only that exact control instance is skipped.
            If C IsNot ignoreControl Then
                If TypeOf C Is TextBox Then
                    C.Text = ""
                ElseIf TypeOf C Is ComboBox Then
                    ' An index of -1 leaves the combo with no selection. That also raises its
                    ' SelectedIndexChanged event.
                    CType(C, ComboBox).SelectedIndex = -1
                ElseIf TypeOf C Is ListBox Then
                    CType(C, ListBox).Items.Clear()
                End If
            End If
            ' Recursing into every control reaches text boxes placed inside panels and group
            ' boxes, not just those directly on the form.
            ClearData(C, ignoreControl)
        Next
    End Sub

#End Region

#Region " Close Item "

    ''' <summary>
    ''' Closes the form without saving. Only a new invoice with listed items asks first; an invoice
    ''' opened for editing closes with no prompt.
    ''' </summary>
    Private Sub ToolClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolClose.Click

        'Check if not in edit mode and items were listed. ( if so, warn the user about the data lost )
        If EditMode = False And ListItems.Items.Count > 0 Then
            If ShowMsg("All unsaved data will be lost." & vbCrLf & _
                        "Are you sure?", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OKCancel, "", False, Nothing) = _
                        System.Windows.Forms.DialogResult.OK = False Then Exit Sub
        End If

        ' Dispose closes and releases the form, and any unsaved entries are dropped.
        Close()
    End Sub

#End Region

#Region " Save Item "


    Private Sub ToolSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolSave.Click
        'Save invoice
        SaveInvoice(True)
    End Sub

    ''' <summary>
    ''' Doubling single quotes keeps the text inside the surrounding SQL literal, so O'Brien is
    ''' written as O''Brien. Nothing is returned as it is, and concatenating it adds an empty
    ''' string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        'Double single quotes so text can be placed inside a quoted SQL literal
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True only after the full save runs. Every validation or limit failure leaves through
    ''' Exit Function, which returns False, the Boolean default. Totals are recalculated first so
    ''' that the stored figures match the listed items.
    ''' </summary>
    Private Function SaveInvoice(Optional ByVal CloseAfterSave As Boolean = True) As Boolean

        CalculateTotal()
        CalculateGrandTotal()
        ' The amount owed follows the grand total, which line edits may have changed since Paid was typed.
        LblOwning.Text = txtPaid.Value - Val(GetCurrencyValue(LblGrandTotal))

        'check registration
        If IsRegistered = False Then
            'check how many invoices were saved
            SQLQuery4("SELECT * FROM sales", "sales")
            ' Counts every saved invoice. Once the count reaches 2000, saving stops and DialogUR
            ' is shown instead.
            If RecordCount4("sales") >= 2000 Then
                If RecordCount4("sales") > 2000 Then
                    ExecuteSQL("DELETE FROM sales")  'Remove extra invoices for users that deleted their registry and reinstall
                End If
                DialogUR.Action = "invoices"
                DialogUR.ShowDialog()
                ' Nothing has been written at this point, so the invoice stays on screen
                ' unchanged.
                Exit Function
            End If
        End If

        ' Trim makes a number of only spaces count as missing. Each check highlights its own field
        ' and stops at the first problem, in the order number, warehouse, location, items.
        If Len(txtInvNumber.Text.Trim) < 1 Then
            txtInvNumber.BackColor = Color.WhiteSmoke
            txtInvNumber.Focus()
            MissingInvNum.Flash()
            Exit Function
        ElseIf IsNumeric(txtInvNumber.Text) = False Then
            ShowMsg("Please enter a valid invoice number.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            txtInvNumber.BackColor = Color.WhiteSmoke
            txtInvNumber.Focus()
            MissingInvNum.Flash()
            Exit Function
        ElseIf Len(ComboWarehouse.Text) < 1 Then
            MissingWarehouse.Flash()
            Exit Function
        ElseIf Len(ComboLocation.Text) < 1 Then
            MissingLocation.Flash()
            Exit Function
        ElseIf ListItems.Items.Count < 1 Then 'Make sure there are items listed
            ShowMsg(strNoItems, "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            TimerNoItems.Start()
            Exit Function
        End If

        'Check if shipped date checkbox was ON
        Dim ShippedDate As String
        ' When the shipped date is not ticked, the string stays Nothing and is written into the
        ' SQL as an empty quoted value.
        If InputShippedDate.LockUpdateChecked = True Then
            ' The date is turned into text using the current culture's short date format.
            ShippedDate = InputShippedDate.Value.Date
        Else
            ShippedDate = Nothing
        End If

        'Check inv number never used before (when creating
        'new item or if you have changed the item number in edit mode)
        If EditMode = False OrElse EditInvNum.ToString <> txtInvNumber.Text.Trim Then
            ' The new invoice's id is found later by this same number, so it has to be unique.
            SQLQuery("SELECT * FROM sales WHERE InvNum = '" & SqlText(txtInvNumber.Text.Trim) & "'", "sales")
            If RecordCount("sales") > 0 Then
                ShowMsg("Invoice number is currently inuse by another invoice", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
                ' Highlight the control
                txtInvNumber.BackColor = Color.WhiteSmoke
                txtInvNumber.Focus()
                MissingInvNum.Flash()
                Exit Function
            End If
        End If


        'Save -------------------------------

        'assign SQL db columnes
        Dim CustomerName, ItemName As String
        Dim InvItemID, ItemID As String
        Dim Profit, PurchasePrice As String
        Dim TotalPurchasePrice, TotalProfitValue As Double


        'Get cost price
        Dim ItemQTY As Double
        Dim ItemSellingPrice, ItemTotal, ItemTaxRate As String
        TotalPurchasePrice = 0
        ' Both running sums start at zero for each save, because the loop below only adds to them.
        TotalProfitValue = 0
        'Add items---------------------------------------------
        'Check if there are items
        For i As Integer = 0 To ListItems.Items.Count - 1

            'get item id by searching for the item name
            ItemQTY = ListItems.Items.Item(i).SubItems(0).Text
            ItemName = ListItems.Items.Item(i).SubItems(1).Text

            'Check if item exists in db (may be the user delete it during editing)
            SQLQuery3("SELECT * FROM items WHERE ItemName = '" & SqlText(ItemName) & "'", "items")
            ' Items no longer found by name add nothing to the cost, and the second loop does not
            ' store them either.
            If RecordCount3("items") > 0 Then
                'Good, the item is still there
                TotalPurchasePrice = TotalPurchasePrice + (ItemQTY * DS3.Tables("items").Rows(0).Item("PurchasePrice"))
            End If

            ' Lets the window repaint between item lookups.
            Application.DoEvents()
        Next

        'Get total profit value
        TotalProfitValue = GetCurrencyValue(LblGrandTotal.Text) - TotalPurchasePrice


        'Get customer id by searching for the customer name
        CustomerName = txtFirstName.Text.Trim & Space(1) & txtLastName.Text.Trim

        'Add a new invoice record-------------------------------------------------------
        'Check if in edit more (in edit mode you just update the item rather then insert a new record)
        'And set retreive the id of the new item
        'If in edit mode, retreive old id
        If EditMode = False Then 'add mode
            ' The column list and the value list must stay in the same order. All values are
            ' quoted except the last three, which are written as plain numbers: the date value
            ' from GetDateValue, the month and the year.
            ExecuteSQL("INSERT INTO sales(InvNum,InvDate,ShippedDate,CustomerName," & _
            "FirstName,LastName,BusinessName,Country,Address1,Address2,City,State,ZIP,Email,Phone,Fax,Discount," & _
            "Shipping_Address1,Shipping_Address2,Shipping_City,Shipping_State,Shipping_ZIP,Shipping_Country," & _
            "WarehouseID,LocationID,CustomerID,PaymentMethod,Total,Shipping,SecTax,GrandTotal,TotalPurchase,TotalProfit,Paid,Owning,Notes,InvDateFilter,InvDateMonth,InvDateYear) " & _
                         "VALUES ('" & SqlText(txtInvNumber.Text.Trim) & "','" & InputInvDate.Value.Date & "','" & ShippedDate & "','" & SqlText(CustomerName) & "','" & _
                                     SqlText(txtFirstName.Text.Trim) & "','" & _
                                     SqlText(txtLastName.Text.Trim) & "','" & _
                                     SqlText(txtBusinessName.Text) & "','" & _
                                     SqlText(txtCountry.Text) & "','" & _
                                     SqlText(txtAddress1.Text) & "','" & _
                                     SqlText(txtAddress2.Text) & "','" & _
                                     SqlText(txtCity.Text) & "','" & _
                                     SqlText(txtState.Text) & "','" & _
                                     SqlText(txtZIP.Text) & "','" & _
                                     SqlText(txtEmail.Text) & "','" & _
                                     SqlText(txtPhone.Text) & "','" & _
                                     SqlText(txtFax.Text) & "','" & _
                                     PercentValue(CType(Me.txtDiscount, TextBox).Text) & "','" & _
                                     SqlText(txtShipping_Address1.Text) & "','" & _
                                     SqlText(txtShipping_Address2.Text) & "','" & _
                                     SqlText(txtShipping_City.Text) & "','" & _
                                     SqlText(txtShipping_State.Text) & "','" & _
                                     SqlText(txtShipping_ZIP.Text) & "','" & _
                                     SqlText(txtShipping_Country.Text) & "','" & _
                                     WarehouseNameToID(ComboWarehouse.Text) & "','" & _
                                     LocationNameToID(ComboLocation.Text, ComboWarehouse.Text) & "','" & _
                                     InvCustomerID & "','" & _
                                     SqlText(ComboPaymentMethod.Text) & "','" & _
                                     GetCurrencyValue(LblTotal.Text) & "','" & _
                                     txtShipping.Value & "','" & _
                                     GetCurrencyValue(LblSecTax.Text) & "','" & _
                                     GetCurrencyValue(LblGrandTotal.Text) & "','" & _
                                     TotalPurchasePrice & "','" & _
                                     TotalProfitValue & "','" & _
                                     txtPaid.Value & "','" & _
                                     GetCurrencyValue(LblOwning.Text) & "','" & _
                                     SqlText(txtNotes.Text) & "'," & _
                                     GetDateValue(InputInvDate.Value.Date) & "," & _
                                     InputInvDate.Value.Date.Month & "," & _
                                     InputInvDate.Value.Date.Year & ")")

            'Get invoice id
            SQLQuery3("SELECT * FROM sales WHERE InvNum = '" & SqlText(txtInvNumber.Text.Trim) & "'", "sales")
            ' The new id is read back by invoice number. The duplicate check above makes that
            ' number match only this record.
            InvItemID = RecordData3("id", "sales")

            ' Val parses the saved number, so invoice 1041 sets the next suggested number to 1042.
            ' This only happens when creating an invoice, not when editing one.
            SaveSetting("NextSalesInvNum", Val(txtInvNumber.Text.Trim) + 1)
            AddLogEvent("Invoice #" & txtInvNumber.Text.Trim & " Created", LogIcon.Information)
        Else 'edit mode
            'Return cursor to old id
            InvItemID = EditInvID

            'Get current changes to the inv item and add them next time
            PostSalesInv(InvItemID, True)

            'Update the record
            ExecuteSQL("UPDATE sales SET InvNum = '" & SqlText(txtInvNumber.Text.Trim) & "', " & _
                                                        "InvDate = '" & InputInvDate.Value.Date & "', " & _
                                                        "ShippedDate = '" & ShippedDate & "', " & _
                                                        "CustomerName = '" & SqlText(CustomerName) & "', " & _
                                                        "WarehouseID = '" & WarehouseNameToID(ComboWarehouse.Text) & "', " & _
                                                        "LocationID = '" & LocationNameToID(ComboLocation.Text, ComboWarehouse.Text) & "', " & _
                                                        "FirstName = '" & SqlText(txtFirstName.Text.Trim) & "', " & _
                                                        "LastName = '" & SqlText(txtLastName.Text.Trim) & "', " & _
                                                        "BusinessName = '" & SqlText(txtBusinessName.Text) & "', " & _
                                                        "Country = '" & SqlText(txtCountry.Text) & "', " & _
                                                        "Address1 = '" & SqlText(txtAddress1.Text) & "', " & _
                                                        "Address2 = '" & SqlText(txtAddress2.Text) & "', " & _
                                                        "City = '" & SqlText(txtCity.Text) & "', " & _
                                                        "State = '" & SqlText(txtState.Text) & "', " & _
                                                        "ZIP = '" & SqlText(txtZIP.Text) & "', " & _
                                                        "Email = '" & SqlText(txtEmail.Text) & "', " & _
                                                        "Phone = '" & SqlText(txtPhone.Text) & "', " & _
                                                        "Fax = '" & SqlText(txtFax.Text) & "', " & _
                                                        "Discount = '" & PercentValue(CType(Me.txtDiscount, TextBox).Text) & "', " & _
                                                        "Shipping_Address1 = '" & SqlText(txtShipping_Address1.Text) & "', " & _
                                                        "Shipping_Address2 = '" & SqlText(txtShipping_Address2.Text) & "', " & _
                                                        "Shipping_City = '" & SqlText(txtShipping_City.Text) & "', " & _
                                                        "Shipping_State = '" & SqlText(txtShipping_State.Text) & "', " & _
                                                        "Shipping_ZIP = '" & SqlText(txtShipping_ZIP.Text) & "', " & _
                                                        "Shipping_Country = '" & SqlText(txtShipping_Country.Text) & "', " & _
                                                        "PaymentMethod = '" & SqlText(ComboPaymentMethod.Text) & "', " & _
                                                        "CustomerID = '" & InvCustomerID & "', " & _
                                                        "Notes = '" & SqlText(txtNotes.Text) & "', " & _
                                                        "Total = '" & GetCurrencyValue(LblTotal.Text) & "', " & _
                                                        "Shipping = '" & txtShipping.Value & "', " & _
                                                        "SecTax = '" & GetCurrencyValue(LblSecTax.Text) & "', " & _
                                                        "GrandTotal = '" & GetCurrencyValue(LblGrandTotal.Text) & "', " & _
                                                        "TotalPurchase = '" & TotalPurchasePrice & "', " & _
                                                        "TotalProfit = '" & TotalProfitValue & "', " & _
                                                        "Paid = '" & txtPaid.Value & "', " & _
                                                        "Owning = '" & GetCurrencyValue(LblOwning.Text) & "', " & _
                                                        "InvDateFilter = " & GetDateValue(InputInvDate.Value.Date) & ", " & _
                                                        "InvDateMonth = " & InputInvDate.Value.Date.Month & ", " & _
                                                        "InvDateYear = " & InputInvDate.Value.Date.Year & " WHERE id = " & EditInvID)

            'IF Invoice number changed then add log event
            If txtInvNumber.Text.Trim <> EditInvNum Then
                AddLogEvent("Invoice #" & EditInvNum & " has been changed to #" & txtInvNumber.Text.Trim, LogIcon.Information)
            End If
            AddLogEvent("Invoice #" & txtInvNumber.Text.Trim & " Updated", LogIcon.Information)
        End If

        'Delete saved items 
        ExecuteSQL("DELETE FROM sales_items WHERE InvID = " & EditInvID)

        'Check if there are items
        For i As Integer = 0 To ListItems.Items.Count - 1

            'get item id by searching for the item name
            ItemName = ListItems.Items.Item(i).SubItems(1).Text

            'Check if item exists in db (may be the user delete it during editing)
            SQLQuery3("SELECT * FROM items WHERE ItemName = '" & SqlText(ItemName) & "'", "items")
            ' Items deleted from the database since they were listed are left out of the saved
            ' invoice.
            If RecordCount3("items") > 0 Then
                'Good, the item is still there
                ItemID = RecordData3("id", "items")

                'Add a new item record to the invoice-------------------------------------------------------
                ItemQTY = ListItems.Items.Item(i).SubItems(0).Text
                ' The tax rate is stored exactly as shown in the list, as quoted text.
                ItemTaxRate = ListItems.Items.Item(i).SubItems(3).Text
                ' The price and line total are parsed from their display text before being stored.
                ItemSellingPrice = GetCurrencyValue(ListItems.Items.Item(i).SubItems(4).Text.ToString)
                ItemTotal = GetCurrencyValue(ListItems.Items.Item(i).SubItems(5).Text.ToString)

                'Calculate the purchase price total of the item
                PurchasePrice = RecordData3("PurchasePrice", "items") * Val(ItemQTY)

                'Calculate profit
                Profit = ItemTotal - PurchasePrice

                ' Quantity and the two ids are written as plain numbers; price, total, cost and
                ' profit are quoted.
                ExecuteSQL("INSERT INTO sales_items(InvID,ItemID,Qty,TaxRate,Price,Total,PurchasePrice,Profit,DateValue) " & _
                                            "VALUES (" & InvItemID & "," & _
                                                        ItemID & "," & _
                                                        ItemQTY & ",'" & _
                                                        SqlText(ItemTaxRate) & "','" & _
                                                        ItemSellingPrice & "','" & _
                                                        ItemTotal & "','" & _
                                                        PurchasePrice & "','" & _
                                                        Profit & "'," & _
                                                        GetDateValue(InputInvDate.Value.Date) & ")")

            End If

            ' Lets the window repaint between item inserts.
            Application.DoEvents()
        Next

        'Update Graph
        PostSalesInv(InvItemID, False)

        'Close and show the updates of the item
        MainForm.UpdateSalesInvoices()
        ' The main window's invoice list and item list are refreshed so they show this save.
        MainForm.UpdateItems() 'update item with the sales

        ' When the form stays open, SavedInvID is set so later code can find the saved record.
        If CloseAfterSave = True Then
            Close()
        Else 'Not closing after saving (used for emailing Invoice )


            ' In add mode the id is looked up again by invoice number. In edit mode the id the
            ' form was opened with is used.
            If EditMode = False Then
                ' Get the ID of the new invoice
                SQLQuery3("SELECT * FROM sales WHERE InvNum = '" & SqlText(txtInvNumber.Text.Trim) & "'", "sales")
                SavedInvID = RecordData3("id", "sales")
            Else
                SavedInvID = EditInvID
            End If

        End If

        ' Reached only when every write has been issued, in both add and edit mode.
        Return True

    End Function


#End Region

#End Region

#Region " Items List "
    ''' <summary>
    ''' Toggles the list background five times, ending on WhiteSmoke. The next tick stops the timer,
    ''' resets the counter and sets the background back to White, so each flash starts from the same
    ''' state.
    ''' </summary>
    Private Sub TimerNoItems_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerNoItems.Tick

        'Add some effect
        If cEffect >= 5 Then
            'Stop Timer
            TimerNoItems.Stop()
            'Reset Animation Counter 
            cEffect = 0
            'Reset backcolor
            ListItems.BackColor = Color.White
            Exit Sub
        End If

        'Change the backcolor to WhiteSmoke
        If ListItems.BackColor = Color.White Then
            ListItems.BackColor = Color.WhiteSmoke
        Else 'Switch back to White
            ListItems.BackColor = Color.White
        End If
        ' cEffect counts toggles across ticks and is set back to 0 when the animation ends.
        cEffect = cEffect + 1
    End Sub

#Region " Add Item "


    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        ' The item search dialog adds the chosen item to the list.
        DialogInvItemSearch.FindItem(0)
    End Sub

#End Region

#Region " Remove Item "


    ''' <summary>
    ''' Removes the selected line, moves the selection to the first remaining line or disables the
    ''' item buttons when the list is empty, then recalculates the totals.
    ''' </summary>
    Private Sub btnRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveItem.Click

        Dim SelectedItem As Integer

        'Check there is an item selected
        If ListItems.SelectedItems.Count > 0 Then

            ' TabStop on the payment combo is turned off while the line is removed and the totals
            ' are recalculated, then turned back on.
            ComboPaymentMethod.TabStop = False

            'get the selected item id before removing it
            SelectedItem = ListItems.SelectedItems(0).Index

            ' The index is read before removal because the selection is lost once the line is
            ' gone.
            ListItems.Items.Item(SelectedItem).Remove()

            'check if there are no items listed after removing the selceted item
            If ListItems.Items.Count < 1 Then
                'disable items buttons
                btnEditItem.Enabled = False
                btnRemoveItem.Enabled = False
            Else 'select the first item in the list
                ListItems.Items.Item(0).Selected = True
            End If

            ' The two buttons are disabled directly before UpdateButtons runs.
            UpdateButtons()

            'Calculate the total bill
            CalculateTotal()
            ' Both calls are needed. CalculateTotal updates the item sum, and its label change
            ' also recalculates the grand total.
            CalculateGrandTotal()
            ListItems.Focus()

            ComboPaymentMethod.TabStop = True
        End If

    End Sub

#End Region

#Region " Edit Item "


    ''' <summary>
    ''' Location names depend on the warehouse, so changing it reloads the list and picks the first
    ''' location. Setting SelectedIndex to 0 when starting a new invoice also runs this handler.
    ''' </summary>
    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboWarehouse.SelectedIndexChanged
        FillList_Locations(ComboLocation, ComboWarehouse.Text, True)
        ComboLocation.SelectedIndex = 0
    End Sub

    Private Sub btnEditItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditItem.Click
        ' Editing needs a selected line, so the dialog only opens when there is one.
        If ListItems.SelectedItems.Count > 0 Then
            DialogInvEditItem.EditListedItem(0)
        End If
    End Sub

    Private Sub ListItems_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListItems.DoubleClick
        ' Double-clicking a line opens the same editor as the edit button, with the same selection
        ' check.
        If ListItems.SelectedItems.Count > 0 Then
            DialogInvEditItem.EditListedItem(0)
        End If
    End Sub


#End Region

#End Region

End Class
