''' <summary>
''' A modal search dialog for choosing one item, filtered by item name, description, barcode,
''' category and sub-category. Search builds a query whose results land in the DS3 "items" table,
''' which is bound to the grid and reformatted for display. Picking a row fills the price, tax label
''' and a tax-inclusive total. Add hands the item id, quantity and price to the sales invoice or the
''' item group, depending on FormId, which FindItem sets before showing the dialog. Which button
''' Enter triggers changes with focus: the filter fields trigger Search, and the quantity and price
''' fields trigger Add.
''' </summary>
Public Class DialogInvItemSearch

    ''' <summary>
    ''' Set only by FindItem; 0 sends the chosen item to FrmSalesInvoice and any other value sends
    ''' it to DialogNewItemGroup.
    ''' </summary>
    Private FormId As Integer

    Private Sub DialogInvItemSearch_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub


    Private Sub DialogInvItemSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FillCategories()
        LblTotal.Text = ConvertToCurrency(0)
    End Sub

    Private Sub FillCategories()
        ' Each combo is filled only while empty, so it never gets duplicate entries; index 0 is
        ' always the "All" placeholder, which every later SelectedIndex > 0 check treats as no
        ' filter.
        If ComboCategory.Items.Count < 1 Then
            ComboCategory.Items.Add("All Categories")
            ComboCategory.SelectedIndex = 0
            FillList_Category(ComboCategory, False, False)
        End If

        If ComboSubCategory.Items.Count < 1 Then
            ComboSubCategory.Items.Add("All Sub-Categories")
            ComboSubCategory.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCategory.GotFocus
        ' Enter runs the search while a filter field has focus; the matching LostFocus handlers
        ' clear this again.
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub ComboCategory_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCategory.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub ComboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCategory.SelectedIndexChanged
        ' Either way the sub-category list is rebuilt with its placeholder selected, so a
        ' sub-category from the previous category cannot stay chosen.
        If ComboCategory.SelectedIndex > 0 Then
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")
            FillList_SubCategory(ComboSubCategory, ComboCategory.Text, False, False)
            ComboSubCategory.SelectedIndex = 0
        Else
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")
            ComboSubCategory.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        ' Each fragment starts with " AND " and is Nothing when unused; Nothing concatenates as
        ' empty text, so an unused filter simply drops out of the query.
        Dim CatSQL, DescriptionSQL As String

        If ComboCategory.SelectedIndex > 0 Then
            CatSQL = " AND CategoryID = '" & CategoryNameToID(ComboCategory.Text) & "'"
            ' The sub-category filter is only reachable inside the category branch, so it never
            ' applies without a category.
            If ComboSubCategory.SelectedIndex > 0 Then CatSQL = CatSQL & " AND SubCategoryID = '" & SubCategoryNameToID(ComboSubCategory.Text, ComboCategory.Text) & "'"
        Else
            CatSQL = Nothing
        End If

        If Len(txtDescription.Text) > 0 Then
            ' Quotes are doubled, so O'Brien becomes O''Brien inside the literal; the match is
            ' exact, not partial.
            DescriptionSQL = " AND Description = '" & Replace(txtDescription.Text, "'", "''") & "'"
        Else
            DescriptionSQL = Nothing
        End If

        ' Appended to CatSQL, so the barcode filter still applies when no category is chosen.
        If Len(txtBarcode.Text.Trim()) > 0 Then CatSQL = CatSQL & " AND Barcode = '" & Replace(txtBarcode.Text.Trim(), "'", "''") & "'"

        ' A blank name gives ('' = '' OR ...), which matches every row and leaves the other
        ' filters to narrow the result; "Pen" gives ('Pen' = '' OR ItemName = 'Pen'), an exact
        ' match.
        SQLQuery3("SELECT id,ItemName,Barcode,SalesPrice,TaxID FROM items WHERE ('" & Replace(txtItemName.Text.Trim(), "'", "''") & "' = '' OR ItemName = '" & Replace(txtItemName.Text.Trim(), "'", "''") & "')" & DescriptionSQL & CatSQL, "items")

        '---------------------
        If RecordCount3("items") > 0 Then
            ' Cell indexes used later (0 id, 3 price, 4 tax) follow the SELECT column order.
            GridResult.Columns.Clear()
            GridResult.DataSource = DS3.Tables("items")
            UpdateGridHeader()
            SetFoundResult(RecordCount3("items"))
            ' UpdateGridHeader has already rewritten cell 3 as currency text, so it is parsed back
            ' into a number here.
            txtPrice.Value = GetCurrencyValue(GridResult.Rows.Item(0).Cells(3).Value.ToString)
            CalcItemTotal()
            btnAdd.Enabled = True
            Me.AcceptButton = btnAdd
        Else
            btnAdd.Enabled = False
            ' Add is disabled because btnAdd_Click reads a selected row, which an empty grid does
            ' not have.
            GridResult.DataSource = Nothing
            UpdateGridHeader()
            txtPrice.Value = 0
            SetFoundResult(0)
            CalcItemTotal()
            Me.AcceptButton = btnSearch
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        End If
    End Sub

    Private Sub SetFoundResult(ByVal NewVal As Double)
        LblResultCount.Text = "Found Items: <font color='black'><b>" & NewVal & "</b></font>"
    End Sub

    Sub UpdateGridHeader()
        ' After unbinding, the grid has no columns, so five blank ones are added to give the
        ' header and width settings below indexes 0–4.
        If GridResult.Columns.Count < 1 Then
            GridResult.Columns.Add("colID", "")
            GridResult.Columns.Add("colItemName", "")
            GridResult.Columns.Add("colBarcode", "")
            GridResult.Columns.Add("colSalesPrice", "")
            GridResult.Columns.Add("colTaxRate", "")
        End If

        GridResult.Columns(0).HeaderText = "ID"
        GridResult.Columns(1).HeaderText = "Item Name"
        GridResult.Columns(2).HeaderText = "Barcode"
        GridResult.Columns(3).HeaderText = "Sales Price"
        GridResult.Columns(4).HeaderText = "Tax Rate"

        GridResult.Columns(0).Width = 60
        GridResult.Columns(1).Width = 220
        GridResult.Columns(2).Width = 120
        GridResult.Columns(3).Width = 120
        GridResult.Columns(4).Width = 120

        If GridResult.Rows.Count > 0 Then
            For i As Integer = 0 To GridResult.Rows.Count - 1
                ' Cells are overwritten in place, so cell 3 then holds currency text and cell 4 a
                ' tax name instead of an id; DoEvents keeps the form responsive on long result
                ' sets.
                GridResult.Rows.Item(i).Cells(3).Value = ConvertToCurrency(CStr(GridResult.Rows.Item(i).Cells(3).Value))
                GridResult.Rows.Item(i).Cells(4).Value = TaxIDToName(CStr(GridResult.Rows.Item(i).Cells(4).Value))
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub GridResult_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridResult.CellClick
        ' Reads the selected row rather than the clicked cell's row, so a row must be selected.
        txtPrice.Value = GetCurrencyValue(GridResult.Rows.Item(GridResult.SelectedRows.Item(0).Index).Cells(3).Value.ToString)
        LblTaxRate.Text = GridResult.Rows.Item(GridResult.SelectedRows.Item(0).Index).Cells(4).Value.ToString
        CalcItemTotal()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim ItemID As Single = GridResult.Rows.Item(GridResult.SelectedRows.Item(0).Index).Cells(0).Value
        If FormId = 0 Then
            Dim success As Boolean
            ' On False the dialog stays open for another try; the item-group path returns nothing
            ' and always closes.
            success = FrmSalesInvoice.AddItem(ItemID, InputQty.Value, txtPrice.Value)
            If success = False Then Exit Sub
        Else
            DialogNewItemGroup.AddItem(ItemID, InputQty.Value, txtPrice.Value)
        End If
        Me.Close()
    End Sub

    Private Sub InputQty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputQty.GotFocus
        Me.AcceptButton = btnAdd
    End Sub

    Private Sub InputQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputQty.LostFocus
        CalcItemTotal()
    End Sub

    Private Sub txtPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.LostFocus
        CalcItemTotal()
    End Sub

    Private Sub CalcItemTotal()
        ' With no rows nothing is computed, and LblTotal keeps its previous text.
        If GridResult.Rows.Count > 0 Then
            Dim ItemID As Single = GridResult.Rows.Item(GridResult.SelectedRows.Item(0).Index).Cells(0).Value
            ' Tax is looked up from the item id, not from the name shown in cell 4. If
            ' PercentValue gives 15, then price 100 and quantity 2 give NewVal 15 and FinalPrice
            ' (100 + 15) × 2 = 230.
            Dim ItemTax As String = GetItemTaxPercentage(ItemID)
            Dim NewVal As Double = (txtPrice.Value * PercentValue(ItemTax)) / 100
            Dim FinalPrice As Double = (txtPrice.Value + NewVal) * InputQty.Value
            LblTotal.Text = ConvertToCurrency(FinalPrice)
        End If
    End Sub

    Public Sub FindItem(ByVal Id As Integer)
        ' FormId must be set before ShowDialog, which blocks until the dialog closes.
        FormId = Id
        Me.ShowDialog()
    End Sub

    Private Sub ComboSubCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboSubCategory.GotFocus
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub ComboSubCategory_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboSubCategory.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtItemName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItemName.GotFocus
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtItemName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItemName.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtDescription_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.GotFocus
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtDescription_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtPrice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.GotFocus
        ' In the price and quantity fields Enter adds the item; leaving either field only
        ' recomputes the total and leaves Add as the accept button.
        Me.AcceptButton = btnAdd
    End Sub

End Class
