''' <summary>
''' A dialog that creates or edits either a warehouse with its locations or a category with its
''' sub-categories, depending on IsWarehouseCreator. For a new record the caller simply shows the
''' form. For an existing one the caller calls EditRecord with the name, which loads the row and its
''' child list, switches to edit mode and shows the form modally. The Add, Edit and Delete buttons
''' change only the in-memory ListItems, and nothing reaches the database until Save. Save writes
''' the name row, replaces the child rows, asks DialogOptions to update its list, and closes the
''' form.
''' </summary>
Public Class DialogNewWarehouseOrCategoty
    ''' <summary>
    ''' True selects warehouses and locations, and False selects categories and sub-categories.
    ''' Every handler reads it, so it must be set before the form loads or EditRecord runs.
    ''' </summary>
    Public IsWarehouseCreator As Boolean = True
    ''' <summary>
    ''' Only EditRecord sets this to True, which turns Save from INSERT into UPDATE.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Holds the id of the row being edited and is assigned only in EditRecord, so it stays 0 in
    ''' add mode.
    ''' </summary>
    Dim EditID As Single
    Dim EditName As String
    ''' <summary>
    ''' Resets the edit state and disposes the form, so an instance cannot be shown again after it
    ''' closes.
    ''' </summary>
    Private Sub DialogNewWarehouse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        EditName = ""
        EditMode = False
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' An empty name stops the save before any database write, and the warning wording follows
        ' the mode.
        If Len(txtName.Text) < 1 Then
            If IsWarehouseCreator = True Then
                Call ShowMsg("Please enter warehouse name", , MessageBoxIcon.Warning)
            Else
                Call ShowMsg("Please enter category name", , MessageBoxIcon.Warning)
            End If
            Exit Sub
        End If
        Dim WarehouseID As Single
        Dim C As Integer
        Dim CategoryID As Single
        If IsWarehouseCreator = True Then
            If EditMode = False Then
                ' Each single quote is doubled so the name fits inside the SQL string literal; for
                ' example, O'Hara is sent as O''Hara.
                ExecuteSQL("INSERT INTO warehouses(WarehouseName) VALUES ('" & Replace(txtName.Text, "'", "''") & "')")
            Else
                ExecuteSQL("UPDATE warehouses SET WarehouseName = '" & Replace(txtName.Text, "'", "''") & "' WHERE id = " & EditID)
            End If
            If EditMode = False Then
                ' In add mode the new id is found by querying the name again, sorted by id
                ' descending so the most recently inserted row with that name comes first.
                SQLQuery("SELECT * FROM warehouses WHERE WarehouseName = '" & Replace(txtName.Text, "'", "''") & "' ORDER BY id DESC", "warehouses")
                WarehouseID = RecordData("id", "warehouses")
            Else
                WarehouseID = EditID
            End If
            ' Child rows are replaced wholesale: rows for EditID are deleted, then every list
            ' entry is inserted under WarehouseID, so list order and edits are saved as a fresh
            ' set.
            ExecuteSQL("DELETE FROM warehouse_locations WHERE WarehouseID = " & EditID)
            If ListItems.Items.Count > 0 Then
                For C = 0 To ListItems.Items.Count - 1
                    ExecuteSQL("INSERT INTO warehouse_locations (WarehouseID,Location) VALUES (" & WarehouseID & ",'" & Replace(CStr(ListItems.Items(C)), "'", "''") & "')")
                    ' DoEvents lets the UI repaint between the separate per-row inserts.
                    Application.DoEvents()
                Next
            End If
            DialogOptions.UpdateWarehouses()
        Else
            If EditMode = False Then
                ExecuteSQL("INSERT INTO categories(Category) VALUES ('" & Replace(txtName.Text, "'", "''") & "')")
            Else
                ExecuteSQL("UPDATE categories SET Category = '" & Replace(txtName.Text, "'", "''") & "' WHERE id = " & EditID)
            End If
            If EditMode = False Then
                SQLQuery("SELECT * FROM categories WHERE Category = '" & Replace(txtName.Text, "'", "''") & "' ORDER BY id DESC", "categories")
                CategoryID = RecordData("id", "categories")
            Else
                CategoryID = EditID
            End If
            ' This mirrors the warehouse branch: existing sub-categories for EditID are deleted,
            ' then the list is reinserted under CategoryID.
            ExecuteSQL("DELETE FROM subcategories WHERE CategoryID = " & EditID)
            If ListItems.Items.Count > 0 Then
                For C = 0 To ListItems.Items.Count - 1
                    ExecuteSQL("INSERT INTO subcategories (CategoryID,SubCategory) VALUES (" & CategoryID & ",'" & Replace(CStr(ListItems.Items(C)), "'", "''") & "')")
                    Application.DoEvents()
                Next
            End If
            DialogOptions.UpdateCategories()
        End If
        ' Close raises FormClosing, which clears the edit state and disposes the form.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Looks up the record by exact name. If no row matches, it shows an error and disposes the
    ''' form without displaying it.
    ''' </summary>
    Public Sub EditRecord(ByVal strName As String)
        Dim TotalRecord As Single
        Dim C As Integer
        If IsWarehouseCreator = True Then
            SQLQuery("SELECT * FROM warehouses WHERE WarehouseName = '" & Replace(strName, "'", "''") & "'", "warehouses")
            If RecordCount("warehouses") < 1 Then
                Call ShowMsg(ModLanguage.strNOTFoundRecord, ModLanguage.strError, MessageBoxIcon.Error)
                Me.Dispose()
                Exit Sub
            End If
            EditName = strName
            EditID = RecordData("id", "warehouses")
            txtName.Text = RecordData("WarehouseName", "warehouses")
            ' Child rows go through SQLQuery2 and DS2, a second query slot, and are copied in row
            ' order into ListItems.
            SQLQuery2("SELECT * FROM warehouse_locations WHERE WarehouseID = " & EditID, "warehouse_locations")
            TotalRecord = RecordCount2("warehouse_locations")
            ListItems.Items.Clear()
            If TotalRecord > 0 Then
                ' The loop bound comes from the row count; for example, 3 rows run C from 0 to 2.
                For C = 0 To TotalRecord - 1
                    ListItems.Items.Add(DS2.Tables("warehouse_locations").Rows(C).Item("Location"))
                    Application.DoEvents()
                Next
            End If

        Else
            SQLQuery("SELECT * FROM categories WHERE Category = '" & Replace(strName, "'", "''") & "'", "categories")
            If RecordCount("categories") < 1 Then
                Call ShowMsg(ModLanguage.strNOTFoundRecord, ModLanguage.strError, MessageBoxIcon.Error)
                Me.Dispose()
                Exit Sub
            End If
            EditName = strName
            EditID = RecordData("id", "categories")
            txtName.Text = RecordData("Category", "categories")
            SQLQuery2("SELECT * FROM subcategories WHERE CategoryID = " & EditID, "subcategories")
            TotalRecord = RecordCount2("subcategories")
            ListItems.Items.Clear()
            If TotalRecord > 0 Then
                For C = 0 To TotalRecord - 1
                    ListItems.Items.Add(DS2.Tables("subcategories").Rows(C).Item("SubCategory"))
                    Application.DoEvents()
                Next
            End If
        End If
        ' The flag is set only after loading succeeds, so a failed lookup never leaves the dialog
        ' in edit mode.
        EditMode = True
        If IsWarehouseCreator = True Then
            Me.Text = "Update Warehouse Information"
            LblDescription.Text = "Warehouse Name: " & txtName.Text
        Else
            Me.Text = "Update Category"
            LblDescription.Text = "Category Name: " & txtName.Text
        End If

        LblTitle.Text = Me.Text
        btnSave.Text = "Update"
        ' ShowDialog blocks until the form closes. Load runs here with EditMode already True,
        ' which keeps the update captions set above.
        Me.ShowDialog()
    End Sub
    Private Sub btnNewWarehouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Dim strNewItem As String
        If IsWarehouseCreator = True Then
            strNewItem = ShowInput("Location :", "New Location")
        Else
            strNewItem = ShowInput("Sub-Category Name :", "New Sub-Category")
        End If
        ' An empty input result adds nothing to the list.
        If Len(strNewItem) > 0 Then
            ListItems.Items.Add(strNewItem)
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If ListItems.SelectedIndex < 0 Then Exit Sub
        Dim strNewText As String
        If IsWarehouseCreator = True Then
            strNewText = ShowInput("Location :", "Update Location", ListItems.Items(ListItems.SelectedIndex).ToString)
        Else
            strNewText = ShowInput("Sub-Category :", "Update Sub-Category", ListItems.Items(ListItems.SelectedIndex).ToString)
        End If
        If Len(strNewText) > 0 Then
            ListItems.Items(ListItems.SelectedIndex) = strNewText
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Relies on the Delete button being enabled only while an item is selected, as
        ' SelectedIndexChanged arranges.
        ListItems.Items.RemoveAt(ListItems.SelectedIndex)
    End Sub

    Private Sub ListItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListItems.SelectedIndexChanged
        If ListItems.SelectedIndex >= 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Warehouse mode keeps the designer captions. Category mode relabels the fields and swaps the
    ''' header picture, and it sets the title only when not editing, so "Update Category" from
    ''' EditRecord is not overwritten.
    ''' </summary>
    Private Sub DialogNewWarehouse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If IsWarehouseCreator = True Then Exit Sub
        If EditMode = False Then
            LblTitle.Text = "Category"
            LblDescription.Text = "Add new Category"
            Me.Text = LblTitle.Text
        End If
        LblName.Text = "Category Name :"
        LblItems.Text = "Sub-Categories :"
        PicTop.BackgroundImage = PicCategory.BackgroundImage
        PicTop.BackgroundImageLayout = ImageLayout.Stretch
    End Sub
End Class
