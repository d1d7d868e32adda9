''' <summary>
''' A customer lookup dialog for the sales invoice form that searches the customers table on one
''' chosen field and shows matches in a grid. A search fills the shared "customers" table and binds
''' GridResult to it. OK takes the ID of the selected row, queries that customer's full record by ID
''' and copies its fields into FrmSalesInvoice. The Enter key is routed to Search or OK depending on
''' focus and on whether the last search found rows.
''' </summary>
Public Class DialogInvCustomerSearch

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub DialogInvCustomerSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Narrows the keyword box to 505 and greys it; a successful search restores the width to 528,
    ''' and typing restores the white background.
    ''' </summary>
    Private Sub NoResult()
        txtKeyword.Width = 505
        txtKeyword.BackColor = Color.WhiteSmoke
        txtKeyword.Focus()
        NoResultFound.Flash()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' An empty keyword never reaches the query; only the no-result cue is shown.
        If Len(txtKeyword.Text) < 1 Then
            NoResult()
            Exit Sub
        Else
            Dim SearchKeyword As String
            Dim SearchKeywordSeparator As String
            Dim SearchField As String
            If optFirstName.Checked = True Then
                SearchField = "FirstName"
            ElseIf optLastName.Checked = True Then
                SearchField = "LastName"
            ElseIf optBussinesName.Checked = True Then
                SearchField = "BusinessName"
            ElseIf optCustomerID.Checked = True Then
                SearchField = "id"
            ElseIf optPhone.Checked = True Then
                SearchField = "Phone"
            ElseIf optEmail.Checked = True Then
                SearchField = "Email"
            Else
                SearchField = "FirstName"
            End If
            SearchKeyword = txtKeyword.Text.Trim
            SearchKeywordSeparator = "'"
            ' IDs go into the SQL unquoted as a number: Val("12abc") gives 12 and Val("abc") gives
            ' 0, so the clause becomes "id = 12" or "id = 0".
            If SearchField = "id" Then
                SearchKeywordSeparator = Nothing
                SearchKeyword = Val(SearchKeyword)
            Else
                ' Text fields are wrapped in single quotes, so each embedded quote is doubled to
                ' stay inside the literal, as in O'Brien becoming 'O''Brien'.
                SearchKeyword = SearchKeyword.Replace("'", "''")
            End If
            SQLQuery("SELECT ID,FirstName,LastName,BusinessName,Phone,Email FROM customers WHERE " & SearchField & " = " & SearchKeywordSeparator & SearchKeyword & SearchKeywordSeparator, "customers")
            If RecordCount("customers") > 0 Then
                ' Clearing the columns first lets the grid rebuild them from the new table before
                ' UpdateGridHeader renames them by position.
                GridResult.Columns.Clear()
                GridResult.DataSource = DS.Tables("customers")
                UpdateGridHeader()
                txtKeyword.Width = 528
                NoResultFound.Visible = False
                btnOK.Enabled = True
                Me.AcceptButton = btnOK
            Else
                btnOK.Enabled = False
                ' Unbinding leaves the grid with no columns, so UpdateGridHeader adds six blank
                ' ones and the headers stay visible on an empty grid.
                GridResult.DataSource = Nothing
                UpdateGridHeader()
                NoResult()
                txtKeyword.SelectAll()
                txtKeyword.Focus()
                Me.AcceptButton = btnSearch
            End If
        End If
    End Sub

    ''' <summary>
    ''' Headers and widths are set by index, so columns 0 to 5 must match the SELECT order ID,
    ''' FirstName, LastName, BusinessName, Phone, Email.
    ''' </summary>
    Public Sub UpdateGridHeader()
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
        GridResult.Columns(3).Width = 120
        GridResult.Columns(4).Width = 100
        GridResult.Columns(5).Width = 140
    End Sub

    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        ' While typing, Enter runs a search; once focus leaves the box, Enter confirms with OK.
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.LostFocus
        Me.AcceptButton = btnOK
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim CustomerID As Long
        Try
            ' With no selected row, SelectedRows(0) throws, and the dialog stays open without a
            ' message.
            CustomerID = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        ' This query reuses the "customers" table name, so it replaces the grid's search results
        ' with this one full record, which RecordData then reads.
        SQLQuery("SELECT * FROM customers WHERE id = " & CustomerID, "customers")
        If RecordCount("customers") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        With FrmSalesInvoice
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
            .txtDiscount.Text = RecordData("Discount", "customers")
            .txtShipping_Address1.Text = RecordData("Shipping_Address1", "customers")
            .txtShipping_Address2.Text = RecordData("Shipping_Address2", "customers")
            .txtShipping_City.Text = RecordData("Shipping_City", "customers")
            .txtShipping_State.Text = RecordData("Shipping_State", "customers")
            .txtShipping_ZIP.Text = RecordData("Shipping_ZIP", "customers")
            .txtShipping_Country.Text = RecordData("Shipping_Country", "customers")
        End With
        FrmSalesInvoice.txtDiscount.Text = FrmSalesInvoice.txtDiscount.Text
        ' The discount is reformatted through ToPercentage after it is copied.
        FrmSalesInvoice.txtDiscount.Text = ToPercentage(FrmSalesInvoice.txtDiscount)
        ' The chosen ID is handed to the invoice form before the dialog closes.
        FrmSalesInvoice.InvCustomerID = CustomerID
        Me.Close()
    End Sub

    Private Sub txtKeyword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.TextChanged
        ' Undoes the WhiteSmoke background set by NoResult as soon as the keyword is edited.
        If txtKeyword.BackColor <> Color.White Then txtKeyword.BackColor = Color.White
    End Sub
End Class
