''' <summary>
''' Collects a customer's name, billing, shipping and contact details, then either inserts a new row
''' into the customers table or updates an existing row. Update mode needs EditRecord to be called
''' first: it fills the boxes, sets the three edit fields and then shows the form modally. If
''' EditRecord is not called, the form adds a new customer. While chkSameAsBilling is checked, every
''' billing text change is copied into the matching shipping box, and those shipping boxes are
''' disabled. btnSave validates the input, checks that the business name is unused, writes the SQL,
''' refreshes MainForm's customer list and closes the form, and closing clears the edit fields.
''' </summary>
Public Class DialogNewCustomer
    ''''''''''''''''
    ' Edit Variables 
    ''''''''''''''''
    Dim EditMode As Boolean
    ''' <summary>
    ''' Id of the row loaded by EditRecord; btnSave uses it in the WHERE clause of the UPDATE.
    ''' </summary>
    Dim EditCustomerID As Long
    ''' <summary>
    ''' Business name as stored in the loaded row; btnSave compares the trimmed text box against it
    ''' so that an unchanged name skips the duplicate check.
    ''' </summary>
    Dim EditBusinessName As String

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Disposes the dialog without running any SQL, so nothing entered is saved.
        Me.Dispose()
    End Sub

    Private Sub DialogNewCustomer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Resets edit state: EditCustomerID becomes 0, EditBusinessName Nothing and EditMode
        ' False.
        EditCustomerID = Nothing
        EditBusinessName = Nothing
        EditMode = Nothing
        Me.Dispose()
    End Sub

    Private Sub chkSameAsBilling_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSameAsBilling.CheckedChanged
        UpdateShippingDetials()
    End Sub

    ''' <summary>
    ''' When checked, the shipping boxes are disabled and overwritten with the billing values; when
    ''' unchecked, they are enabled again and keep whatever text they last had.
    ''' </summary>
    Private Sub UpdateShippingDetials()
        ' enable or disable shipping textbox
        If chkSameAsBilling.Checked = True Then
            ShippingReadOnly(False)
            txtShipping_Address1.Text = txtAddress1.Text
            txtShipping_Address2.Text = txtAddress2.Text
            txtShipping_City.Text = txtCity.Text
            txtShipping_Country.Text = txtCountry.Text
            txtShipping_State.Text = txtState.Text
            txtShipping_ZIP.Text = txtZIP.Text
        Else
            ShippingReadOnly(True)
        End If
    End Sub

    ''' <summary>
    ''' Despite the method name, the argument is assigned to Enabled, so passing False greys out all
    ''' six shipping boxes.
    ''' </summary>
    Private Sub ShippingReadOnly(ByVal boolEnabled As Boolean)
        ' enables or disables shipping textbox
        txtShipping_Address1.Enabled = boolEnabled
        txtShipping_Address2.Enabled = boolEnabled
        txtShipping_City.Enabled = boolEnabled
        txtShipping_Country.Enabled = boolEnabled
        txtShipping_State.Enabled = boolEnabled
        txtShipping_ZIP.Enabled = boolEnabled
    End Sub

    Private Sub txtAddress1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.TextChanged
        ' update shipping details if same as billing is enabled
        If chkSameAsBilling.Checked = True Then
            ' Re-runs the full copy, so each keystroke in any billing box refreshes all six
            ' shipping boxes, not only the matching one.
            UpdateShippingDetials()
        End If
    End Sub

    Private Sub txtAddress2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress2.TextChanged
        ' update shipping details if same as billing is enabled
        If chkSameAsBilling.Checked = True Then
            UpdateShippingDetials()
        End If
    End Sub

    Private Sub txtCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCity.TextChanged
        ' update shipping details if same as billing is enabled
        If chkSameAsBilling.Checked = True Then
            UpdateShippingDetials()
        End If
    End Sub

    Private Sub txtState_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtState.TextChanged
        ' update shipping details if same as billing is enabled
        If chkSameAsBilling.Checked = True Then
            UpdateShippingDetials()
        End If
    End Sub

    Private Sub txtZIP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZIP.TextChanged
        ' update shipping details if same as billing is enabled
        If chkSameAsBilling.Checked = True Then
            UpdateShippingDetials()
        End If
    End Sub

    Private Sub txtCountry_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCountry.TextChanged
        ' update shipping details if same as billing is enabled
        If chkSameAsBilling.Checked = True Then
            UpdateShippingDetials()
        End If
    End Sub


    ''' <summary>
    ''' Loads one customer by id and shows the form modally in update mode; the call returns only
    ''' after the dialog closes.
    ''' </summary>
    Public Sub EditRecord(ByVal CustomerID As Long)
        ' Query the Database
        SQLQuery("SELECT * FROM customers WHERE id = " & CustomerID, "customers")
        ' With no matching row the form is disposed before it is ever shown, and EditMode stays
        ' False.
        If RecordCount("customers") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Me.Dispose()
            Exit Sub
        End If
        ' update text boxes
        txtFirstName.Text = RecordData("FirstName", "customers")
        txtLastName.Text = RecordData("LastName", "customers")
        txtBusinessName.Text = RecordData("BusinessName", "customers")
        txtAddress1.Text = RecordData("Address1", "customers")
        txtAddress2.Text = RecordData("Address2", "customers")
        txtCity.Text = RecordData("City", "customers")
        txtState.Text = RecordData("State", "customers")
        txtZIP.Text = RecordData("ZIP", "customers")
        txtCountry.Text = RecordData("Country", "customers")
        txtPhone.Text = RecordData("Phone", "customers")
        txtFax.Text = RecordData("Fax", "customers")
        txtEmail.Text = RecordData("Email", "customers")
        txtDiscount.Text = RecordData("Discount", "customers")
        txtNotes.Text = RecordData("Notes", "customers")
        txtShipping_Address1.Text = RecordData("Shipping_Address1", "customers")
        txtShipping_Address2.Text = RecordData("Shipping_Address2", "customers")
        txtShipping_City.Text = RecordData("Shipping_City", "customers")
        txtShipping_Country.Text = RecordData("Shipping_Country", "customers")
        txtShipping_State.Text = RecordData("Shipping_State", "customers")
        txtShipping_ZIP.Text = RecordData("Shipping_ZIP", "customers")
        ' The checkbox is only set when the stored value is exactly "True" or "False", which is
        ' the text btnSave writes; any other value leaves the checkbox as it is. When this changes
        ' Checked to True, CheckedChanged runs UpdateShippingDetials, which replaces the shipping
        ' values loaded above with the billing values.
        If RecordData("BillingEqShipping", "customers") = "True" Or RecordData("BillingEqShipping", "customers") = "False" Then _
                       chkSameAsBilling.Checked = RecordData("BillingEqShipping", "customers")

        ' set edit mode to activated
        EditMode = True
        ' save customer id
        EditCustomerID = CustomerID
        ' Stored without trimming and compared in btnSave against the trimmed text box.
        EditBusinessName = RecordData("BusinessName", "customers")

        Me.Text = "Update Customer Details"
        LblTitle.Text = Me.Text
        LblDescription.Text = "Customer: " & txtFirstName.Text & Space(1) & txtLastName.Text
        btnSave.Text = "Update"

        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        ' double single quotes for use inside a SQL string literal
        Return Replace(value, "'", "''")
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' First and last names are required after trimming, so a name made only of spaces is
        ' rejected and focus moves to that box.
        If Len(txtFirstName.Text.Trim) < 1 Then ' First Name
            ShowMsg("Enter first name.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            txtFirstName.Focus()
            Exit Sub
        ElseIf Len(txtLastName.Text.Trim) < 1 Then ' Last Name
            ShowMsg("Enter last name.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            txtLastName.Focus()
            Exit Sub
        ElseIf EditMode = True AndAlso txtBusinessName.Text.Trim = EditBusinessName Then
            ' Edit Mode: allow save with no change
        ElseIf Len(txtBusinessName.Text.Trim) > 0 Then
            ' An empty business name skips this lookup, so any number of customers may have none.
            SQLQuery("SELECT * FROM customers WHERE BusinessName = '" & SqlText(txtBusinessName.Text.Trim) & "'", "customers")
            ' Any existing row with the same name blocks the save. In update mode this check runs
            ' only when the name was changed, so a customer's own row never blocks it, but another
            ' customer's row does.
            If RecordCount("customers") > 0 Then
                ShowMsg("Business name is already exists.", "Customers", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
                Exit Sub
            End If
        End If
        ' save data
        Dim strCustomerName As String
        ' Trimmed parts joined by one space, e.g. "Ann" and "Lee" give "Ann Lee", stored as
        ' CustomerName and used in the log text.
        strCustomerName = txtFirstName.Text.Trim() & Space(1) & txtLastName.Text.Trim()
        ' The record limit applies only to new customers.
        If EditMode = False Then
            ' limit number of records
            If IsRegistered = False Then
                SQLQuery4("SELECT * FROM customers", "customers")
                ' At exactly 100 rows the save is refused and DialogUR is shown. Above 100 rows,
                ' every row in customers is deleted first, and then DialogUR is shown. In both
                ' cases the new record is not inserted.
                If RecordCount4("customers") >= 100 Then
                    If RecordCount4("customers") > 100 Then
                        ExecuteSQL("DELETE FROM customers")
                    End If
                    DialogUR.Action = "Customers"
                    DialogUR.ShowDialog()
                    Exit Sub
                End If
            End If
            ' Add Record
            Dim strField As String
            ' chkSameAsBilling.Checked converts to the text "True" or "False", the same two values
            ' EditRecord accepts when reading BillingEqShipping back. Names are trimmed, but the
            ' other fields are saved exactly as typed.
            strField = "INSERT INTO customers(FirstName,LastName,CustomerName,BusinessName,Address1,Address2,City,State,ZIP,Country,Phone,Fax,Email,Discount,Notes,BillingEqShipping,Shipping_Address1,Shipping_Address2,Shipping_City,Shipping_State,Shipping_ZIP,Shipping_Country) " & _
                      "VALUES ('" & SqlText(txtFirstName.Text.Trim) & "','" & SqlText(txtLastName.Text.Trim) & "','" & SqlText(strCustomerName) & "','" & SqlText(txtBusinessName.Text.Trim) & "','" & _
                      SqlText(txtAddress1.Text) & "','" & SqlText(txtAddress2.Text) & "','" & _
                      SqlText(txtCity.Text) & "','" & SqlText(txtState.Text) & "','" & SqlText(txtZIP.Text) & "','" & _
                      SqlText(txtCountry.Text) & "','" & SqlText(txtPhone.Text) & "','" & SqlText(txtFax.Text) & "','" & SqlText(txtEmail.Text) & "','" & _
                      SqlText(txtDiscount.Text) & "','" & SqlText(txtNotes.Text) & "','" & chkSameAsBilling.Checked & "','" & _
                      SqlText(txtShipping_Address1.Text) & "','" & SqlText(txtShipping_Address2.Text) & "','" & SqlText(txtShipping_City.Text) & "','" & SqlText(txtShipping_State.Text) & "','" & SqlText(txtShipping_ZIP.Text) & "','" & SqlText(txtShipping_Country.Text) & "')"
            ExecuteSQL(strField)
            ' add event log
            AddLogEvent("The customer (" & strCustomerName & ") was added.", LogIcon.Information)
        Else ' Edit Mode
            ' Update Record
            Dim strField As String
            ' Rewrites every column, not only the changed ones, for the row held in
            ' EditCustomerID.
            strField = "UPDATE customers SET FirstName = '" & SqlText(txtFirstName.Text.Trim) & "', LastName = '" & SqlText(txtLastName.Text.Trim) & "', CustomerName = '" & SqlText(strCustomerName) & "', "
            strField = strField & _
                      "BusinessName = '" & SqlText(txtBusinessName.Text.Trim) & "', " & _
                      "Address1 = '" & SqlText(txtAddress1.Text) & "', " & _
                      "Address2 = '" & SqlText(txtAddress2.Text) & "', " & _
                      "City = '" & SqlText(txtCity.Text) & "', " & _
                      "State = '" & SqlText(txtState.Text) & "', " & _
                      "ZIP = '" & SqlText(txtZIP.Text) & "', " & _
                      "Country = '" & SqlText(txtCountry.Text) & "', " & _
                      "Phone = '" & SqlText(txtPhone.Text) & "', " & _
                      "Fax = '" & SqlText(txtFax.Text) & "', " & _
                      "Email = '" & SqlText(txtEmail.Text) & "', " & _
                      "Discount = '" & SqlText(txtDiscount.Text) & "', " & _
                      "Notes = '" & SqlText(txtNotes.Text) & "', " & _
                      "BillingEqShipping = '" & chkSameAsBilling.Checked & "', " & _
                      "Shipping_Address1 = '" & SqlText(txtShipping_Address1.Text) & "', " & _
                      "Shipping_Address2 = '" & SqlText(txtShipping_Address2.Text) & "', " & _
                      "Shipping_City = '" & SqlText(txtShipping_City.Text) & "', " & _
                      "Shipping_State = '" & SqlText(txtShipping_State.Text) & "', " & _
                      "Shipping_ZIP = '" & SqlText(txtShipping_ZIP.Text) & "', " & _
                      "Shipping_Country = '" & SqlText(txtShipping_Country.Text) & "' WHERE id = " & EditCustomerID
            ExecuteSQL(strField)
            ' add event log
            AddLogEvent("The customer (" & strCustomerName & ") information was updated.", LogIcon.Information)
        End If
        ' Refreshes the customer list in MainForm. Close then raises FormClosing, which clears the
        ' edit fields and disposes the form, so a later edit needs a new instance.
        MainForm.UpdateCustomers()
        Me.Close()
    End Sub

    Private Sub txtDiscount_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount.GotFocus
        ' On entering the box its text is replaced by the result of PercentValue, and on leaving
        ' by that of ToPercentage, so the text is reformatted at each focus change and btnSave
        ' stores whatever form is showing.
        txtDiscount.Text = PercentValue(txtDiscount.Text)
    End Sub

    Private Sub txtDiscount_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount.LostFocus
        txtDiscount.Text = ToPercentage(txtDiscount)
    End Sub
End Class
