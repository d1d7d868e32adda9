''' <summary>
''' Implements a search dialog over the items table that filters by item name, description, category
''' and sub-category, barcode, minimum stock level and vendor. FillLists fills the combo boxes once
''' per form instance, and the category combo refills the sub-category list whenever its selection
''' changes. btnSearch_Click joins the chosen filters into one SELECT and binds the result to
''' GridResult. UpdateGridHeader then formats the columns by position. The edit and delete buttons
''' act on the item name of the selected row, and the GotFocus/LostFocus handlers bind Enter to the
''' search button while a search field has focus.
''' </summary>
Public Class DialogFindItem

    Private FormId As Integer

    Private Sub DialogInvItemSearch_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on close means a later My.Forms access builds a fresh dialog, whose empty
        ' combos FillLists then refills.
        Me.Dispose()
    End Sub

    Private Sub DialogInvItemSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillLists()
    End Sub

    Private Sub FillLists()
        ' Each combo is filled only while empty, so a second Load on the same instance does not
        ' add duplicate entries; index 0 is always the "All" entry.
        If ComboCategory.Items.Count < 1 Then
            ComboCategory.Items.Add("All Categories")
            ' Selecting index 0 raises ComboCategory_SelectedIndexChanged, which fills
            ' ComboSubCategory, so the check below finds one item and skips it.
            ComboCategory.SelectedIndex = 0
            ModFillFromDB.FillList_Category(ComboCategory, False, False)
        End If

        If ComboSubCategory.Items.Count < 1 Then
            ComboSubCategory.Items.Add("All Sub-Categories")
            ComboSubCategory.SelectedIndex = 0
        End If

        If ComboVendor.Items.Count < 1 Then
            ComboVendor.Items.Add("All Vendors")
            ModFillFromDB.FillList_Vendors(ComboVendor, False, False)
            ComboVendor.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboCategory_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCategory.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    ''' <summary>
    ''' Index 0 is "All Categories", so only a real category loads its sub-categories; either way
    ''' the list restarts at "All Sub-Categories".
    ''' </summary>
    Private Sub ComboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCategory.SelectedIndexChanged
        If ComboCategory.SelectedIndex > 0 Then
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")
            ModFillFromDB.FillList_SubCategory(ComboSubCategory, ComboCategory.Text, False, False)
            ComboSubCategory.SelectedIndex = 0
        Else
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")
            ComboSubCategory.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim CategoryQuery As String

        ' Filters are appended as " AND ..." fragments after the name clause; for example, a
        ' chosen category and sub-category give " AND CategoryID = '<id>' AND SubCategoryID =
        ' '<id>'".
        If ComboCategory.SelectedIndex > 0 Then
            CategoryQuery = _
                        " AND CategoryID = '" & _
                        ModFieldsConverter.CategoryNameToID(ComboCategory.Text) & "'"

            ' The sub-category ID is looked up together with the category name, so it is only
            ' applied when a category is chosen.
            If ComboSubCategory.SelectedIndex > 0 Then
                CategoryQuery = CategoryQuery & _
                                    " AND SubCategoryID = '" & _
                                    ModFieldsConverter.SubCategoryNameToID(ComboSubCategory.Text, ComboCategory.Text) & "'"
            End If

        Else
            ' Concatenating Nothing yields an empty string in VB, so later filters can still
            ' append to CategoryQuery.
            CategoryQuery = Nothing
        End If

        Dim DescriptionQuery As String

        If Len(txtDescription.Text) > 0 Then
            DescriptionQuery = _
                            " AND Description = '" & _
                            txtDescription.Text.Replace("'", "''") & "'"
        Else
            DescriptionQuery = Nothing
        End If

        ' Barcode, stock level and vendor filters are appended onto CategoryQuery as well, since
        ' they only need to follow the name clause.
        If Len(txtBarcode.Text.Trim) > 0 Then
            CategoryQuery = CategoryQuery & _
                        " AND Barcode = '" & _
                        txtBarcode.Text.Trim.Replace("'", "''") & "'"
        End If

        ' The stock value is appended unquoted and matched exactly: a value of 5 gives " AND
        ' MinStockLevel = 5".
        If Not InputMinStockLevel.IsEmpty Then
            CategoryQuery = CategoryQuery & _
                            " AND MinStockLevel = " & _
                            InputMinStockLevel.Value
        End If

        If ComboVendor.SelectedIndex > 0 Then
            CategoryQuery = CategoryQuery & _
                            " AND VendorID = '" & _
                            ModFieldsConverter.VendorNameToID(ComboVendor.Text) & "'"
        End If

        ' An empty name makes "'' = ''" true, so every item passes the name test; entering Pen
        ' gives ('Pen' = '' OR ItemName = 'Pen').
        ModDatabase.SQLQuery3( _
        "SELECT id,ItemName,Barcode,SalesPrice,TaxID FROM items WHERE ('" & _
                            txtItemName.Text.Trim.Replace("'", "''") & "' = '' OR ItemName = '" & _
                            txtItemName.Text.Trim.Replace("'", "''") & "')" & _
                            DescriptionQuery & _
                            CategoryQuery _
                            , "items")

        If ModDatabase.RecordCount3("items") > 0 Then
            ' Clearing columns before rebinding stops columns from an earlier search from
            ' remaining alongside the new ones.
            GridResult.Columns.Clear()
            GridResult.DataSource = ModDatabase.DS3.Tables("items")
            UpdateGridHeader()
            PanelFunctions.Enabled = True
            SetFoundResult(ModDatabase.RecordCount3("items"))
        Else
            PanelFunctions.Enabled = False
            GridResult.DataSource = Nothing
            UpdateGridHeader()
            SetFoundResult(0)

            ' Enter stays bound to Search after an empty result, so the user can change a filter
            ' and press Enter again.
            AcceptButton = btnSearch
            ModMain.ShowMsg(ModLanguage.strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        End If
    End Sub

    Private Sub SetFoundResult(ByVal NewVal As Double)
        LblResultCount.Text = "Found Items: " & NewVal
    End Sub

    ''' <summary>
    ''' Columns are formatted by position, which matches the SELECT order id, ItemName, Barcode,
    ''' SalesPrice, TaxID.
    ''' </summary>
    Public Sub UpdateGridHeader()
        ' With no data bound, five placeholder columns are added so the header and width setup
        ' below can index 0 to 4.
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

        ' Cell values are rewritten in place: price to currency text and the tax ID to its name
        ' through TaxIDToName.
        If GridResult.Rows.Count > 0 Then
            For i As Integer = 0 To GridResult.Rows.Count - 1
                GridResult.Rows(i).Cells(3).Value = _
                        ModMain.ConvertToCurrency(GridResult.Rows(i).Cells(3).Value)

                GridResult.Rows(i).Cells(4).Value = _
                        ModFieldsConverter.TaxIDToName(GridResult.Rows(i).Cells(4).Value)

                ' DoEvents lets the UI repaint while a large result is being converted row by row.
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub btnEditItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditItem.Click
        Me.UseWaitCursor = True
        Dim strItemName As String

        Try
            ' SelectedRows(0) throws when no row is selected, and the Catch then leaves without
            ' opening the editor.
            strItemName = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(1).Value
        Catch ex As Exception
            Me.UseWaitCursor = False
            'No rows selected
            Exit Sub
        End Try

        ' The item is passed to the editor by its name from column 1, not by its ID.
        My.Forms.DialogNewItem.EditRecord(strItemName)
        Me.UseWaitCursor = False
    End Sub

    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        Dim strItemName As String

        Try
            strItemName = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(1).Value
        Catch ex As Exception
            Me.UseWaitCursor = False
            'No rows selected
            Exit Sub
        End Try

        ' The grid and main form change only when DeleteItem reports success.
        If ModMain.DeleteItem(strItemName) = True Then
            ' Through the row's data: under Mono removing a row of the bound grid drops a different row.
            DirectCast(GridResult.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            ' The items table is reloaded through SQLQuery/RecordCount, a separate pair from the
            ' SQLQuery3/DS3 pair that feeds this grid.
            ModDatabase.SQLQuery("SELECT * FROM items", "items")
            ' Checking the grid row count keeps Rows(0) valid; when nothing is left, the edit and
            ' delete panel is disabled.
            If ModDatabase.RecordCount("items") > 0 AndAlso GridResult.Rows.Count > 0 Then
                GridResult.Rows(0).Selected = True
                PanelFunctions.Enabled = True
            Else
                PanelFunctions.Enabled = False
            End If
            ' Asks the main form to refresh its item list after the deletion.
            My.Forms.MainForm.UpdateItems()
        End If
    End Sub

    ''' <summary>
    ''' Each search field binds Enter to btnSearch on focus, so pressing Enter in any filter runs
    ''' the search.
    ''' </summary>
    Private Sub ComboSubCategory_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboSubCategory.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    Private Sub txtItemName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemName.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    Private Sub txtDescription_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    Private Sub txtBarcode_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    Private Sub ComboVendor_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboVendor.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    Private Sub InputMinStockLevel_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputMinStockLevel.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    ''' <summary>
    ''' Leaving a text or input field clears the binding, so Enter does not trigger a search from
    ''' other controls.
    ''' </summary>
    Private Sub txtItemName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemName.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtDescription_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub ComboVendor_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboVendor.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub InputMinStockLevel_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputMinStockLevel.LostFocus
        Me.AcceptButton = Nothing
    End Sub
End Class
