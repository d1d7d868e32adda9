''' <summary>
''' Searches items, shows each match with its stock total, and adds or removes a quantity at the
''' chosen warehouse and location. AcceptButton moves between Search and Update Stock as focus
''' moves, so Enter runs the step the user is on.
''' </summary>
Public Class DialogStockLevel

    ''' <summary>
    ''' Decides whether Update Stock adds or removes stock and which log text is written.
    ''' ReceiveStock and ReduceStock set it just before the dialog is shown.
    ''' </summary>
    Dim boolReceiveStock As Boolean = True

    Private Sub DialogReceiveStock_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Selecting the first warehouse keeps the location list in step with it. With no warehouses
    ''' both lists stay empty, and Update Stock then flashes the warehouse marker.
    ''' </summary>
    Private Sub DialogReceiveStock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillList_Warehouse(ComboWarehouse, True)
        If ComboWarehouse.Items.Count > 0 Then 'We have at least one warehouse, so select first item in the dropdown list and populate the locations dropdown list
            ComboWarehouse.SelectedIndex = 0
            FillList_Locations(ComboLocation, ComboWarehouse.Text, True)
        End If
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim strDescription As String

        ' When a description is given, this fragment is spliced into the name literal. For
        ' example, "Red" turns the clause into ItemName = 'x' OR Description = 'Red', and the
        ' barcode clause's leading quote closes it.
        If Len(txtDescription.Text) > 0 Then
            strDescription = "' OR Description = '" & txtDescription.Text.Replace("'", "''")
        Else
            strDescription = Nothing
        End If

        ' Single quotes are doubled so a name such as O'Neil stays one literal. The item name is
        ' trimmed but the barcode is not.
        SQLQuery3("SELECT Qty,ItemName,Barcode,SalesPrice FROM items WHERE ItemName = '" & txtItemName.Text.Trim.Replace("'", "''") & strDescription & "' OR Barcode = '" & txtBarcode.Text.Replace("'", "''") & "'", "items")
        ' On a hit, the columns are cleared so the bound table's columns replace the designer
        ' ones. On a miss, the grid is unbound and Update Stock is disabled so it cannot act on a
        ' stale row.
        If RecordCount3("items") > 0 Then 'Found at least 1 record
            GridResult.Columns.Clear()
            GridResult.DataSource = DS3.Tables("items")
            UpdateGridHeader()
            CountQuantity()
            btnUpdateStock.Enabled = True
            AcceptButton = btnUpdateStock
        Else 'No result
            btnUpdateStock.Enabled = False
            GridResult.DataSource = Nothing
            UpdateGridHeader()
            AcceptButton = btnSearch
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False)
        End If
    End Sub

    ''' <summary>
    ''' Overwrites column 0 of each row with GetTotalInStock for that row's item name (column 1). It
    ''' runs after each search and each update, so the totals follow every change. DoEvents keeps
    ''' the form painting during long result lists.
    ''' </summary>
    Private Sub CountQuantity()
        If GridResult.Rows.Count > 0 Then 'We found at least 1 record, count the current stock 
            For i As Double = 0 To GridResult.Rows.Count - 1
                GridResult.Rows(i).Cells(0).Value = GetTotalInStock(GridResult.Rows(i).Cells(1).Value)
                Application.DoEvents()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds four plain columns back when unbinding left the grid with none. Headers are then set by
    ''' position, so the query must keep the order Qty, ItemName, Barcode, SalesPrice. Price cells
    ''' are replaced by their currency text.
    ''' </summary>
    Private Sub UpdateGridHeader()
        If GridResult.Columns.Count < 1 Then 'Add columns
            GridResult.Columns.Add("colQty", "")
            GridResult.Columns.Add("colItemName", "")
            GridResult.Columns.Add("colBarcode", "")
            GridResult.Columns.Add("colSalesPrice", "")
        End If
        GridResult.Columns.Item(0).HeaderText = "Total In Stock"
        GridResult.Columns.Item(1).HeaderText = "Item Name"
        GridResult.Columns.Item(2).HeaderText = "Barcode"
        GridResult.Columns.Item(3).HeaderText = "Sales Price"
        GridResult.Columns.Item(0).Width = 100
        GridResult.Columns.Item(1).Width = 220
        GridResult.Columns.Item(2).Width = 120
        GridResult.Columns.Item(3).Width = 120

        If GridResult.Rows.Count > 0 Then 'Show the 4th column as money
            For i = 0 To GridResult.Rows.Count - 1
                GridResult.Rows(i).Cells(3).Value = ConvertToCurrency(GridResult.Rows(i).Cells(3).Value)
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub txtItemName_GotFocus(sender As Object, e As EventArgs) Handles txtItemName.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub txtDescription_GotFocus(sender As Object, e As EventArgs) Handles txtDescription.GotFocus
        AcceptButton = btnSearch
    End Sub

    ''' <summary>
    ''' Picking a row, or focusing warehouse, location or quantity, makes Enter run Update Stock.
    ''' </summary>
    Private Sub GridResult_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridResult.CellClick
        AcceptButton = btnUpdateStock
    End Sub

    Private Sub ComboCategory_GotFocus(sender As Object, e As EventArgs) Handles ComboWarehouse.GotFocus
        AcceptButton = btnUpdateStock
    End Sub

    Private Sub ComboSubCategory_GotFocus(sender As Object, e As EventArgs) Handles ComboLocation.GotFocus
        AcceptButton = btnUpdateStock
    End Sub

    Private Sub InputQty_GotFocus(sender As Object, e As EventArgs) Handles InputQty.GotFocus
        AcceptButton = btnUpdateStock
    End Sub

    Private Sub ComboWarehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboWarehouse.SelectedIndexChanged
        FillList_Locations(ComboLocation, ComboWarehouse.Text, True)
    End Sub

    ''' <summary>
    ''' Warehouse and location must be chosen first. The item is taken from the Item Name cell of
    ''' the first selected row.
    ''' </summary>
    Private Sub btnUpdateStock_Click(sender As Object, e As EventArgs) Handles btnUpdateStock.Click
        If Len(ComboWarehouse.Text) < 1 Then
            MissingWarehouse.Flash()
            Exit Sub
        End If
        If Len(ComboLocation.Text) < 1 Then
            MissingLocation.Flash()
            Exit Sub
        End If

        'Get the item ID
        Dim strItemName As String = GridResult.Rows(GridResult.SelectedRows.Item(0).Index).Cells(1).Value
        Dim lngItems As Single = ItemNameToID(strItemName)
        Dim lngWarehouse As Single = WarehouseNameToID(ComboWarehouse.Text)

        ' The location is looked up together with its warehouse name.
        Dim lngLocation As Single = LocationNameToID(ComboLocation.Text, ComboWarehouse.Text)

        UpdateStockLevel(lngItems, lngWarehouse, lngLocation, InputQty.Value, boolReceiveStock)
        If boolReceiveStock = True Then
            AddLogEvent("New Stock Received (Item name: " & strItemName & ", Quantity Received: " & InputQty.Value & ")", LogIcon.Information)
        Else
            AddLogEvent("Stock Reduced (Item name: " & strItemName & ", Quantity Reduced: " & InputQty.Value & ")", LogIcon.Information)
        End If
        ' Both grids are refreshed, then the quantity returns to its minimum of 1 and focus goes
        ' back to the barcode box for the next search.
        CountQuantity() 'Update quantity on the current search
        MainForm.UpdateItemsQty() 'Update quantity in the datagrid on the main form

        InputQty.Value = 1
        txtBarcode.Focus()

        AcceptButton = btnSearch
    End Sub

    Public Sub ReceiveStock()
        boolReceiveStock = True
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' Relabels the window and quantity caption before showing the dialog modally. ShowDialog
    ''' blocks until the dialog closes.
    ''' </summary>
    Public Sub ReduceStock() 'Change the dialog to be reducing stock instead
        Me.Text = "Reduce Stock"
        LblTitle.Text = Me.Text
        LblStrQuantity.Text = "Reduce Stock By:"
        boolReceiveStock = False
        Me.ShowDialog()
    End Sub

End Class
