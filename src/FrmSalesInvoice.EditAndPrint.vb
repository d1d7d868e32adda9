Imports DevComponents.DotNetBar

Partial Public Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form

    Private Sub ListItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListItems.SelectedIndexChanged
        UpdateButtons()
    End Sub

    ''' <summary>
    ''' Typing in the number box puts its background back to white; the check skips the assignment
    ''' when it is already white.
    ''' </summary>
    Private Sub txtInvNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNumber.TextChanged
        If txtInvNumber.BackColor <> Color.White Then
            txtInvNumber.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Loads the invoice with the given number and shows the form modally. The call returns only
    ''' after the window closes, or at once if no matching sales row exists.
    ''' </summary>
    Public Sub EditRecord(ByVal InvNum As String)

        ' Single quotes are doubled so the number stays inside the SQL string literal; for example
        ' O'Neil becomes O''Neil.
        Call SQLQuery("SELECT * FROM sales WHERE InvNum = '" & Replace(InvNum, "'", "''") & "'", "sales")

        ' No matching invoice: the user is told, the form is disposed and never shown.
        If RecordCount("sales") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Me.Dispose()
            Exit Sub
        End If

        ' The warehouse and payment lists are filled before their Text values are set from the
        ' record below.
        FillList_Warehouse(ComboWarehouse, True)
        FillPaymentMethod()

        ' The invoice id is kept here because the line-item query below selects by it, and it
        ' later becomes EditInvID.
        Dim InvID As Single = RecordData("id", "sales")

        txtInvNumber.Text = InvNum
        InputInvDate.Value = RecordData("InvDate", "sales")

        ' An empty ShippedDate leaves the shipped-date input unchecked and set to midnight. Any
        ' stored date is shown with the input checked.
        If Len(RecordData("ShippedDate", "sales")) > 0 Then
            InputShippedDate.Value = RecordData("ShippedDate", "sales")
            InputShippedDate.LockUpdateChecked = True
        Else
            InputShippedDate.LockUpdateChecked = False
            InputShippedDate.Value = #12:00:00 AM#
        End If

        InvCustomerID = RecordData("CustomerID", "sales")
        ComboWarehouse.Text = WarehouseIDToName(RecordData("WarehouseID", "sales"))
        ComboLocation.Text = LocationIDToName(RecordData("LocationID", "sales"))

        txtFirstName.Text = RecordData("FirstName", "sales")
        txtLastName.Text = RecordData("LastName", "sales")
        txtBusinessName.Text = RecordData("BusinessName", "sales")
        txtCountry.Text = RecordData("Country", "sales")
        txtAddress1.Text = RecordData("Address1", "sales")
        txtAddress2.Text = RecordData("Address2", "sales")
        txtCity.Text = RecordData("City", "sales")
        txtState.Text = RecordData("State", "sales")
        txtZIP.Text = RecordData("ZIP", "sales")
        txtEmail.Text = RecordData("Email", "sales")
        txtPhone.Text = RecordData("Phone", "sales")
        txtFax.Text = RecordData("Fax", "sales")
        txtDiscount.Text = RecordData("Discount", "sales")

        txtShipping_Address1.Text = RecordData("Shipping_Address1", "sales")
        txtShipping_Address2.Text = RecordData("Shipping_Address2", "sales")
        txtShipping_City.Text = RecordData("Shipping_City", "sales")
        txtShipping_State.Text = RecordData("Shipping_State", "sales")
        txtShipping_ZIP.Text = RecordData("Shipping_ZIP", "sales")
        txtShipping_Country.Text = RecordData("Shipping_Country", "sales")

        ComboPaymentMethod.Text = RecordData("PaymentMethod", "sales")
        txtNotes.Text = RecordData("Notes", "sales")

        ' Only the three labels that have TextChanged handlers below are reformatted through
        ' ConvertToCurrency. LblTotal shows the stored text as it is.
        LblTotal.Text = RecordData("Total", "sales")
        txtShipping.Value = RecordData("Shipping", "sales")
        LblSecTax.Text = RecordData("SecTax", "sales")
        LblGrandTotal.Text = RecordData("GrandTotal", "sales")
        txtPaid.Value = RecordData("Paid", "sales")
        LblOwning.Text = RecordData("Owning", "sales")

        Dim ListItem As ListViewItem

        Dim TotalItems As Integer
        Dim Item_ID As Single
        Dim Item_Qty As Double
        Dim Item_Name As String
        Dim Item_TaxRate As String
        Dim Item_Barcode As String
        Dim Item_Price As String
        Dim Item_Total As String

        SQLQuery("SELECT * FROM sales_items WHERE InvID = " & InvID, "sales_items")

        TotalItems = RecordCount("sales_items")

        If TotalItems > 0 Then

            Dim I As Integer
            ' Each sales_items row becomes one list line. Price and Total pass through
            ' ConvertToCurrency, while Qty and TaxRate are shown as stored.
            For I = 0 To TotalItems - 1

                Item_ID = DS.Tables("sales_items").Rows(I).Item("ItemID")
                Item_Qty = DS.Tables("sales_items").Rows(I).Item("Qty")
                Item_TaxRate = DS.Tables("sales_items").Rows(I).Item("TaxRate")
                Item_Price = ConvertToCurrency(DS.Tables("sales_items").Rows(I).Item("Price").ToString)
                Item_Total = ConvertToCurrency(DS.Tables("sales_items").Rows(I).Item("Total").ToString)

                'Get Single Item Detail
                SQLQuery2("SELECT * FROM items WHERE id = " & Item_ID, "items")

                If RecordCount2("items") > 0 Then
                    Item_Name = RecordData2("ItemName", "items")
                    Item_Barcode = RecordData2("Barcode", "items")
                Else
                    Item_Name = "[DELETED ITEM]"
                    Item_Barcode = Nothing
                End If

                'Now Add this single item to the list (ListItems)
                ListItem = New ListViewItem(Item_Qty)
                ListItem.SubItems.Add(Item_Name)
                ListItem.SubItems.Add(Item_Barcode)
                ListItem.SubItems.Add(Item_TaxRate)
                ListItem.SubItems.Add(Item_Price)
                ListItem.SubItems.Add(Item_Total)
                ListItems.Items.Add(ListItem)

                ' Lets the window process pending messages between rows while long invoices load.
                Application.DoEvents()

            Next

        End If

        ' The edit state is set only after the fields and lines are filled, so ToolPrint_Click
        ' treats the loaded invoice as an update.
        EditInvID = InvID
        EditInvNum = InvNum
        EditMode = True

        Me.Text = "Update Invoice #" & InvNum
        ToolSave.Text = "Update"
        ToolClose.Text = "Close"

        ' Any exception raised while the dialog is open disposes the form instead of propagating
        ' to the caller.
        Try
            Me.ShowDialog()
        Catch ex As Exception
            Me.Dispose()
        End Try

    End Sub

    Private Sub ToolAddGroupItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAddGroupItems.Click
        DialogAddGroupItems.ShowDialog()
    End Sub

    ''' <summary>
    ''' Every assignment to this label, including the stored value set in EditRecord, is rewritten
    ''' as currency text.
    ''' </summary>
    Private Sub LblSecTax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSecTax.TextChanged
        LblSecTax.Text = ConvertToCurrency(LblSecTax.Text)
    End Sub

    Private Sub LblGrandTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblGrandTotal.TextChanged
        LblGrandTotal.Text = ConvertToCurrency(LblGrandTotal.Text)
    End Sub

    Private Sub LblOwning_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblOwning.TextChanged
        LblOwning.Text = ConvertToCurrency(LblOwning.Text)
    End Sub

    ''' <summary>
    ''' Printing always saves first and prints only if SaveInvoice(False) returns True. A failed
    ''' save prints nothing.
    ''' </summary>
    Private Sub ToolPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolPrint.Click

        If Not EditMode Then

            'New Mode
            If SaveInvoice(False) Then

                EditInvID = SavedInvID
                EditInvNum = txtInvNumber.Text.Trim
                EditMode = True

                ' The title uses parentheses here, while EditRecord titles a loaded invoice with
                ' "#".
                Me.Text = "Update Invoice (" & txtInvNumber.Text.Trim & ")"
                ToolSave.Text = "Update"
                ToolClose.Text = "Close"

                PrintSalesInvoice(SavedInvID, False)

            End If

        Else

            ' In edit mode the invoice is saved again before each print, so the printout reflects
            ' current edits under EditInvID.
            If SaveInvoice(False) Then
                PrintSalesInvoice(EditInvID, False)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Remembers the window state whenever the form resizes.
    ''' </summary>
    Private Sub FrmSalesInvoice_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Resizes that happen before IsFormLoaded is True are ignored, so only states reached by
        ' the user are stored.
        If Not IsFormLoaded Then
            Exit Sub
        End If

        ' The state is stored as its enum number: Normal is 0, Minimized is 1 and Maximized is 2.
        SetRegVar("InvWindowState", CInt(Me.WindowState))

    End Sub

End Class
