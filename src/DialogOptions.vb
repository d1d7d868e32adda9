''' <summary>
''' Edits the connection settings held in the shared dbType, dbPath, dbServer, dbUsername and
''' dbPassword values, along with company details, payment methods, warehouses, categories and
''' taxes. Load fills the database fields first and, outside database-update mode, also fills the
''' four lists and the stored settings. The side-bar buttons all switch sections the same way:
''' UnCheckAll and HideAll run, then one button is checked and one panel is shown. Adding or
''' deleting list entries writes to the database at once, but connection, company and second-tax
''' values are written only by Save. UpdateDB opens a connection-only mode whose Save and Cancel
''' hand control back to SplashScreen or end the application.
''' </summary>
Public Class DialogOptions

    ''' <summary>
    ''' Set only by UpdateDB and cleared in FormClosing; while True, Load skips the lists and
    ''' settings, Save only stores the connection and reconnects, and Cancel or closing the window
    ''' exits the application.
    ''' </summary>
    Dim UpdateDBMode As Boolean = False
    ''' <summary>
    ''' Index of the database type the running session treats as current (0 = MS Access, 1 = MS SQL
    ''' Server, as ordered in Load); Save compares the combo against it to tell whether a type
    ''' change is pending.
    ''' </summary>
    Dim CurrentDBType As Integer

    ''' <summary>
    ''' The side bar is disabled so only the Database panel, which Load shows first for users
    ''' allowed to change the connection, can be used; the flag must be set before ShowDialog
    ''' because Load reads it.
    ''' </summary>
    Public Sub UpdateDB()
        SideBarOptions.Enabled = False
        UpdateDBMode = True
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' Connection fields are copied into the shared values before SaveDBSettings so that it sees
    ''' the user's choices.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'DB Config
        dbType = ComboDBType.SelectedIndex
        dbPath = txtDatabasePath.Text
        dbServer = txtServer.Text
        dbUsername = txtUsername.Text
        dbPassword = txtPassword.Text
        SaveDBSettings()

        ' A new type is recorded in CDBType while dbType goes back to the session's type, so the
        ' running session keeps its old type. Example: current 0, user picks 1, then
        ' SaveDBSettings runs with 1, CDBType becomes 1 and dbType returns to 0; on the next Load,
        ' CDBType is 1, so CurrentDBType becomes 1 and the combo shows SQL Server.
        If dbType <> CurrentDBType Then
            CDBType = dbType
            dbType = CurrentDBType
        Else
            ' With no type change but a pending CDBType, dbType is set from the combo again, which
            ' here equals CurrentDBType.
            If CDBType <> -1 Then
                dbType = ComboDBType.SelectedIndex
            End If
        End If

        ' In connection-only mode the taxes, company details and log entry are skipped; the form
        ' is disposed and SplashScreen retries the connection with the values just saved, once
        ' this dialog's loop has ended (a second failure shows its message in a loop of its own).
        If UpdateDBMode = True Then
            ' Cleared first, so the FormClosing that Close raises does not take its
            ' connection-only branch, which ends the application.
            UpdateDBMode = False
            Me.Close()
            SplashScreen.UseWaitCursor = True
            SplashScreen.BeginInvoke(New MethodInvoker(AddressOf SplashScreen.ConnectToDatabase))
            Exit Sub
        End If

        ' These settings go through SaveSetting, which runs only after the connection step above
        ' and never in connection-only mode.
        SaveTaxes()
        SaveSetting("BusinessName", txtBusinessName.Text)
        SaveSetting("Address1", txtAddress1.Text)
        SaveSetting("Address2", txtAddress2.Text)
        SaveSetting("City", txtCity.Text)
        SaveSetting("State", txtState.Text)
        SaveSetting("Country", txtCountry.Text)
        SaveSetting("ZIP", txtZIP.Text)
        SaveSetting("Phone", txtPhone.Text)
        SaveSetting("Fax", txtFax.Text)

        ' The restart notice appears only when the chosen type differs from the session's type; in
        ' that case the session still keeps the old type because of the swap above.
        If ComboDBType.SelectedIndex <> CurrentDBType Then
            ShowMsg("Configuration has been successfully saved. Please restart the application to take effect.", "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        End If
        AddLogEvent("Configuration Updated", LogIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' In connection-only mode, cancelling ends the application instead of continuing without a
    ''' database.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        If UpdateDBMode = True Then
            Me.Dispose()
            SplashScreen.Dispose()
            Application.Exit()
        End If

        ' Outside that mode the dialog just closes when a connection exists; without one, the
        ' splash and main forms are disposed and the application exits.
        If IsDatabaseConnected = True Then
            Me.Dispose()
        Else
            SplashScreen.Dispose()
            MainForm.Dispose()
            Application.Exit()
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' The file dialog starts at the path already typed, and its FileName is copied back
        ' whatever button the user presses.
        With New OpenFileDialog
            .Filter = "MS Access Database (*.mdb)|*.mdb"
            .Title = "MS Access Database"
            .FileName = txtDatabasePath.Text
            .ShowDialog()
            txtDatabasePath.Text = .FileName
        End With
    End Sub

    ''' <summary>
    ''' Re-run on every activation, so after a child dialog closes the payment, warehouse and
    ''' category buttons match the current selection; tax buttons follow only the tax list's
    ''' selection event.
    ''' </summary>
    Private Sub DialogOptions_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        PaymentMethodsButtons()
        WarehousesButtons()
        CategoryButtons()
    End Sub

    ''' <summary>
    ''' Only a user close (such as the title-bar button) in connection-only mode exits the
    ''' application; every path then clears the flag and disposes the form.
    ''' </summary>
    Private Sub DialogOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            If UpdateDBMode = True Then
                Me.Dispose()
                SplashScreen.Dispose()
                Application.Exit()
            End If
        End If
        UpdateDBMode = False
        Me.Dispose()
    End Sub

    Private Sub DialogOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combo items must exist before loadDBDetails sets SelectedIndex, and their order
        ' defines the index meaning (0 = MS Access, 1 = MS SQL Server) used by
        ' ComboDBType_SelectedIndexChanged and the saved dbType.
        With ComboDBType.Items
            .Clear()
            .Add("MS Access")
            .Add("MS SQL Server")
        End With
        loadDBDetails()

        ' A CDBType of -1 means no type change is pending; otherwise the pending type becomes the
        ' baseline and is shown in the combo in place of the loaded dbType.
        If CDBType = -1 Then
            CurrentDBType = dbType
        Else
            CurrentDBType = CDBType
            ComboDBType.SelectedIndex = CDBType
        End If

        ' Lists and stored settings are loaded only in normal mode; connection-only mode leaves
        ' those panels empty because the side bar is disabled anyway.
        If Not UpdateDBMode = True Then
            UpdatePaymentMethods()
            UpdateWarehouses()
            UpdateCategories()
            UpdateTaxes()
            loadCompanyInfo()
            ' The designer maps CheckValue "1" to checked and "0" to unchecked, so a stored "1"
            ' checks the box and its CheckedChanged handler enables the second-tax fields.
            chkEnableSecTax.CheckValue = GetSetting("EnableSecTax")
            chkApplySecTax.CheckValue = GetSetting("ApplySecTax")
            txtSecTaxName.Text = GetSetting("SecTaxName")
            txtSecTaxPercentage.Text = GetSetting("SecTaxPercentage")
        End If

        ' A LoginUserID of 0 keeps the Database button enabled even without the
        ' DBConnectionSettings permission.
        If Not Permission.DBConnectionSettings And LoginUserID > 0 Then
            btnDB.Enabled = False
        End If

        btnCompanyInfo.Enabled = Permission.UpdateCompanyInfo
        btnPaymentMethods.Enabled = Permission.UpdatePaymentMethods
        btnWareHouses.Enabled = Permission.ItemWarehouses
        btnCategories.Enabled = Permission.ItemCategories
        btnTaxes.Enabled = Permission.ItemTaxes

        ' Opens the first permitted section in the order Database, Company, Payment Methods,
        ' Warehouses, Categories, Taxes; with none permitted, the designer defaults stay (Database
        ' button checked, Database panel visible).
        If Permission.DBConnectionSettings = True Then
            UnCheckAll()
            HideAll()
            btnDB.Checked = True
            PanelDB.Visible = True
        ElseIf Permission.UpdateCompanyInfo Then
            UnCheckAll()
            HideAll()
            btnCompanyInfo.Checked = True
            PanelCompanyInfo.Visible = True
        ElseIf Permission.UpdatePaymentMethods Then
            UnCheckAll()
            HideAll()
            btnPaymentMethods.Checked = True
            PanelPaymentMethods.Visible = True
        ElseIf Permission.ItemWarehouses Then
            UnCheckAll()
            HideAll()
            btnWareHouses.Checked = True
            PanelWarehouses.Visible = True
        ElseIf Permission.ItemCategories Then
            UnCheckAll()
            HideAll()
            btnCategories.Checked = True
            PanelCategories.Visible = True
        ElseIf Permission.ItemTaxes Then
            UnCheckAll()
            HideAll()
            btnTaxes.Checked = True
            PanelTaxes.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex raises SelectedIndexChanged, which enables the Access or SQL Server
    ''' sub-panel to match the stored type.
    ''' </summary>
    Private Sub loadDBDetails()
        ComboDBType.SelectedIndex = dbType
        txtDatabasePath.Text = dbPath
        txtServer.Text = dbServer
        txtUsername.Text = dbUsername
        txtPassword.Text = dbPassword
    End Sub

    ''' <summary>
    ''' Reads the same setting keys that Save writes, one per text box.
    ''' </summary>
    Private Sub loadCompanyInfo()
        txtBusinessName.Text = GetSetting("BusinessName")
        txtAddress1.Text = GetSetting("Address1")
        txtAddress2.Text = GetSetting("Address2")
        txtCity.Text = GetSetting("City")
        txtState.Text = GetSetting("State")
        txtCountry.Text = GetSetting("Country")
        txtZIP.Text = GetSetting("ZIP")
        txtPhone.Text = GetSetting("Phone")
        txtFax.Text = GetSetting("Fax")
    End Sub

    ''' <summary>
    ''' Clears every section button so that exactly one stays checked after a switch; it must list
    ''' every side-bar button.
    ''' </summary>
    Private Sub UnCheckAll()
        btnDB.Checked = False
        btnPaymentMethods.Checked = False
        btnCompanyInfo.Checked = False
        btnWareHouses.Checked = False
        btnCategories.Checked = False
        btnTaxes.Checked = False
    End Sub

    ''' <summary>
    ''' Hides every section panel; all six share the same location and size, so only one may be
    ''' visible.
    ''' </summary>
    Private Sub HideAll()
        PanelDB.Visible = False
        PanelPaymentMethods.Visible = False
        PanelCompanyInfo.Visible = False
        PanelWarehouses.Visible = False
        PanelCategories.Visible = False
        PanelTaxes.Visible = False
    End Sub

    Private Sub btnDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDB.Click
        UnCheckAll()
        HideAll()
        btnDB.Checked = True
        PanelDB.Visible = True
    End Sub

    Private Sub btnPaymentMethods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaymentMethods.Click
        UnCheckAll()
        HideAll()
        btnPaymentMethods.Checked = True
        PanelPaymentMethods.Visible = True
    End Sub

    Private Sub btnWareHouses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWareHouses.Click
        UnCheckAll()
        HideAll()
        btnWareHouses.Checked = True
        PanelWarehouses.Visible = True
    End Sub

    Private Sub btnCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCategories.Click
        UnCheckAll()
        HideAll()
        btnCategories.Checked = True
        PanelCategories.Visible = True
    End Sub

    Private Sub btnTaxes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaxes.Click
        UnCheckAll()
        HideAll()
        btnTaxes.Checked = True
        PanelTaxes.Visible = True
    End Sub

    Private Sub btnNewWarehouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewWarehouse.Click
        ' The creator flag must be set before ShowDialog so that the shared dialog opens in
        ' warehouse mode.
        DialogNewWarehouseOrCategoty.IsWarehouseCreator = True
        DialogNewWarehouseOrCategoty.ShowDialog()
    End Sub

    Private Sub btnEditWarehouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditWarehouse.Click
        EditWarehouse()
    End Sub

    ''' <summary>
    ''' The list shows only names, so the record is found by name with single quotes doubled (O'Neil
    ''' becomes O''Neil); its id then drives both deletes.
    ''' </summary>
    Private Sub btnDeleteWarehouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteWarehouse.Click
        Dim WarehouseName As String

        Try
            ' SelectedItems(0) throws when nothing is selected, so an empty selection ends the
            ' handler quietly.
            WarehouseName = ListWarehouses.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            Exit Sub
        End Try

        SQLQuery("SELECT * FROM warehouses WHERE WarehouseName = '" & Replace(WarehouseName, "'", "''") & "'", "warehouses")
        ' A name no longer in the table shows the not-found message and leaves the list unchanged.
        If RecordCount("warehouses") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        Dim rID As Single = RecordData("id", "warehouses")

        Dim result As Windows.Forms.DialogResult = ShowMsg("Are you sure you want to delete the Warehouse?" & vbCrLf & "Warehouse Name: " & WarehouseName, "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing)
        If result = Windows.Forms.DialogResult.OK Then
            ' Confirmed deletion removes the warehouse and its rows in warehouse_locations, then
            ' drops the list row without reloading.
            ExecuteSQL("DELETE FROM warehouses WHERE id = " & rID)
            ExecuteSQL("DELETE FROM warehouse_locations WHERE WarehouseID = " & rID)
            ListWarehouses.Items.RemoveAt(ListWarehouses.SelectedItems(0).Index)
        End If
    End Sub

    Private Sub ListWarehouses_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListWarehouses.DoubleClick
        EditWarehouse()
    End Sub

    Private Sub ListWarehouses_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListWarehouses.SelectedIndexChanged
        WarehousesButtons()
    End Sub

    Private Sub btnNewPaymentMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPaymentMethod.Click
        ' An empty input adds nothing; otherwise the row is inserted and added to the list without
        ' reloading, so the list can show duplicates if the same name is entered twice.
        Dim PaymentMethod As String = ShowInput("Payment Method:", "New Payment Method", Nothing, False)
        If Len(PaymentMethod) > 0 Then
            ExecuteSQL("INSERT INTO paymentmethods(PaymentMethod) VALUES ('" & Replace(PaymentMethod, "'", "''") & "')")
            ListPaymentMethods.Items.Add(PaymentMethod)
        End If
    End Sub

    Private Sub ListPaymentMethods_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListPaymentMethods.SelectedIndexChanged
        PaymentMethodsButtons()
    End Sub

    ''' <summary>
    ''' Unlike the other deletes, this one asks for no confirmation.
    ''' </summary>
    Private Sub btnRemovePaymentMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePaymentMethod.Click
        Dim PaymentMethodName As String

        Try
            PaymentMethodName = ListPaymentMethods.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            Exit Sub
        End Try

        SQLQuery("SELECT * FROM paymentmethods WHERE PaymentMethod = '" & Replace(PaymentMethodName, "'", "''") & "'", "paymentmethods")
        If RecordCount("paymentmethods") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If
        Dim rID As Single = RecordData("id", "paymentmethods")
        ' A positive id deletes by id; otherwise the row is deleted by its name.
        If rID > 0 Then
            ExecuteSQL("DELETE FROM paymentmethods WHERE id = " & rID)
        Else
            ExecuteSQL("DELETE FROM paymentmethods WHERE PaymentMethod = '" & Replace(PaymentMethodName, "'", "''") & "'")
        End If
        ListPaymentMethods.Items.RemoveAt(ListPaymentMethods.SelectedItems(0).Index)
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the warehouses table through the second data set, one row per record;
    ''' DoEvents lets the window repaint between rows, and an empty table leaves the list empty.
    ''' </summary>
    Sub UpdateWarehouses()
        ListWarehouses.Items.Clear()

        SQLQuery2("SELECT * FROM warehouses", "warehouses")
        Dim NumRows As Single = RecordCount2("warehouses")
        If NumRows > 0 Then
            Dim i As Double
            For i = 0 To NumRows - 1
                Dim LI As New ListViewItem(DS2.Tables("warehouses").Rows(i)("WarehouseName").ToString)
                ListWarehouses.Items.Add(LI)

                Application.DoEvents()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild as UpdateWarehouses, reading the Category column from the categories table.
    ''' </summary>
    Sub UpdateCategories()
        ListCategories.Items.Clear()

        SQLQuery2("SELECT * FROM categories", "categories")
        Dim NumRows As Single = RecordCount2("categories")
        If NumRows > 0 Then
            Dim i As Double
            For i = 0 To NumRows - 1
                Dim LI As New ListViewItem(DS2.Tables("categories").Rows(i)("Category").ToString)
                ListCategories.Items.Add(LI)

                Application.DoEvents()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild, reading the PaymentMethod column.
    ''' </summary>
    Sub UpdatePaymentMethods()
        ListPaymentMethods.Items.Clear()

        SQLQuery2("SELECT * FROM paymentmethods", "paymentmethods")
        Dim NumRows As Single = RecordCount2("paymentmethods")
        If NumRows > 0 Then
            Dim i As Double
            For i = 0 To NumRows - 1
                Dim LI As New ListViewItem(DS2.Tables("paymentmethods").Rows(i)("PaymentMethod").ToString)
                ListPaymentMethods.Items.Add(LI)

                Application.DoEvents()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild, with the tax name in the first column and its Percentage text in the second.
    ''' </summary>
    Sub UpdateTaxes()
        ListTaxes.Items.Clear()

        SQLQuery2("SELECT * FROM taxes", "taxes")
        Dim NumRows As Single = RecordCount2("taxes")
        If NumRows > 0 Then
            Dim i As Double
            For i = 0 To NumRows - 1
                Dim LI As New ListViewItem(DS2.Tables("taxes").Rows(i)("TaxName").ToString)
                LI.SubItems.Add(DS2.Tables("taxes").Rows(i)("Percentage").ToString)
                ListTaxes.Items.Add(LI)

                Application.DoEvents()
            Next
        End If
    End Sub

    ''' <summary>
    ''' EditRecord receives the selected category name; when nothing is selected, SelectedItems(0)
    ''' throws and the catch does nothing.
    ''' </summary>
    Private Sub EditCategory()
        Try
            If ListCategories.SelectedItems(0).Index >= 0 Then
                DialogNewWarehouseOrCategoty.IsWarehouseCreator = False
                DialogNewWarehouseOrCategoty.EditRecord(ListCategories.SelectedItems(0).SubItems(0).Text)
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sets warehouse mode on the shared dialog before EditRecord, since a previous category edit
    ''' may have left it in category mode.
    ''' </summary>
    Private Sub EditWarehouse()
        Try
            If ListWarehouses.SelectedItems(0).Index >= 0 Then
                DialogNewWarehouseOrCategoty.IsWarehouseCreator = True
                DialogNewWarehouseOrCategoty.EditRecord(ListWarehouses.SelectedItems(0).SubItems(0).Text)
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Passes the selected tax name to the tax dialog; with no selection the exception is
    ''' swallowed.
    ''' </summary>
    Private Sub EditTax()
        Try
            If ListTaxes.SelectedItems(0).Index >= 0 Then
                DialogNewTax.EditRecord(ListTaxes.SelectedItems(0).SubItems(0).Text)
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub btnNewCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewCategory.Click
        ' Category mode must be chosen before ShowDialog, since the shared dialog keeps whichever
        ' mode was set last.
        DialogNewWarehouseOrCategoty.IsWarehouseCreator = False
        DialogNewWarehouseOrCategoty.ShowDialog()
    End Sub

    Private Sub btnEditCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCategory.Click
        EditCategory()
    End Sub

    ''' <summary>
    ''' Deletion follows the warehouse pattern: look up by quoted name, show the not-found message
    ''' if it is absent, confirm, delete by id and remove the list row.
    ''' </summary>
    Private Sub btnDeleteCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCategory.Click
        Dim CategoryName As String

        Try
            CategoryName = ListCategories.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            Exit Sub
        End Try

        SQLQuery("SELECT * FROM categories WHERE Category = '" & Replace(CategoryName, "'", "''") & "'", "categories")
        If RecordCount("categories") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        Dim rID As Single = RecordData("id", "categories")

        Dim result As Windows.Forms.DialogResult = ShowMsg("Are you sure you want to delete the Category?" & vbCrLf & "Category Name: " & CategoryName, "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing)
        If result = Windows.Forms.DialogResult.OK Then
            ExecuteSQL("DELETE FROM categories WHERE id = " & rID)
            ExecuteSQL("DELETE FROM subcategories WHERE CategoryID = " & rID)
            ListCategories.Items.RemoveAt(ListCategories.SelectedItems(0).Index)
        End If
    End Sub

    Private Sub ListCategories_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListCategories.DoubleClick
        EditCategory()
    End Sub

    Private Sub ListCategories_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListCategories.SelectedIndexChanged
        CategoryButtons()
    End Sub

    ''' <summary>
    ''' With a selection both buttons are enabled (and left alone if they already are); with none,
    ''' SelectedItems(0) throws and the catch disables them.
    ''' </summary>
    Private Sub CategoryButtons()
        Try
            If ListCategories.SelectedItems(0).Index >= 0 Then
                If btnEditCategory.Enabled = True And btnDeleteCategory.Enabled = True Then Exit Sub
                btnEditCategory.Enabled = True
                btnDeleteCategory.Enabled = True
            End If
        Catch ex As Exception
            If btnEditCategory.Enabled = True Or btnDeleteCategory.Enabled = True Then
                btnEditCategory.Enabled = False
                btnDeleteCategory.Enabled = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as CategoryButtons, for the warehouse list.
    ''' </summary>
    Private Sub WarehousesButtons()
        Try
            If ListWarehouses.SelectedItems(0).Index >= 0 Then
                If btnEditWarehouse.Enabled = True And btnDeleteWarehouse.Enabled = True Then Exit Sub
                btnEditWarehouse.Enabled = True
                btnDeleteWarehouse.Enabled = True
            End If
        Catch ex As Exception
            If btnEditWarehouse.Enabled = True Or btnDeleteWarehouse.Enabled = True Then
                btnEditWarehouse.Enabled = False
                btnDeleteWarehouse.Enabled = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same rule, with a single Delete button.
    ''' </summary>
    Private Sub PaymentMethodsButtons()
        Try
            If ListPaymentMethods.SelectedItems(0).Index >= 0 Then
                If btnRemovePaymentMethod.Enabled = True Then Exit Sub
                btnRemovePaymentMethod.Enabled = True
            End If
        Catch ex As Exception
            If btnRemovePaymentMethod.Enabled = True Then
                btnRemovePaymentMethod.Enabled = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same rule for the tax list, driven only by its selection event.
    ''' </summary>
    Private Sub TaxesButtons()
        Try
            If ListTaxes.SelectedItems(0).Index >= 0 Then
                If btnEditTax.Enabled = True And btnDeleteTax.Enabled = True Then Exit Sub
                btnEditTax.Enabled = True
                btnDeleteTax.Enabled = True
            End If
        Catch ex As Exception
            If btnEditTax.Enabled = True Or btnDeleteTax.Enabled = True Then
                btnEditTax.Enabled = False
                btnDeleteTax.Enabled = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The same UpdatePercent routine runs when the percentage box gains and loses focus.
    ''' </summary>
    Private Sub txtSecTaxPercent_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSecTaxPercentage.GotFocus
        UpdatePercent(txtSecTaxPercentage)
    End Sub

    Private Sub txtSecTaxPercent_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSecTaxPercentage.LostFocus
        UpdatePercent(txtSecTaxPercentage)
    End Sub

    ''' <summary>
    ''' All second-tax inputs and their labels follow this box; they start disabled in the designer,
    ''' and loading a stored "1" enables them through this handler.
    ''' </summary>
    Private Sub chkEnableSecTax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableSecTax.CheckedChanged
        If chkEnableSecTax.Checked = True Then
            chkApplySecTax.Enabled = True
            txtSecTaxName.Enabled = True
            txtSecTaxPercentage.Enabled = True
            LblSecTax1.Enabled = True
            LblSecTax2.Enabled = True
        Else
            chkApplySecTax.Enabled = False
            txtSecTaxName.Enabled = False
            txtSecTaxPercentage.Enabled = False
            LblSecTax1.Enabled = False
            LblSecTax2.Enabled = False
        End If
    End Sub

    Private Sub btnNewTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTax.Click
        DialogNewTax.ShowDialog()
    End Sub

    Private Sub ListTaxes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListTaxes.DoubleClick
        EditTax()
    End Sub

    Private Sub ListTaxes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListTaxes.SelectedIndexChanged
        TaxesButtons()
    End Sub

    Private Sub btnEditTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTax.Click
        EditTax()
    End Sub

    ''' <summary>
    ''' Deletes only the taxes row after lookup by quoted name and confirmation; no other table is
    ''' touched.
    ''' </summary>
    Private Sub btnDeleteTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTax.Click
        Dim TaxName As String

        Try
            TaxName = ListTaxes.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            Exit Sub
        End Try

        SQLQuery("SELECT * FROM taxes WHERE TaxName = '" & Replace(TaxName, "'", "''") & "'", "taxes")
        If RecordCount("taxes") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        Dim rID As Single = RecordData("id", "taxes")

        Dim result As Windows.Forms.DialogResult = ShowMsg("Are you sure you want to delete the Tax Rate?" & vbCrLf & "Tax Name: " & TaxName, "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing)
        If result = Windows.Forms.DialogResult.OK Then
            ExecuteSQL("DELETE FROM taxes WHERE id = " & rID)
            ListTaxes.Items.RemoveAt(ListTaxes.SelectedItems(0).Index)
        End If
    End Sub

    ''' <summary>
    ''' Any index above 0 is treated as SQL Server and moves focus to the server box; index 0, and
    ''' -1 with no selection, enable the Access file panel.
    ''' </summary>
    Private Sub ComboDBType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboDBType.SelectedIndexChanged
        If ComboDBType.SelectedIndex > 0 Then
            PanelMSAccessConfig.Enabled = False
            PanelSQLServerConfig.Enabled = True
            txtServer.Focus()
        Else
            PanelSQLServerConfig.Enabled = False
            PanelMSAccessConfig.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Check states are stored as their CheckValue text ("0" or "1") under the keys that Load reads
    ''' back.
    ''' </summary>
    Private Sub SaveTaxes()
        SaveSetting("EnableSecTax", CStr(chkEnableSecTax.CheckValue))
        SaveSetting("ApplySecTax", CStr(chkApplySecTax.CheckValue))
        SaveSetting("SecTaxName", txtSecTaxName.Text)
        SaveSetting("SecTaxPercentage", txtSecTaxPercentage.Text)
    End Sub

    ''' <summary>
    ''' Switches to the company details panel in the same way as the other section buttons.
    ''' </summary>
    Private Sub btnCompanyInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompanyInfo.Click
        UnCheckAll()
        HideAll()
        btnCompanyInfo.Checked = True
        PanelCompanyInfo.Visible = True
    End Sub
End Class
