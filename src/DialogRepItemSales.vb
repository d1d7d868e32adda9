''' <summary>
''' Lets the user find one item, pick a date range and build a per-customer sales report for that
''' item. btnSearch_Click builds a filtered item query from the name, description, barcode,
''' category, sub-category and vendor inputs, then shows the matches in GridResult through
''' UpdateGridHeader. btnGenerate_Click takes the selected grid row and reads that item's
''' sales_items rows in the date range. For each row it looks up the invoice's customer, and
''' AddToReport merges the rows into report_items_sales per customer before the report is generated.
''' Index 0 of every combo box is an "All ..." placeholder, and the filters treat only SelectedIndex
''' &gt; 0 as a real choice.
''' </summary>
Public Class DialogRepItemSales

    Private Sub DialogRepDateRange_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the form as it closes, so each opening of this dialog starts with fresh
        ' controls and lists.
        Me.Dispose()
    End Sub

    Private Sub DialogRepDateRange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillLists()
    End Sub

    Private Sub FillLists()
        ' The lists are filled only while empty, so running the load again does not add duplicate
        ' entries.
        If Me.ComboCategory.Items.Count < 1 Then
            Me.ComboCategory.Items.Add("All Categories")
            ' The placeholder is selected before the categories are loaded, so the selection
            ' change fires while only "All Categories" exists and resets the sub-category list.
            Me.ComboCategory.SelectedIndex = 0

            'Fill List
            ModFillFromDB.FillList_Category(ComboCategory, False, False)
        End If

        ' The sub-category list holds only its placeholder until a category is chosen.
        If Me.ComboSubCategory.Items.Count < 1 Then
            Me.ComboSubCategory.Items.Add("All Sub-Categories")
            Me.ComboSubCategory.SelectedIndex = 0
        End If

        If Me.ComboVendor.Items.Count < 1 Then
            Me.ComboVendor.Items.Add("All Vendors")

            'Fill List
            ModFillFromDB.FillList_Vendors(ComboVendor, False, False)
            ' The vendor placeholder is selected only after the vendor names are loaded.
            ComboVendor.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        'Options
        Dim Options As String

        'Category
        If ComboCategory.SelectedIndex > 0 Then
            ' The category name shown in the combo box is turned into its ID for the filter, e.g.
            ' " AND CategoryID = '<id>'".
            Options = " AND CategoryID = '" & CategoryNameToID(ComboCategory.Text) & "'"
            If ComboSubCategory.SelectedIndex > 0 Then
                ' The category name is passed together with the sub-category name to resolve the
                ' sub-category ID.
                Options = Options & " AND SubCategoryID = '" & SubCategoryNameToID(ComboSubCategory.Text, ComboCategory.Text) & "'"
            End If
        Else
            ' Nothing concatenates as an empty string, so a vendor filter can still be appended to
            ' it below.
            Options = Nothing
        End If

        'Description
        Dim oldDescription As String
        If Len(txtDescription.Text) > 0 Then
            ' The fragment starts with a closing quote and its own trailing quote comes from the
            ' main query. For name "Pen" and description "Blue" this gives ItemName = 'Pen' OR
            ' Description = 'Blue'.
            oldDescription = "' OR Description = '" & Replace(txtDescription.Text, "'", "''")
        Else
            oldDescription = Nothing
        End If

        'Vendor
        If ComboVendor.SelectedIndex > 0 Then
            Options = Options & " AND VendorID = '" & VendorNameToID(ComboVendor.Text) & "'"
        End If

        'Search Database
        SQLQuery3("SELECT ItemName,Barcode,SalesPrice,TaxID FROM items WHERE (ItemName = '" & Replace(txtItemName.Text.Trim, "'", "''") & oldDescription & "' OR Barcode = '" & Replace(txtBarcode.Text, "'", "''") & "')" & Options, "items")

        ' When there are matches, the grid is bound to the rows that were just queried.
        If RecordCount3("items") > 0 Then
            'Get Items
            GridResult.Columns.Clear()
            ' Clearing the columns first removes the unbound placeholder columns left behind by an
            ' earlier empty search.
            GridResult.DataSource = DS3.Tables("items")

            UpdateGridHeader()
            btnGenerate.Enabled = True
        Else
            'No Result
            GridResult.DataSource = Nothing
            ' With no data source the grid has no columns, so UpdateGridHeader adds empty ones to
            ' keep the headers visible.
            UpdateGridHeader()
            ' Keeps Enter bound to Search, so the user can edit the inputs and search again.
            AcceptButton = btnSearch
            btnGenerate.Enabled = False
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Works by column index, so it relies on the query selecting ItemName, Barcode, SalesPrice and
    ''' TaxID in that order.
    ''' </summary>
    Sub UpdateGridHeader()
        'Set GridResult Header
        If GridResult.Columns.Count < 1 Then
            ' Unbound placeholder columns, used only when no result is bound, so that setting
            ' headers by index does not fail.
            GridResult.Columns.Add("colItemName", "")
            GridResult.Columns.Add("colBarcode", "")
            GridResult.Columns.Add("colSalesPrice", "")
            GridResult.Columns.Add("colTaxRate", "")
        End If

        GridResult.Columns(0).HeaderText = "Item Name"
        GridResult.Columns(1).HeaderText = "Barcode"
        GridResult.Columns(2).HeaderText = "Sales Price"
        GridResult.Columns(3).HeaderText = "Tax Rate"

        GridResult.Columns(0).Width = 220
        GridResult.Columns(1).Width = 150
        GridResult.Columns(2).Width = 120
        GridResult.Columns(3).Width = 120


        'Convert Currency
        If GridResult.Rows.Count > 0 Then
            For i As Integer = 0 To GridResult.Rows.Count - 1
                ' Overwrites the price cell in place with currency text and the tax ID cell with
                ' the tax name.
                GridResult.Rows.Item(i).Cells(2).Value = ConvertToCurrency(GridResult.Rows.Item(i).Cells(2).Value)
                GridResult.Rows.Item(i).Cells(3).Value = TaxIDToName(GridResult.Rows.Item(i).Cells(3).Value)
                ' Keeps the window responsive while each row is looked up.
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub ComboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCategory.GotFocus
        ' Each search input makes Enter run the search while it has focus.
        AcceptButton = btnSearch
    End Sub

    Private Sub ComboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCategory.SelectedIndexChanged
        'Clear ComboSubCategory
        If ComboCategory.SelectedIndex > 0 Then
            ' Rebuilds the sub-category list for the newly chosen category, with the placeholder
            ' kept at index 0.
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")

            'Fill List
            ModFillFromDB.FillList_SubCategory(ComboSubCategory, ComboCategory.Text, False, False)
            ComboSubCategory.SelectedIndex = 0
        Else
            ' Choosing "All Categories" leaves only the sub-category placeholder.
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")

            ComboSubCategory.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboSubCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboSubCategory.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub txtItemName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItemName.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub txtDescription_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub txtBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub ComboVendor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboVendor.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub txtItemName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItemName.LostFocus
        ' Leaving one of these inputs removes the default button, so Enter does nothing until
        ' another search input gets focus.
        AcceptButton = Nothing
    End Sub

    Private Sub txtDescription_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.LostFocus
        AcceptButton = Nothing
    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        AcceptButton = Nothing
    End Sub

    Private Sub ComboVendor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboVendor.LostFocus
        AcceptButton = Nothing
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim ItemName As String
        Try
            ' SelectedRows(0) throws when no row is selected, and the handler reports that to the
            ' user.
            ItemName = GridResult.Rows.Item(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            UseWaitCursor = False
            ShowMsg("Please Select Item.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End Try

        ' Both dates are required, and an empty one flashes its marker and stops generation.
        If InputDateFrom.IsEmpty = True Then
            MissingDateFrom.Flash()
            Exit Sub
        End If
        If InputDateTo.IsEmpty = True Then
            MissingDateTo.Flash()
            Exit Sub
        End If

        ReportItemName = ItemName

        ' Only the date part of each picker value is kept for the report.
        ReportDateFrom = InputDateFrom.Value.Date
        ReportDateTo = InputDateTo.Value.Date

        'Clear Report Table
        ExecuteSQL("DELETE FROM report_items_sales")

        'Fill CustomerSales
        MsgBox("SELECT * FROM sales_items WHERE ItemID = " & ItemNameToID(ItemName) & " AND DateValue >= " & GetDateValue(InputDateFrom.Value.Date) & " AND DateValue <= " & GetDateValue(InputDateTo.Value.Date))

        ' Gets this item's sales lines whose DateValue lies within the chosen range, both ends
        ' included.
        SQLQuery2("SELECT * FROM sales_items WHERE ItemID = " & ItemNameToID(ItemName) & " AND DateValue >= " & GetDateValue(InputDateFrom.Value.Date) & " AND DateValue <= " & GetDateValue(InputDateTo.Value.Date), "sales_items")

        Dim RCount As Single = RecordCount2("sales_items")

        If RCount > 0 Then
            'Loop if multiple customers
            Dim aInvID As String
            Dim CFirstName As String
            Dim CLastName As String
            Dim CBusinessName As String
            Dim CQty As Double
            Dim totalQty As Double
            Dim CPrice As Double
            Dim Price As String

            ' Disabled while the loop runs, so DoEvents cannot start a second run.
            btnGenerate.Enabled = False
            For i As Double = 0 To RCount - 1
                'Read data
                aInvID = DS2.Tables("sales_items").Rows(i).Item("InvID")
                CQty = DS2.Tables("sales_items").Rows(i).Item("Qty")
                Price = DS2.Tables("sales_items").Rows(i).Item("Total")

                ' Looks up the invoice behind each sales line to find its customer.
                SQLQuery3("SELECT * FROM sales WHERE id = " & aInvID, "sales")

                ' A sales line whose invoice is not found in sales is left out of both the totals
                ' and the report.
                If RecordCount3("sales") > 0 Then
                    CFirstName = RecordData3("FirstName", "sales")
                    CLastName = RecordData3("LastName", "sales")
                    CBusinessName = RecordData3("BusinessName", "sales")

                    totalQty += CQty
                    ' Price is text and VB converts it to a number here, adding to the running
                    ' total.
                    CPrice += Price

                    AddToReport(CFirstName, CLastName, CBusinessName, CQty, Price)
                End If

                Application.DoEvents()
            Next

            ' Grand totals come from the lines that were merged into the report.
            ReportTotalSales = CPrice
            ReportTotalQty = totalQty

            FrmNewReport.GenerateReport("ItemSales", "SELECT * FROM report_items_sales", "report_items_sales")
            ' The dialog is disposed once the report has been handed off.
            Dispose()
        Else
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Keeps one report row per customer, keyed on first name, last name and business name, and
    ''' adds each new line's quantity and price to it.
    ''' </summary>
    Private Sub AddToReport(ByVal FirstName As String, ByVal LastName As String, ByVal BusinessName As String, ByVal Qty As Double, ByVal Price As String)
        'Add to Report
        Dim rFirstName As String
        Dim rLastName As String
        Dim rBusinessName As String
        rFirstName = FirstName
        rLastName = LastName
        rBusinessName = BusinessName

        ' Blank names get fixed placeholders, so all customers without names fall into one group
        ' and still match the lookup below.
        If Len(rFirstName) < 1 Then rFirstName = "-"
        If Len(rLastName) < 1 Then rLastName = "-"
        If Len(rBusinessName) < 1 Then rBusinessName = "N/A"

        SQLQuery4("SELECT * FROM report_items_sales WHERE FirstName = '" & Replace(rFirstName, "'", "''") & "' AND LastName = '" & Replace(rLastName, "'", "''") & "' AND BusinessName = '" & Replace(rBusinessName, "'", "''") & "'", "report_items_sales")

        ' Example: two lines for the same customer with Qty 2 then 3 and totals 10 then 15 first
        ' insert TotalQty 2 and TotalPrice from 10, then update the row to TotalQty 5 and
        ' TotalPrice from 25.
        If RecordCount4("report_items_sales") < 1 Then
            'Add New
            ExecuteSQL("INSERT INTO report_items_sales(FirstName,LastName,BusinessName,TotalQty,TotalPrice) VALUES ('" & Replace(rFirstName, "'", "''") & "','" & Replace(rLastName, "'", "''") & "','" & Replace(rBusinessName, "'", "''") & "'," & Qty & ",'" & ConvertToCurrency(Price) & "')")
        Else
            'Update
            Dim aTotalQty As Double = RecordData4("TotalQty", "report_items_sales") + Qty
            ' The stored price is currency text, so it is turned back into a number, added to
            ' Price and converted to currency again. Val returns 0 for text that does not start
            ' with a number.
            Dim aTotalPrice As String = ConvertToCurrency(Val(GetCurrencyValue(RecordData4("TotalPrice", "report_items_sales").ToString)) + Val(Price))

            ExecuteSQL("UPDATE report_items_sales SET TotalQty = " & aTotalQty & ", TotalPrice = '" & aTotalPrice & "' WHERE FirstName = '" & Replace(rFirstName, "'", "''") & "' AND LastName = '" & Replace(rLastName, "'", "''") & "' AND BusinessName = '" & Replace(rBusinessName, "'", "''") & "'")
        End If
    End Sub
End Class
