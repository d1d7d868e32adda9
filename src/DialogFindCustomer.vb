''' <summary>
''' A modal dialog that searches the customers table on one chosen column, shows the matches in
''' GridResult, and then acts on the selected row. btnSearch_Click builds a SELECT, runs it through
''' SQLQuery into the "customers" table of DS, and binds the grid to that table. Each action button
''' reads the customer ID from cell 0 of the selected row, then fills FrmSalesInvoice, opens
''' DialogNewCustomer for editing, or deletes the record. DoReportSearch turns the dialog into a
''' picker whose OK button hands the chosen name to DialogRepCustomerSalesOrStatement.
''' PanelFunctions is enabled only while the grid holds results.
''' </summary>
Public Class DialogFindCustomer

    'Force to close
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Disposing instead of hiding throws away the form with its last search, so the next use
        ' starts from an empty dialog.
        Me.Dispose()
    End Sub
   
    Private Sub DialogInvCustomerSearch_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing from the title bar disposes the same way as Cancel.
        Me.Dispose()
    End Sub

    Private Sub DialogFindCustomer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires each time the dialog regains focus, so the keyword box is always ready
        ' for typing.
        txtKeyword.Focus()
    End Sub

    ''' <summary>
    ''' No-result look: a width of 460 against the 483 used when results are found, and a grey
    ''' background that txtKeyword_TextChanged clears.
    ''' </summary>
    Private Sub NoResult()
        txtKeyword.Width = 460
        txtKeyword.BackColor = Color.WhiteSmoke
        txtKeyword.Focus()
        NoResultFound.Flash()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        'Check length
        If Len(txtKeyword.Text) < 1 Then

            'Error Found
            NoResult()
            ' Len counts spaces, so "  " (length 2) passes this check and is trimmed to an empty
            ' keyword below.
            Exit Sub
        End If

        Dim Where As String
        Dim SearchIn As String
        Dim Apostrophe As String

        'Search Options
        If optFirstName.Checked = True Then
            ' The checked option is mapped to a column name; if none is checked, the Else branch
            ' falls back to FirstName.
            SearchIn = "FirstName"

        ElseIf optLastName.Checked = True Then
            SearchIn = "LastName"

        ElseIf optBussinesName.Checked = True Then
            SearchIn = "BusinessName"

        ElseIf optPhone.Checked = True Then
            SearchIn = "Phone"

        ElseIf optFax.Checked = True Then
            SearchIn = "Fax"

        ElseIf optEmail.Checked = True Then
            SearchIn = "Email"

        ElseIf optCity.Checked = True Then
            SearchIn = "City"

        ElseIf optState.Checked = True Then
            SearchIn = "State"

        ElseIf optCountry.Checked = True Then
            SearchIn = "Country"

        ElseIf optZIP.Checked = True Then
            SearchIn = "ZIP"

        ElseIf optAddress.Checked = True Then
            SearchIn = "Address"

        ElseIf optCustomerID.Checked = True Then
            SearchIn = "id"

        Else
            SearchIn = "FirstName"

        End If


        'Get keyword
        Where = txtKeyword.Text.Trim.Replace("'", "''")

        'Set Option
        Apostrophe = "'"
        ' ID searches drop the quotes and keep only the numeric prefix of the keyword.
        If SearchIn = "id" Then
            Apostrophe = Nothing
            ' Val("12abc") gives 12 and Val("abc") gives 0, stored back into the string Where as
            ' "12" or "0".
            Where = Val(Where)
        End If


        'Make SQL statement
        If SearchIn.ToLower = "address" Then
            ' The table keeps two address lines, so the Address option matches either Address1 or
            ' Address2; both are exact equality, not partial matches.
            SQLQuery("SELECT ID," &
                "FirstName," &
                "LastName," &
                "BusinessName," &
                "Phone," &
                "Email" &
                        " FROM customers" &
                            " WHERE " &
                            "Address1 = '" & Where & "' OR " &
                            "Address2 = '" & Where & "'", "customers")
        Else
            ' Text columns are quoted and the ID is not, e.g. O'Neil in LastName becomes WHERE
            ' LastName = 'O''Neil', while ID 12 becomes WHERE id = 12.
            SQLQuery("SELECT ID," &
                "FirstName," &
                "LastName," &
                "BusinessName," &
                "Phone," &
                "Email" &
                            " FROM customers" &
                                " WHERE " & SearchIn & " = " & Apostrophe & Where & Apostrophe, "customers")
        End If


        'Display result
        If RecordCount("customers") > 0 Then

            ' Clearing first removes any placeholder columns that UpdateGridHeader added after an
            ' empty search, so only the bound columns remain.
            GridResult.Columns.Clear()
            GridResult.DataSource = DS.Tables!customers
            ' The six selected columns arrive in the same order as the header indices 0 to 5 set
            ' in UpdateGridHeader.
            UpdateGridHeader()

            'UnFlash textbox
            txtKeyword.Width = 483
            NoResultFound.Visible = False
            ' The action buttons work only while there are rows to select.
            PanelFunctions.Enabled = True

            LblCount.Text = "Found Customers: " & RecordCount("customers")
            LblCount.Visible = True
            txtKeyword.BackColor = Color.White

        Else

            'Error Found
            GridResult.DataSource = Nothing
            ' With no data source the grid loses its bound columns, so UpdateGridHeader adds six
            ' empty ones to keep the headers showing.
            UpdateGridHeader()
            NoResult()

            txtKeyword.SelectAll()
            txtKeyword.Focus()
            ' Enter should repeat the search after a miss.
            Me.AcceptButton = btnSearch
            PanelFunctions.Enabled = False
            LblCount.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Needs at least six columns in the order ID, first name, last name, business name, phone,
    ''' email; it adds them only when the grid has none.
    ''' </summary>
    Sub UpdateGridHeader()
        'IF NO COLUMN
        If GridResult.Columns.Count < 1 Then
            GridResult.Columns.Add("colID", "")
            GridResult.Columns.Add("colFirstName", "")
            GridResult.Columns.Add("colLastName", "")
            GridResult.Columns.Add("colBusinessName", "")
            GridResult.Columns.Add("colPhone", "")
            GridResult.Columns.Add("colEmail", "")
        End If
        GridResult.Columns(0).HeaderText = "ID"
        GridResult.Columns(1).HeaderText = "First Name"
        GridResult.Columns(2).HeaderText = "Last Name"
        GridResult.Columns(3).HeaderText = "Business Name"
        GridResult.Columns(4).HeaderText = "Phone"
        GridResult.Columns(5).HeaderText = "Email"

        GridResult.Columns(0).Width = 60
        GridResult.Columns(1).Width = 120
        GridResult.Columns(2).Width = 120
        GridResult.Columns(3).Width = 140
        GridResult.Columns(4).Width = 100
        GridResult.Columns(5).Width = 140
    End Sub
    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        ' Enter runs the search only while the keyword box has focus.
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.LostFocus
        ' Away from the keyword box, Enter no longer triggers the search.
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtKeyword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.TextChanged
        ' Typing clears the grey no-result tint set by NoResult.
        If txtKeyword.BackColor <> Color.White Then
            txtKeyword.BackColor = Color.White
        End If
    End Sub

    Private Sub btnNewInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewInvoice.Click
        Dim rowID As Long

        'Get Selected Invoce ID
        Try
            ' Cell 0 holds the ID; with no selected row or an unconvertible value, the exception
            ' ends the click silently.
            rowID = Me.GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            'No Row Selected
            Exit Sub
        End Try

        'Search in database
        SQLQuery("SELECT * FROM customers WHERE id = " & rowID, "customers")

        'If Not Found
        If RecordCount("customers") < 1 Then
            ' The record may have been removed since the search ran.
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        'Store customer details
        With FrmSalesInvoice
            ' The invoice form receives the ID together with copies of every address, contact and
            ' shipping field.
            .InvCustomerID = rowID
            .txtFirstName.Text = RecordData("FirstName", "customers")
            .txtLastName.Text = RecordData("LastName", "customers")
            .txtBusinessName.Text = RecordData("BusinessName", "customers")
            .txtCountry.Text = RecordData("Country", "customers")
            .txtAddress1.Text = RecordData("Address1", "customers")
            .txtAddress2.Text = RecordData("Address2", "customers")
            .txtCity.Text = RecordData("City", "customers")
            .txtState.Text = RecordData("State", "customers")
            .txtZIP.Text = RecordData("ZIP", "customers")
            .txtEmail.Text = RecordData("Email", "customers")
            .txtPhone.Text = RecordData("Phone", "customers")
            .txtFax.Text = RecordData("Fax", "customers")
            ' This raw value is overwritten just below by its ToPercentage form.
            .txtDiscount.Text = RecordData("Discount", "customers")
            .txtShipping_Address1.Text = RecordData("Shipping_Address1", "customers")
            .txtShipping_Address2.Text = RecordData("Shipping_Address2", "customers")
            .txtShipping_City.Text = RecordData("Shipping_City", "customers")
            .txtShipping_State.Text = RecordData("Shipping_State", "customers")
            .txtShipping_ZIP.Text = RecordData("Shipping_ZIP", "customers")
            .txtShipping_Country.Text = RecordData("Shipping_Country", "customers")

            'Change discount zero to % format
            .txtDiscount.Text = ToPercentage(FrmSalesInvoice.txtDiscount)
        End With


        'Show Dialog
        FrmSalesInvoice.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens the editor for the selected ID; the grid here is not re-queried afterwards.
    ''' </summary>
    Private Sub btnUpdateDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDetails.Click
        Dim rowID As Long

        'Get Selected ID
        Try
            rowID = Me.GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            'No Row Selected
            Exit Sub
        End Try

        'Edit Record
        DialogNewCustomer.EditRecord(rowID)
    End Sub

    ''' <summary>
    ''' Re-reads the record so the confirmation can show its name and skip rows that no longer
    ''' exist, then deletes it from the database and removes it from the grid's data.
    ''' </summary>
    Private Sub btnDeleteCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCustomer.Click
        Dim Result As DialogResult
        Dim rowID As Long

        Try
            rowID = Me.GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            'No Row Selected
            Exit Sub
        End Try

        'Search in database
        SQLQuery("SELECT * FROM customers WHERE id = " & rowID, "customers")

        'If Not Found
        If RecordCount("customers") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        'Show dialog
        Result = ShowMsg("Are you sure you want to delete the customer?" & vbNewLine &
                         RecordData("FirstName", "customers") & Space(1) & RecordData("LastName", "customers"), "",
                         MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing)

        'User want to delete
        If Result = Windows.Forms.DialogResult.OK Then

            'Delete from database
            ExecuteSQL("DELETE FROM customers WHERE id = " & rowID)

            'Update grid (through the row's data: under Mono removing a row of the bound grid drops a different row)
            DirectCast(GridResult.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            ' Once the last row is gone there is nothing left to act on, so the panel and count
            ' are hidden.
            If GridResult.Rows.Count < 1 Then
                PanelFunctions.Enabled = False
                LblCount.Visible = False
            End If

            'Update main form table
            MainForm.UpdateCustomers()
        End If

    End Sub

    Private Sub DialogFindCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The description text is read once, when the form loads.
        LblDescription.Text = SearchDescription
    End Sub

    ''' <summary>
    ''' Picker mode for reports: the management buttons are hidden, only OK returns a choice, and
    ''' the call blocks until the dialog closes.
    ''' </summary>
    Public Sub DoReportSearch()
        btnNewInvoice.Visible = False
        btnViewInvoices.Visible = False
        btnUpdateDetails.Visible = False
        btnDeleteCustomer.Visible = False

        btnOK.Visible = True

        ShowDialog()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim CustomerName As String

        'Get Selected Customer Name
        Try
            ' Cells 1 and 2 are first and last name, e.g. "Ann" and "Lee" give "Ann Lee".
            CustomerName = (Me.GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(1).Value) & Space(1) & Me.GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(2).Value
        Catch ex As Exception
            ' With no row selected, OK does nothing and the dialog stays open.
            Exit Sub
        End Try

        ' The report dialog receives the name text, not the customer ID.
        DialogRepCustomerSalesOrStatement.ComboCustomer.Text = CustomerName

        'Close Dialog
        Dispose()
    End Sub
End Class
