Module ModFillFromDB

    ''' <summary>
    ''' Shared by every FillList routine. FillDS swaps in a new DataSet on each call, so this only
    ''' ever holds the table from the most recent query.
    ''' </summary>
    Dim DS_FillList As New DataSet
    ''' <summary>
    ''' Runs SQLStatement through the module-level Command and loads the rows under TableName.
    ''' Callers must read the table back by that same name.
    ''' </summary>
    Private Sub FillDS(ByVal SQLStatement As String, ByVal TableName As String)
        Command.CommandText = SQLStatement
        DA.SelectCommand = Command
        DS_FillList = Nothing
        DS_FillList = New DataSet
        DA.Fill(DS_FillList, TableName)
    End Sub

    ''' <summary>
    ''' objList is late-bound, so any control that exposes Items and SelectedIndex is accepted; a
    ''' control without them fails only at run time. Each vendor's BusinessName is shown in query
    ''' order.
    ''' </summary>
    Public Sub FillList_Vendors(ByRef objList As Object, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearExistedItems As Boolean = True)
        Dim i As Single
        If ClearExistedItems Then objList.Items.Clear()

        If AddNA Then
            objList.Items.Add("N/A")
            ' Selecting index 0 right after the add makes N/A the default when the list was
            ' cleared. If ClearExistedItems is False, N/A lands after the existing items and index
            ' 0 selects the first of those instead.
            objList.SelectedIndex = 0
        End If

        FillDS("SELECT * FROM vendors", "vendors")

        i = DS_FillList.Tables("vendors").Rows.Count

        ' An empty table leaves the list holding only N/A, or nothing at all when AddNA is False
        ' and the list was cleared.
        If i <= 0 Then Exit Sub
        For n As Double = 0 To i - 1
            objList.Items.Add(DS_FillList.Tables("vendors").Rows(n)("BusinessName"))
            ' Lets the form process pending messages between items so a long list does not freeze
            ' the window; events may run while the fill is still in progress.
            Application.DoEvents()
        Next
    End Sub

    Public Sub FillList_Customers(ByRef objList As Object, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearList As Boolean = True)
        Dim i As Single
        If ClearList Then objList.Items.Clear()

        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If

        FillDS("SELECT * FROM customers", "customers")

        i = DS_FillList.Tables("customers").Rows.Count

        If i <= 0 Then Exit Sub
        For n As Double = 0 To i - 1
            ' The display text is FirstName and LastName joined by a single space, so code that
            ' matches a selection back to a row must rebuild the same string.
            objList.Items.Add(DS_FillList.Tables("customers").Rows(n)("FirstName") & Space(1) & DS_FillList.Tables("customers").Rows(n)("LastName"))
            Application.DoEvents()
        Next

    End Sub


    ''' <summary>
    ''' Always clears the list and adds neither an N/A entry nor a selection, so the caller chooses
    ''' the default item.
    ''' </summary>
    Public Sub FillList_PaymentMethod(ByRef objList As Object)
        Dim i As Single
        objList.Items.Clear()

        FillDS("SELECT * FROM paymentmethods", "paymentmethods")

        i = DS_FillList.Tables("paymentmethods").Rows.Count

        If i <= 0 Then Exit Sub
        For n As Double = 0 To i - 1
            objList.Items.Add(DS_FillList.Tables("paymentmethods").Rows(n)("PaymentMethod"))
            Application.DoEvents()
        Next
    End Sub

    Public Sub FillList_Taxes(ByRef objList As Object, Optional ByVal AddNA As Boolean = True)
        Dim i As Single

        objList.Items.Clear()

        If AddNA Then
            objList.Items.Add("N/A")
        End If

        FillDS("SELECT * FROM taxes", "taxes")

        i = DS_FillList.Tables("taxes").Rows.Count

        If i > 0 Then
            For n As Double = 0 To i - 1
                objList.Items.Add(DS_FillList.Tables("taxes").Rows(n)("TaxName"))
                Application.DoEvents()
            Next
        End If

        ' Unlike the other routines, the selection is set after all taxes are added. Because the
        ' list is always cleared first, index 0 is always N/A here.
        If AddNA Then
            objList.SelectedIndex = 0
        End If
    End Sub

    Public Sub FillList_Category(ByRef objList As Object, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearExistedItems As Boolean = True)
        Dim i As Single
        If ClearExistedItems Then objList.Items.Clear()

        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If

        FillDS("SELECT * FROM categories", "categories")

        i = DS_FillList.Tables("categories").Rows.Count

        If i <= 0 Then Exit Sub
        For n As Double = 0 To i - 1
            objList.Items.Add(DS_FillList.Tables("categories").Rows(n)("Category"))
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' The category is matched by its display name rather than by id, so CategoryName must equal a
    ''' Category value exactly as FillList_Category lists it.
    ''' </summary>
    Public Sub FillList_SubCategory(ByRef objList As Object, ByVal CategoryName As String, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearExistedItems As Boolean = True)
        Dim i, CatID As Single
        If ClearExistedItems Then objList.Items.Clear()

        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If

        ' Doubling each apostrophe keeps the name inside the SQL string literal, so Joe's becomes
        ' 'Joe''s'.
        FillDS("SELECT * FROM categories WHERE Category = '" & Replace(CategoryName, "'", "''") & "'", "categories")
        If DS_FillList.Tables("categories").Rows.Count < 1 Then Exit Sub
        ' Only the first matching category's id is used. An unknown name exits, leaving the list
        ' with just N/A or its kept items.
        CatID = DS_FillList.Tables("categories").Rows(0)("id")

        ' The id must be read before this call because FillDS replaces the dataset that holds the
        ' categories table. For a category whose id is 3, the query ends WHERE CategoryID = 3.
        FillDS("SELECT * FROM subcategories WHERE CategoryID = " & CatID, "subcategories")
        If DS_FillList.Tables("subcategories").Rows.Count < 1 Then Exit Sub

        i = DS_FillList.Tables("subcategories").Rows.Count

        If i <= 0 Then Exit Sub
        For n As Double = 0 To i - 1
            objList.Items.Add(DS_FillList.Tables("subcategories").Rows(n)("SubCategory"))
            Application.DoEvents()
        Next
    End Sub


    Public Sub FillList_Warehouse(ByRef objList As Object, Optional ByVal AddNA As Boolean = True)
        Dim i As Single
        objList.Items.Clear()

        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If

        FillDS("SELECT * FROM warehouses", "warehouses")

        i = DS_FillList.Tables("warehouses").Rows.Count


        If i <= 0 Then Exit Sub
        For n As Double = 0 To i - 1
            objList.Items.Add(DS_FillList.Tables("warehouses").Rows(n)("WarehouseName"))
            Application.DoEvents()
        Next
    End Sub


    ''' <summary>
    ''' Follows the same two-step lookup as FillList_SubCategory, first from warehouse name to id
    ''' and then to that warehouse's locations. The list is always cleared first.
    ''' </summary>
    Public Sub FillList_Locations(ByRef objList As Object, ByVal WarehouseName As String, Optional ByVal AddNA As Boolean = True)
        Dim i, WareID As Single

        objList.Items.Clear()
        If AddNA Then
            objList.Items.Add("N/A")
            objList.SelectedIndex = 0
        End If

        FillDS("SELECT * FROM warehouses WHERE WarehouseName = '" & Replace(WarehouseName, "'", "''") & "'", "warehouses")
        If DS_FillList.Tables("warehouses").Rows.Count < 1 Then Exit Sub
        ' When several warehouses share a name, only the first row's id is used.
        WareID = DS_FillList.Tables("warehouses").Rows(0)("id")

        FillDS("SELECT * FROM warehouse_locations WHERE WarehouseID = " & WareID, "warehouse_locations")
        If DS_FillList.Tables("warehouse_locations").Rows.Count < 1 Then Exit Sub

        i = DS_FillList.Tables("warehouse_locations").Rows.Count

        If i <= 0 Then Exit Sub

        For n As Double = 0 To i - 1
            objList.Items.Add(DS_FillList.Tables("warehouse_locations").Rows(n)("Location"))
            Application.DoEvents()
        Next
    End Sub


End Module
