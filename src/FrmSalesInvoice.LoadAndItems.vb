Imports DevComponents.Editors.DateTimeAdv
Imports System.Threading

Partial Public Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form

    Private Sub FrmSalesInv_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ActivatedEvent()
    End Sub

    ''' <summary>
    ''' Runs on every activation, so the discount shows in percent form and the button states match
    ''' the list each time the form comes back to the front.
    ''' </summary>
    Private Sub ActivatedEvent()
        txtDiscount.Text = ToPercentage(txtDiscount)
        UpdateButtons()

        MainForm.UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Enable/Disable buttons
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateButtons()
        ' Edit and Remove need a selected row, and an empty list can have no selection, so both
        ' are turned off then.
        If ListItems.Items.Count > 0 And ListItems.SelectedItems.Count > 0 Then
            btnEditItem.Enabled = True
            btnRemoveItem.Enabled = True
        Else
            btnEditItem.Enabled = False
            btnRemoveItem.Enabled = False
        End If

        'If the ListView is empty, then change warehouse is allowed, else you need to remove all items from the list in order to change warehouse
        If ListItems.Items.Count > 0 Then
            ' Each row's stock was checked against the current warehouse and location when it was
            ' added, so these stay locked until the list is empty again.
            ComboWarehouse.Enabled = False
            ComboLocation.Enabled = False
        Else
            ComboWarehouse.Enabled = True
            ComboLocation.Enabled = True
        End If
    End Sub

    Private Sub ToolCustomerSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolCustomerSearch.Click
        ' Opens the customer search as a modal dialog, so this form waits until it closes.
        DialogInvCustomerSearch.ShowDialog()
    End Sub

    Private Sub txtBarcode_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        ' While the barcode box has focus, pressing Enter clicks btnAddFromBarcode. LostFocus
        ' removes this so Enter does nothing special in other fields.
        Me.AcceptButton = btnAddFromBarcode
    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtDiscount_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount.GotFocus
        ' Shows the bare number for editing. LostFocus puts it back into percent form and
        ' recalculates, so a discount change only counts once focus leaves the box.
        txtDiscount.Text = PercentValue(txtDiscount.Text)
    End Sub

    Private Sub txtDiscount_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount.LostFocus
        txtDiscount.Text = ToPercentage(txtDiscount)
        CalculateTotal()
        CalculateGrandTotal()
    End Sub

    Private Sub txtBarcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.TextChanged
        ' Removes the WhiteSmoke error shading from a failed add as soon as the user types again.
        If Not txtBarcode.BackColor = Color.White Then
            txtBarcode.BackColor = Color.White
        End If
    End Sub

    Private Sub btnAddFromBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFromBarcode.Click
        ' Empty and unknown barcodes get the same handling: a narrower box, grey background, focus
        ' back and the marker flashed, with the text left for correction.
        If Len(txtBarcode.Text) < 1 Then
            txtBarcode.Width = 187
            txtBarcode.BackColor = Color.WhiteSmoke
            txtBarcode.Focus()
            InvalidBarcode.Flash()
            Return
        Else
            ' Single quotes are doubled so that a barcode containing one stays inside the SQL
            ' string literal.
            SQLQuery("SELECT * FROM items WHERE Barcode = '" & Replace(txtBarcode.Text.Trim, "'", "''") & "'", "items")

            If RecordCount("items") < 1 Then
                txtBarcode.Width = 187
                txtBarcode.BackColor = Color.WhiteSmoke
                txtBarcode.Focus()
                InvalidBarcode.Flash()
                Return
            End If
        End If

        ' Found, so the marker is hidden and the box gets its normal width back before the add.
        InvalidBarcode.Visible = False
        txtBarcode.Width = 210

        ' Adds one unit by the found row's id, so scanning the same barcode again raises the
        ' existing row's quantity through AddItem's update branch.
        Dim success As Boolean = AddItem(RecordData("id", "items"), 1)

        If success = True Then
            ' Cleared only on success, so an add refused for an inactive item or missing stock
            ' keeps the barcode in the box.
            txtBarcode.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Add an item to the list of items
    ''' </summary>
    ''' <param name="ItemID">The Item ID of the selected Item you want to add</param>
    ''' <param name="Qty">Item quantity</param>
    ''' <param name="NewPrice">New item price if the user wants to change the price of this item, Default to 0 (No change)</param>
    ''' <returns>TRUE if the item was successfully added/updated else FALSE</returns>
    ''' <remarks>The item quantity can be updated/changed if it exists</remarks>
    Public Function AddItem(ByVal ItemID As Single, ByVal Qty As Long, Optional ByVal NewPrice As Double = 0) As Boolean
        ' Left at Boolean's default of False, which is what the inactive-item exit below returns.
        Dim Res As Boolean

        SQLQuery("SELECT * FROM items WHERE id = " & ItemID, "items")

        If RecordCount("items") < 1 Then
            ShowMsg("Item not found!", strError, MessageBoxIcon.Error)
            Return False
        End If

        ' Inactive items are refused with a message and no row is added or changed.
        If RecordData("IsActive", "items") <> 1 Then
            Dim ItemName As String = RecordData("ItemName", "items")
            ShowMsg("The item '" & ItemName & "' is not active.", , MessageBoxIcon.Exclamation)
            Return Res
        End If

        Dim item As ListViewItem
        Dim ItemPrice As Double
        Dim ItemTotalPrice As Double
        Dim TaxPercentage As String
        Dim TaxID As Single
        Dim TaxName As String
        Dim ItemTax As Double
        Dim TaxPercentage2 As String
        Dim ItemPrice2 As Double
        Dim ItemTotalPrice2 As Double
        Dim ItemTax2 As Double
        Dim TaxName2 As String
        Dim TaxID2 As Single

        'Check if the item is already added
        Dim ItemInList As Integer
        TaxID = 0
        ' Looks for an existing row by item name in column 1, and -1 means there is none yet.
        ItemInList = FindListItem(RecordData("ItemName", "items"), 1, ListItems)

        If ItemInList = -1 Then
            'Add item
            If Not IsAvailable(ItemID, Qty) Then
                'Not available item
                Return False
            End If

            ' The row's own text is the quantity in column 0, and the subitems follow in the order
            ' the update branch reads them back.
            item = New ListViewItem(CStr(Qty))
            item.SubItems.Add(RecordData("ItemName", "items"))
            item.SubItems.Add(RecordData("Barcode", "items"))

            TaxPercentage = 0
            TaxID = RecordData("TaxID", "items")

            ' A TaxID of 0 means no tax. A TaxID whose taxes row is gone gets the same label and
            ' also taxes at 0, because TaxPercentage stays 0.
            If TaxID = 0 Then
                item.SubItems.Add("None (0%)")
                TaxPercentage = 0
            Else
                ' Uses the numbered query set, so the items row read through RecordData is still
                ' current for the SalesPrice read below.
                SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")

                If RecordCount3("taxes") < 1 Then
                    'Tax deleted?
                    item.SubItems.Add("None (0%)")
                Else
                    TaxName = RecordData3("TaxName", "taxes")
                    TaxPercentage = RecordData3("Percentage", "taxes")
                    item.SubItems.Add(TaxName & " (" & TaxPercentage & ")")
                End If
            End If

            ' A NewPrice of 0 means keep the stored SalesPrice, so an override of exactly 0 cannot
            ' be given.
            If NewPrice = 0 Then
                'Current sales price
                ItemPrice = RecordData("SalesPrice", "items")
            Else
                'New price
                ItemPrice = NewPrice
            End If
            ' Example: a price of 20 with a 10 percent tax gives ItemTax 2, and for Qty 3
            ' ItemTotalPrice is (20 + 2) × 3 = 66.
            ItemTax = ItemPrice * PercentValue(TaxPercentage) / 100
            ItemTotalPrice = (ItemPrice + ItemTax) * Qty

            item.SubItems.Add(ConvertToCurrency(ItemPrice))
            item.SubItems.Add(ConvertToCurrency(ItemTotalPrice))
            item.Tag = ItemPrice

            ListItems.Items.Add(item)
            UpdateButtons()

        Else
            'Update item
            If Not IsAvailable(ItemID, Qty + ListItems.Items(ItemInList).SubItems(0).Text) Then
                'Not available item
                Return False
            End If

            ' Stock was just checked for the combined quantity, so adding 2 to a row of 3 asks for
            ' 5. Here the string column plus the Long is added as numbers and stored as "5", not
            ' "32".
            ListItems.Items(ItemInList).SubItems(0).Text += Qty

            TaxPercentage2 = 0
            ' The tax is read again on every add, so a tax change made since the row was first
            ' added applies to the whole row.
            TaxID2 = RecordData("TaxID", "items")

            If TaxID2 = 0 Then
                ListItems.Items(ItemInList).SubItems(3).Text = "None (0%)"
                TaxPercentage2 = 0
            Else
                SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID2, "taxes")

                If RecordCount3("taxes") < 1 Then
                    'Tax deleted?
                    ListItems.Items(ItemInList).SubItems(3).Text = "None (0%)"
                Else
                    TaxName2 = RecordData3("TaxName", "taxes")
                    TaxPercentage2 = RecordData3("Percentage", "taxes")
                    ListItems.Items(ItemInList).SubItems(3).Text = TaxName2 & " (" & TaxPercentage2 & ")"
                End If
            End If

            If NewPrice = 0 Then
                'Current row price, else current sales price
                If TypeOf ListItems.Items(ItemInList).Tag Is Double Then
                    ItemPrice2 = CDbl(ListItems.Items(ItemInList).Tag)
                Else
                    ItemPrice2 = RecordData("SalesPrice", "items")
                End If
            Else
                'New price
                ItemPrice2 = NewPrice
            End If
            ListItems.Items(ItemInList).Tag = ItemPrice2
            ItemTax2 = ItemPrice2 * PercentValue(TaxPercentage2) / 100
            ' The line total is rebuilt from the new unit price times the full row quantity, so a
            ' NewPrice given on a later add also reprices the units added earlier.
            ItemTotalPrice2 = (ItemPrice2 + ItemTax2) * ListItems.Items(ItemInList).SubItems(0).Text
            ListItems.Items(ItemInList).SubItems(4).Text = ConvertToCurrency(ItemPrice2)
            ListItems.Items(ItemInList).SubItems(5).Text = ConvertToCurrency(ItemTotalPrice2)
        End If

        ' Both totals are refreshed after every add or update, with CalculateTotal running first.
        CalculateTotal()
        CalculateGrandTotal()

        Return True
    End Function

    ''' <summary>
    ''' Check if an item is available
    ''' </summary>
    ''' <param name="ItemID">The Item ID of the selected item you want to check</param>
    ''' <param name="Qty">Item quantity</param>
    ''' <returns>TRUE if available else FALSE</returns>
    ''' <remarks></remarks>
    Public Function IsAvailable(ByVal ItemID As Single, ByVal Qty As String) As Boolean
        ' One items_qty row for this item, warehouse and location with Qty at least the requested
        ' amount is enough. Warehouse and location are resolved from the combo texts, and the
        ' numbered query set leaves the items result that AddItem reads from untouched. A service
        ' has no stock rows and is always available.
        If QueryTable("SELECT ID FROM items WHERE ID = ? AND IsService = 1", "items", ItemID).Rows.Count > 0 Then Return True
        SQLQuery4("SELECT * FROM items_qty WHERE ItemID = " & ItemID _
                 & " AND WarehouseID = " & WarehouseNameToID(ComboWarehouse.Text) _
                 & " AND LocationID = " & LocationNameToID(ComboLocation.Text, ComboWarehouse.Text) _
                 & " AND Qty >= " & Qty, "items_qty")

        If RecordCount4("items_qty") > 0 Then
            'Item available
            Return True
        Else
            ' The item is looked up only to name it in the message, and the result is False either
            ' way.
            SQLQuery4("SELECT * FROM items WHERE id = " & ItemID, "items")

            If RecordCount4("items") > 0 Then
                Dim ItemName As String = RecordData4("ItemName", "items")
                ShowMsg("There is no enough items for the item '" & ItemName & "' in the current warehouse/location" + _
                        " for this item. To add this item first increase the total number in the warehouse/location.", , MessageBoxIcon.Exclamation)

            Else
                'Item not found, very very rare case
                ShowMsg("There is no enought items in the current warehouse/location for this item. To add this item first increase the total number in the warehouse/location.", , MessageBoxIcon.Exclamation)

            End If
        End If

        Return False
    End Function

    Private Sub FillPaymentMethod()
        ' Fills the list only while it is empty, so repeated calls add no duplicates, then selects
        ' the first method when any exist.
        If ComboPaymentMethod.Items.Count < 1 Then
            FillList_PaymentMethod(ComboPaymentMethod)
        End If

        If ComboPaymentMethod.Items.Count > 0 Then
            ComboPaymentMethod.SelectedIndex = 0
        End If
    End Sub

    Private Sub FrmSalesInv_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' These values live outside this form, and resetting them makes the next invoice form open
        ' in new mode with no customer.
        EditInvID = 0
        EditInvNum = 0
        InvCustomerID = 0
        cEffect = 0
        EditMode = False
        IsFormLoaded = False

        Dispose()
    End Sub

    Private Sub FrmSalesInv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadMe()


        ' The stored state defaults to 2. Only 0 (Normal) and 2 (Maximized) are applied, so any
        ' other stored value leaves the designer's state.
        Dim State As Integer = Val(GetRegVar("InvWindowState", 2))

        If State = 0 Or State = 2 Then
            Me.WindowState = State
        End If

        ' Set only after loading and sizing have finished.
        IsFormLoaded = True
    End Sub

    Private Sub loadMe()
        ' Any failing step is skipped and the next one runs, so one bad setting or empty list does
        ' not stop the remaining defaults.
        On Error Resume Next

        ' In edit mode this block is skipped, so the number, date, totals, shipping and paid
        ' values are not reset.
        If EditMode = False Then
            'New Mode
            txtInvNumber.Text = GetSetting("NextSalesInvNum")
            ' Warehouses are filled only when the list is empty, and locations are cleared first
            ' so none from an earlier fill remain.
            If ComboWarehouse.Items.Count < 1 Then
                ComboLocation.Items.Clear()
                FillList_Warehouse(ComboWarehouse, True)
                If ComboWarehouse.Items.Count > 0 Then ComboWarehouse.SelectedIndex = 0
            End If
            FillPaymentMethod()

            If InputInvDate.IsEmpty = True Then InputInvDate.Value = Now.Date

            LblTotal.Text = 0
            LblSecTax.Text = 0
            LblGrandTotal.Text = 0
            LblOwning.Text = 0
            txtShipping.Value = 0
            txtPaid.Value = 0

        End If

        ' Both settings must be 1, and otherwise SecTaxPercentage keeps whatever value it already
        ' held.
        If GetSetting("EnableSecTax") = 1 And GetSetting("ApplySecTax") = 1 Then
            SecTaxPercentage = PercentValue(GetSetting("SecTaxPercentage"))
        End If
    End Sub

    Private Sub txtPaid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPaid.KeyDown
        If e.KeyValue = 13 Then
            ' Enter sets LblOwning to paid minus grand total, so paying 100 on 120 gives -20 and
            ' paying 150 gives 30. Focus then moves to the item list.
            LblOwning.Text = (txtPaid.Value) - (Val(GetCurrencyValue(LblGrandTotal)))
            ListItems.Focus()
        End If
    End Sub

End Class
