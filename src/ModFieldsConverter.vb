''' <summary>
''' Translates between display names and database ids for users, vendors, customers, categories,
''' subcategories, taxes, warehouses, warehouse locations and items. Each public lookup that reaches
''' the database builds a SELECT string and passes it to SQLQuery0, which reloads the shared
''' ConverterDS under the table's name. It then checks RecordCount0 and reads the first row through
''' RecordData0. Because every query replaces ConverterDS, a lookup must read its answer before
''' another lookup runs. For most tables the text "N/A" and the id 0 stand for each other, and a
''' miss gives an empty string, or -1 from UsernameToID.
''' </summary>
Module ModFieldsConverter

    'For use only with field converter
    Private ConverterDS As New DataSet

    ''' <summary>
    ''' Returns True only when both the statement and the reload succeed; callers ignore the result
    ''' and rely on the row count instead.
    ''' </summary>
    Private Function SQLQuery0(ByVal StrSQL As String, ByVal TableName As String) As Boolean

        'Execute the SQL and check it again
        Try
            ' The statement is run here and then run again by the fill below, so the result rows
            ' come from the second run.
            Command.CommandText = StrSQL
            Command.ExecuteNonQuery()

            'Refill
            ConverterDS = Nothing : ConverterDS = New DataSet
            ' A fresh DataSet is created before filling, so rows from an earlier lookup on the
            ' same table name are not mixed into this result.
            DA.SelectCommand = Command : DA.Fill(ConverterDS, TableName)
            Return True
        Catch ex As Exception
            ' On any exception an empty table is registered under TableName, so RecordCount0
            ' returns 0 rather than throwing, and the caller falls through to its not-found value.
            ConverterDS = New DataSet : ConverterDS.Tables.Add(TableName)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads only the first row; if there are no rows or the column is missing, the error is
    ''' skipped and the function keeps its default value, Nothing.
    ''' </summary>
    Private Function RecordData0(ByVal FieldName As String, ByVal TableName As String) As String

        'Get record data
        On Error Resume Next
        RecordData0 = ConverterDS.Tables(TableName).Rows(0).Item(FieldName)

    End Function

    Private Function RecordCount0(ByVal TableName As String) As Double

        ' The count is returned as a Double, and callers only compare it with 0.
        RecordCount0 = ConverterDS.Tables(TableName).Rows.Count

    End Function

    Public Function UsernameToID(ByVal Username As String) As Double

        'Find data from user
        SQLQuery0("SELECT * FROM users WHERE Username = '" & Replace(Username, "'", "''") & "'", "users")
        ' The id is converted to Double on return, so a user with id 12 gives 12, and an unknown
        ' name gives -1.
        If RecordCount0("users") > 0 Then UsernameToID = RecordData0("id", "users") Else UsernameToID = -1

    End Function

    ''' <summary>
    ''' The early Return 0 comes back as the string "0", matching what VendorIDToName treats as
    ''' "N/A".
    ''' </summary>
    Public Function VendorNameToID(ByVal BusinessName As String) As String

        'Find data from vendor
        If BusinessName = "N/A" Then Return 0
        SQLQuery0("SELECT * FROM vendors WHERE BusinessName = '" & Replace(BusinessName, "'", "''") & "'", "vendors")
        ' An unknown vendor gives "", which differs from the "0" returned for "N/A".
        If RecordCount0("vendors") > 0 Then VendorNameToID = RecordData0("id", "vendors") Else VendorNameToID = ""

    End Function

    Public Function CustomerNameToID(ByVal CustomerName As String) As String

        'Find data from customer
        If CustomerName = "N/A" Then Return 0
        ' Customers are matched by CustomerName; unlike the other tables, there is no id-to-name
        ' function for customers here.
        SQLQuery0("SELECT * FROM customers WHERE CustomerName = '" & Replace(CustomerName, "'", "''") & "'", "customers")
        If RecordCount0("customers") > 0 Then CustomerNameToID = RecordData0("id", "customers") Else CustomerNameToID = ""

    End Function

    Public Function CategoryNameToID(ByVal CategoryName As String) As String

        'Find data from category
        If CategoryName = "N/A" Then Return 0
        SQLQuery0("SELECT * FROM categories WHERE Category = '" & Replace(CategoryName, "'", "''") & "'", "categories")
        If RecordCount0("categories") > 0 Then CategoryNameToID = RecordData0("id", "categories") Else CategoryNameToID = ""

    End Function

    Public Function SubCategoryNameToID(ByVal SubCategoryName As String, ByVal CategoryName As String) As String

        'Find data from subcategory
        If SubCategoryName = "N/A" Then Return 0
        ' The category id must be fetched before the subcategory query, because that nested lookup
        ' replaces ConverterDS.
        Dim tmpValue As String = CategoryNameToID(CategoryName)
        ' The category id is added without quotes, so it is treated as a number, for example
        ' CategoryID = 3.
        SQLQuery0("SELECT * FROM subcategories WHERE SubCategory = '" & Replace(SubCategoryName, "'", "''") & "' AND CategoryID = " & tmpValue, "subcategories")
        If RecordCount0("subcategories") > 0 Then SubCategoryNameToID = RecordData0("id", "subcategories") Else SubCategoryNameToID = ""

    End Function

    Public Function TaxNameToID(ByVal TaxName As String) As String

        'Find tax name
        If TaxName = "N/A" Then Return 0
        SQLQuery0("SELECT * FROM taxes WHERE TaxName = '" & Replace(TaxName, "'", "''") & "'", "taxes")
        If RecordCount0("taxes") > 0 Then TaxNameToID = RecordData0("id", "taxes") Else TaxNameToID = ""

    End Function

    Public Function WarehouseNameToID(ByVal WarehouseName As String) As String

        'Find warehouse
        If WarehouseName = "N/A" Then Return 0
        SQLQuery0("SELECT * FROM warehouses WHERE WarehouseName = '" & Replace(WarehouseName, "'", "''") & "'", "warehouses")
        If RecordCount0("warehouses") > 0 Then WarehouseNameToID = RecordData0("id", "warehouses") Else WarehouseNameToID = ""

    End Function

    Public Function LocationNameToID(ByVal LocationName As String, ByVal WarehouseName As String) As String

        'Find location warehouses
        If LocationName = "N/A" Then Return 0
        ' As with subcategories, the warehouse lookup runs first and its result is captured before
        ' ConverterDS is reloaded for locations.
        Dim tmpValue As String = WarehouseNameToID(WarehouseName)
        SQLQuery0("SELECT * FROM warehouse_locations WHERE Location = '" & Replace(LocationName, "'", "''") & "' AND WarehouseID = " & CStr(tmpValue), "warehouse_locations")
        If RecordCount0("warehouse_locations") > 0 Then LocationNameToID = RecordData0("id", "warehouse_locations") Else LocationNameToID = ""

    End Function

    ''' <summary>
    ''' Items have no "N/A" shortcut, so that text is searched like any other name.
    ''' </summary>
    Public Function ItemNameToID(ByVal ItemName As String) As String

        'Find item name
        SQLQuery0("SELECT * FROM items WHERE ItemName = '" & Replace(ItemName, "'", "''") & "'", "items")
        If RecordCount0("items") > 0 Then ItemNameToID = RecordData0("id", "items") Else ItemNameToID = ""

    End Function

    Public Function UserIDToUsername(ByVal UserID As Single) As String

        'Find data from user
        If UserID = 0 Then Return "Administrator"
        ' After the 0 check, an id of -1, the value UsernameToID gives for an unknown name, is
        ' shown as "-" without a query.
        If UserID = "-1" Then Return "-"
        SQLQuery0("SELECT * FROM users WHERE id = " & CStr(UserID), "users")
        If RecordCount0("users") > 0 Then UserIDToUsername = RecordData0("Username", "users") Else UserIDToUsername = ""

    End Function

    Public Function VendorIDToName(ByVal VendorID As String) As String

        'Find data from vendor
        If CDbl(VendorID) = 0 Then Return "N/A"
        ' CDbl above throws on non-numeric text such as "", so only numeric ids reach this query.
        SQLQuery0("SELECT * FROM vendors WHERE id = " & VendorID, "vendors")
        If RecordCount0("vendors") > 0 Then VendorIDToName = RecordData0("BusinessName", "vendors") Else VendorIDToName = ""

    End Function

    Public Function SubCategoryIDToName(ByVal SubCategoryID As String) As String

        'Find data from subcategory
        If CDbl(SubCategoryID) = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM subcategories WHERE id = " & SubCategoryID, "subcategories")
        If RecordCount0("subcategories") > 0 Then SubCategoryIDToName = RecordData0("SubCategory", "subcategories") Else SubCategoryIDToName = ""

    End Function

    Public Function CategoryIDToName(ByVal CategoryID As String) As String

        'Find data from category
        If CDbl(CategoryID) = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM categories WHERE id = " & CategoryID, "categories")
        If RecordCount0("categories") > 0 Then CategoryIDToName = RecordData0("Category", "categories") Else CategoryIDToName = ""

    End Function

    Public Function TaxIDToName(ByVal TaxID As String) As String

        'Find tax name
        If CDbl(TaxID) = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
        If RecordCount0("taxes") > 0 Then TaxIDToName = RecordData0("TaxName", "taxes") Else TaxIDToName = ""

    End Function

    Public Function WarehouseIDToName(ByVal WarehouseID As String) As String

        'Find warehouse
        If CDbl(WarehouseID) = 0 Then Return "N/A"
        SQLQuery0("SELECT * FROM warehouses WHERE id = " & WarehouseID, "warehouses")
        If RecordCount0("warehouses") > 0 Then WarehouseIDToName = RecordData0("WarehouseName", "warehouses") Else WarehouseIDToName = ""

    End Function

    Public Function LocationIDToName(ByVal LocationID As String) As String

        'Find location warehouses
        If LocationID = 0 Then Return "N/A"
        ' The comparison with 0 converts the string to a number, so "0" and "0.0" both return
        ' "N/A".
        SQLQuery0("SELECT * FROM warehouse_locations WHERE id = " & LocationID, "warehouse_locations")
        If RecordCount0("warehouse_locations") > 0 Then LocationIDToName = RecordData0("Location", "warehouse_locations") Else LocationIDToName = ""

    End Function

    'Item
    Public Function ItemIDToName(ByVal ItemID As String) As String

        'Find item name
        SQLQuery0("SELECT * FROM items WHERE id = " & ItemID, "items")
        ' Unlike the other id lookups, items have no zero shortcut, so id 0 is queried and
        ' normally gives "".
        If RecordCount0("items") > 0 Then ItemIDToName = RecordData0("ItemName", "items") Else ItemIDToName = ""

    End Function

    Public Function GetItemBarcode(ByVal ItemID As String) As String

        'Find item barcode
        SQLQuery0("SELECT * FROM items WHERE id = " & ItemID, "items")
        ' Uses the same query as ItemIDToName but reads the Barcode column, and gives "" when the
        ' item is not found.
        If RecordCount0("items") > 0 Then GetItemBarcode = RecordData0("Barcode", "items") Else GetItemBarcode = ""

    End Function

End Module
