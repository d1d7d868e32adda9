''' <summary>
''' A stock-transfer dialog that moves a quantity of one item between warehouse locations. The
''' search button queries the items table by name, description or barcode and shows the matches in
''' the grid. It then overwrites each row's quantity with the item's total stock and formats the
''' price. The transfer button checks both warehouse/location pairs, then calls UpdateStockLevel
''' twice for the selected grid row: first on the source, then on the destination. The form keeps
''' switching AcceptButton so that Enter runs a search from the search boxes and a transfer from the
''' grid, combos and quantity box.
''' </summary>
Public Class DialogTransferStock

    Private Sub DialogTransferStock_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub

    Private Sub DialogReceiveStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only the warehouse lists are filled here; each location list is filled later, when its
        ' warehouse selection changes.
        FillList_Warehouse(Me.ComboFromWarehouse, True)
        FillList_Warehouse(Me.ComboToWarehouse, True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim strDescription As String
        ' When a description is given, this fragment closes the ItemName literal and opens a
        ' Description one. For example, name "Pen" and description "Blue" give ItemName = 'Pen' OR
        ' Description = 'Blue' OR Barcode = '…'. When it is Nothing, it concatenates as empty
        ' text, leaving only the name and barcode tests.
        If Len(Me.txtDescription.Text) > 0 Then
            strDescription = "' OR Description = '" & Me.txtDescription.Text.Replace("'", "''")
        Else
            strDescription = Nothing
        End If
        SQLQuery3("SELECT Qty,ItemName,Barcode,SalesPrice FROM items WHERE ItemName = '" & Me.txtItemName.Text.Trim().Replace("'", "''") & strDescription & "' OR Barcode = '" & Me.txtBarcode.Text.Replace("'", "''") & "'", "items")
        If RecordCount3("items") > 0 Then
            ' Clearing columns first lets the DataSource rebuild them in the SELECT order (Qty,
            ' ItemName, Barcode, SalesPrice), which the index-based code below relies on.
            Me.GridResult.Columns.Clear()
            Me.GridResult.DataSource = DS3.Tables("items")
            UpdateGridHeader()
            CountQuantity()
            btnTransferStock.Enabled = True
            Me.AcceptButton = Me.btnTransferStock
        Else
            btnTransferStock.Enabled = False
            Me.GridResult.DataSource = Nothing
            UpdateGridHeader()
            Me.AcceptButton = Me.btnSearch
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        End If
    End Sub

    Private Sub CountQuantity()
        ' Column 0 initially holds the items table's Qty. Each row's value is replaced with
        ' GetTotalInStock for the item name in column 1. DoEvents keeps the dialog repainting
        ' during the loop.
        If Me.GridResult.Rows.Count > 0 Then
            Dim r As Double
            For r = 0 To Me.GridResult.Rows.Count - 1
                Me.GridResult.Rows(r).Cells(0).Value = GetTotalInStock(Me.GridResult.Rows(r).Cells(1).Value)
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub UpdateGridHeader()
        ' With no data source the grid may have no columns. In that case, four blank columns are
        ' added so the fixed-index header and width settings below still have targets.
        If Me.GridResult.Columns.Count < 1 Then
            Me.GridResult.Columns.Add("colQty", "")
            Me.GridResult.Columns.Add("colItemName", "")
            Me.GridResult.Columns.Add("colBarcode", "")
            Me.GridResult.Columns.Add("colSalesPrice", "")
        End If
        Me.GridResult.Columns(0).HeaderText = "Total In Stock"
        Me.GridResult.Columns(1).HeaderText = "Item Name"
        Me.GridResult.Columns(2).HeaderText = "Barcode"
        Me.GridResult.Columns(3).HeaderText = "Sales Price"
        Me.GridResult.Columns(0).Width = 100
        Me.GridResult.Columns(1).Width = 220
        Me.GridResult.Columns(2).Width = 120
        Me.GridResult.Columns(3).Width = 120
        If Me.GridResult.Rows.Count > 0 Then
            Dim r As Integer
            For r = 0 To Me.GridResult.Rows.Count - 1
                ' Each sales price is rewritten in place through ConvertToCurrency, so this should
                ' run once per data load.
                Me.GridResult.Rows(r).Cells(3).Value = ConvertToCurrency(Me.GridResult.Rows(r).Cells(3).Value)
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub txtBarcode_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    Private Sub txtItemName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemName.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    Private Sub txtDescription_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.GotFocus
        Me.AcceptButton = Me.btnSearch
    End Sub

    ''' <summary>
    ''' After clicking a result row, Enter performs the transfer instead of a new search.
    ''' </summary>
    Private Sub GridResult_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridResult.CellClick
        Me.AcceptButton = Me.btnTransferStock
    End Sub

    Private Sub ComboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboFromWarehouse.GotFocus
        Me.AcceptButton = Me.btnTransferStock
    End Sub

    Private Sub ComboSubCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboFromLocation.GotFocus
        Me.AcceptButton = Me.btnTransferStock
    End Sub

    Private Sub InputQty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputQty.GotFocus
        Me.AcceptButton = Me.btnTransferStock
    End Sub

    ''' <summary>
    ''' Refills the source location list for the chosen warehouse, so a location from another
    ''' warehouse cannot stay listed.
    ''' </summary>
    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFromWarehouse.SelectedIndexChanged
        FillList_Locations(Me.ComboFromLocation, Me.ComboFromWarehouse.Text, True)
    End Sub

    Private Sub btnUpdateStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransferStock.Click
        ' Checks run in order: source warehouse, source location, destination warehouse,
        ' destination location. Only the first missing field flashes.
        If Len(ComboFromWarehouse.Text) < 1 Then
            MissingFromWarehouse.Flash()
            Exit Sub
        ElseIf Len(ComboFromLocation.Text) < 1 Then
            MissingFromLocation.Flash()
            Exit Sub
        End If
        If Len(ComboToWarehouse.Text) < 1 Then
            MissingToWarehouse.Flash()
            Exit Sub
        ElseIf Len(ComboToLocation.Text) < 1 Then
            MissingToLocation.Flash()
            Exit Sub
        End If
        ' Only a match on both warehouse and location is rejected. Moving between two locations
        ' within one warehouse is allowed.
        If ComboFromWarehouse.Text = ComboToWarehouse.Text And ComboFromLocation.Text = ComboToLocation.Text Then
            ShowMsg("Can't transfer to the same warehouse and location.", "Transfer Stock", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If
        ' The item is taken from the first selected grid row, column 1 (item name). Warehouse and
        ' location names are resolved to IDs below, with each location looked up within its own
        ' warehouse.
        Dim strItemName As String = Me.GridResult.Rows(Me.GridResult.SelectedRows(0).Index).Cells(1).Value
        Dim lngItemID As Single = ItemNameToID(strItemName)
        Dim lngFromWHID As Single = WarehouseNameToID(ComboFromWarehouse.Text)
        Dim lngFromLocID As Single = LocationNameToID(ComboFromLocation.Text, ComboFromWarehouse.Text)
        Dim lngToWHID As Single = WarehouseNameToID(ComboToWarehouse.Text)
        Dim lngToLocID As Single = LocationNameToID(ComboToLocation.Text, ComboToWarehouse.Text)

        ' Both calls use the same quantity. The source call passes False and the destination call
        ' passes True.
        UpdateStockLevel(lngItemID, lngFromWHID, lngFromLocID, Me.InputQty.Value, False)
        UpdateStockLevel(lngItemID, lngToWHID, lngToLocID, Me.InputQty.Value, True)

        AddLogEvent("Stock Transferred (Item name: " & strItemName & ", Total Items Transferred: " & Me.InputQty.Value & ")", LogIcon.Information)

        ' Refreshes totals in this grid and on the main form. The quantity box is then reset to 1
        ' and focus returns to the barcode box for the next search.
        CountQuantity()
        MainForm.UpdateItemsQty()

        Me.InputQty.Value = 1

        ShowMsg("Stock Transferred Successfully", "Transfer Stock", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        Me.txtBarcode.Focus()
        Me.AcceptButton = Me.btnSearch
    End Sub

    ''' <summary>
    ''' This mirrors the source-side handler for the destination warehouse and location lists.
    ''' </summary>
    Private Sub ComboToWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboToWarehouse.SelectedIndexChanged
        FillList_Locations(Me.ComboToLocation, Me.ComboToWarehouse.Text, True)
    End Sub

End Class
