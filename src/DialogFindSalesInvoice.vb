''' <summary>
''' Finds sales invoices in two ways: the Search Type tab compares one chosen column with the
''' trimmed keyword, and the Date Range tab filters on InvDateFilter between two dates. Both paths
''' pass a query text and the table name "sales" to SQLQuery, then read the outcome back through
''' RecordCount("sales") and DS.Tables("sales"), bind it to GridResult and call UpdateGridHeader to
''' restore headers and widths. PanelFunctions is enabled only after a search that found rows. Edit,
''' delete and print all take the invoice number from the first cell of the selected row.
''' PrintInvoice swaps in the print button and retitles the form before showing it modally.
''' </summary>
Public Class DialogFindSalesInvoice

    ''' <summary>
    ''' Switching tabs moves focus to the input of the search mode now shown.
    ''' </summary>
    Private Sub TabItemDetails_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabItemDetails.SelectedTabChanged
        SearchFocus()
    End Sub
    ''' <summary>
    ''' Both radio buttons raise CheckedChanged, so only the side that became checked acts. A range
    ''' that is already filled is searched at once when the user switches to it.
    ''' </summary>
    Private Sub chkDateRange_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDateRange.CheckedChanged
        If chkDateRange.Checked = True Then
            InputSingleDate.Enabled = False
            PanelDateRange.Enabled = True
            If (InputDateFrom.IsEmpty = False And InputDateTo.IsEmpty = False) Then
                SearchDateRange()
            End If
        End If
    End Sub
    Private Sub chkSingleDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSingleDate.CheckedChanged
        If chkSingleDate.Checked = True Then
            PanelDateRange.Enabled = False
            InputSingleDate.Enabled = True
            If Not InputSingleDate.IsEmpty Then
                SearchDateRange()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Activated fires each time the dialog regains focus, so focus always returns to the current
    ''' search input.
    ''' </summary>
    Private Sub DialogFindSalesInv_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        SearchFocus()
    End Sub
    Private Sub SearchFocus()
        If TabItemDetails.SelectedTab Is TabDateRange Then
            If chkSingleDate.Checked = True Then
                InputSingleDate.Focus()
            Else
                InputDateFrom.Focus()
            End If
        Else
            Me.txtKeyword.Focus()
        End If
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' An empty keyword flashes the indicator without querying. A keyword of only spaces passes
        ' this check and is trimmed to an empty string below, so the query then compares the field
        ' with ''.
        If Len(txtKeyword.Text) < 1 Then
            NoResult()
            Exit Sub
        End If

        Dim strSearchParameters As String = Nothing
        Dim strSearchField As String = Nothing
        ' The quote wraps the value, so every field, dates included, is compared as a text
        ' literal.
        Dim strSearchFieldType As String = "'"

        ' The first checked option in this order wins, and InvNum is used when none is checked.
        ' For example, with optCity checked the WHERE clause becomes City = 'keyword'.
        If optInvNumber.Checked = True Then
            strSearchField = "InvNum"
        Else
            If optInvDate.Checked = True Then
                strSearchField = "InvDate"
            Else
                If optShippedDate.Checked = True Then
                    strSearchField = "ShippedDate"
                Else
                    If optFirstName.Checked = True Then
                        strSearchField = "FirstName"
                    Else
                        If optLastName.Checked = True Then
                            strSearchField = "LastName"
                        Else
                            If optBussinesName.Checked = True Then
                                strSearchField = "BusinessName"
                            Else
                                If optPhone.Checked = True Then
                                    strSearchField = "Phone"
                                Else
                                    If optFax.Checked = True Then
                                        strSearchField = "Fax"
                                    Else
                                        If optEmail.Checked = True Then
                                            strSearchField = "Email"
                                        Else
                                            If optCity.Checked = True Then
                                                strSearchField = "City"
                                            Else
                                                If optState.Checked = True Then
                                                    strSearchField = "State"
                                                Else
                                                    If optCountry.Checked = True Then
                                                        strSearchField = "Country"
                                                    Else
                                                        If optZIP.Checked = True Then
                                                            strSearchField = "ZIP"
                                                        Else
                                                            If optAddress.Checked = True Then
                                                                strSearchField = "Address"
                                                            Else
                                                                If optDiscount.Checked = True Then
                                                                    strSearchField = "Discount"
                                                                Else
                                                                    strSearchField = "InvNum"
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            End If

        End If
        strSearchParameters = txtKeyword.Text.Trim
        If strSearchField = "id" Then
            strSearchFieldType = Nothing
            strSearchParameters = Val(strSearchParameters)
        End If

        ' The Address option matches either Address1 or Address2 rather than a single column.
        If strSearchField.ToLower <> "address" Then
            ' Matching is exact equality, not partial. Single quotes are doubled, so O'Brien
            ' becomes 'O''Brien' inside the literal.
            SQLQuery("SELECT InvNum,InvDate,FirstName,LastName,BusinessName,Phone,Email FROM sales WHERE " & strSearchField & " = " & strSearchFieldType & Replace(strSearchParameters, "'", "''") & strSearchFieldType, "sales")
        Else
            SQLQuery("SELECT InvNum,InvDate,FirstName,LastName,BusinessName,Phone,Email FROM sales WHERE Address1 = '" & Replace(strSearchParameters, "'", "''") & "' OR Address2 = '" & Replace(strSearchParameters, "'", "''") & "'", "sales")
        End If
        If RecordCount("sales") > 0 Then
            ' Columns are cleared so that binding builds them from the seven selected fields,
            ' which UpdateGridHeader then renames by position.
            Me.GridResult.Columns.Clear()
            GridResult.DataSource = DS.Tables("sales")
            UpdateGridHeader()
            ' The box is restored to width 483, undoing NoResult's 460. At x=11 a width of 483
            ' ends at 494 and covers the indicator at x=477, while 460 ends at 471 and leaves it
            ' visible.
            txtKeyword.Width = 483
            Me.NoResultFound.Visible = False
            PanelFunctions.Enabled = True
            LblCount.Text = "Found Invoices: " & RecordCount("sales")
            txtKeyword.BackColor = Color.White
        Else
            ' Columns are not cleared on this path, so UpdateGridHeader only renames the columns
            ' already there.
            Me.GridResult.DataSource = Nothing
            UpdateGridHeader()
            NoResult()
            txtKeyword.SelectAll()
            txtKeyword.Focus()
            ' Enter reruns the search while the keyword stays selected.
            AcceptButton = Me.btnSearch
            PanelFunctions.Enabled = False
            LblCount.Text = "Found Invoices: 0"
            Exit Sub
        End If
    End Sub

    Private Sub NoResult()
        txtKeyword.Width = 460
        txtKeyword.BackColor = Color.WhiteSmoke
        txtKeyword.Focus()
        Me.NoResultFound.Flash()
    End Sub
    ''' <summary>
    ''' When the grid has no columns, seven blank ones are added so that the index-based assignments
    ''' below never go out of range. Otherwise the grid is expected to hold at least seven columns,
    ''' which the seven-field SELECT supplies.
    ''' </summary>
    Public Sub UpdateGridHeader()
        If GridResult.Columns.Count < 1 Then
            GridResult.Columns.Add("colInvNum", "")
            GridResult.Columns.Add("colDate", "")
            GridResult.Columns.Add("colFirstName", "")
            GridResult.Columns.Add("colLastName", "")
            GridResult.Columns.Add("colBusinessName", "")
            GridResult.Columns.Add("colPhone", "")
            GridResult.Columns.Add("colEmail", "")
        End If


        ' Positions follow the SELECT order: InvNum, InvDate, FirstName, LastName, BusinessName,
        ' Phone, Email.
        GridResult.Columns(0).HeaderText = "Invoice Number"
        GridResult.Columns(1).HeaderText = "Date"
        GridResult.Columns(2).HeaderText = "First Name"
        GridResult.Columns(3).HeaderText = "Last Name"
        GridResult.Columns(4).HeaderText = "Business Name"
        GridResult.Columns(5).HeaderText = "Phone"
        GridResult.Columns(6).HeaderText = "Email"

        GridResult.Columns(0).Width = 105
        GridResult.Columns(1).Width = 120
        GridResult.Columns(2).Width = 120
        GridResult.Columns(3).Width = 120
        GridResult.Columns(4).Width = 140
        GridResult.Columns(5).Width = 100
        GridResult.Columns(6).Width = 140
    End Sub
    ''' <summary>
    ''' Enter triggers btnSearch only while the keyword box has focus.
    ''' </summary>
    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        AcceptButton = btnSearch
    End Sub
    Private Sub txtKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.LostFocus
        ' Clearing AcceptButton on leaving stops Enter in the date inputs from running a keyword
        ' search.
        AcceptButton = Nothing
    End Sub
    Private Sub SearchDateRange()
        ' Only the inputs of the active mode are checked; the first empty one flashes its marker
        ' and no query runs.
        If chkSingleDate.Checked = True Then
            If InputSingleDate.IsEmpty Then
                MissingSingleDate.Flash()
                Exit Sub
            End If
        Else
            If InputDateFrom.IsEmpty Then
                MissingDateFrom.Flash()
                Exit Sub
            End If
            If InputDateTo.IsEmpty Then
                MissingDateTo.Flash()
                Exit Sub
            End If
        End If

        Dim strSQLQuery As String = "SELECT InvNum,InvDate,FirstName,LastName,BusinessName,Phone,Email FROM sales WHERE "
        Dim strDateF, strDateT As String
        ' A single date becomes an inclusive one-day range, with the same value for both bounds.
        ' Value.Date drops the time, so a range from the 1st to the 15th includes both end days
        ' whatever time was picked.
        If chkSingleDate.Checked = True Then
            strDateF = GetDateValue(InputSingleDate.Value.Date)
            strDateT = GetDateValue(InputSingleDate.Value.Date)
        Else
            strDateF = GetDateValue(InputDateFrom.Value.Date)
            strDateT = GetDateValue(InputDateTo.Value.Date)
        End If
        ' The text returned by GetDateValue is inserted as is, with no quotes added here.
        strSQLQuery = strSQLQuery & "InvDateFilter >= " & strDateF & " AND InvDateFilter <= " & strDateT
        SQLQuery(strSQLQuery, "sales")
        If RecordCount("sales") > 0 Then
            Me.GridResult.Columns.Clear()
            GridResult.DataSource = DS.Tables("sales")
            UpdateGridHeader()
            txtKeyword.Width = 483
            Me.NoResultFound.Visible = False
            PanelFunctions.Enabled = True
            LblCount.Text = "Found Invoices: " & RecordCount("sales")
            txtKeyword.BackColor = Color.White
        Else
            ' This no-result path leaves the keyword box as the previous search left it.
            Me.GridResult.Columns.Clear()
            GridResult.DataSource = Nothing
            UpdateGridHeader()
            PanelFunctions.Enabled = False
            LblCount.Text = "Found Invoices: 0"
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Every change to a non-empty date reruns the search, so picking dates queries on each step.
    ''' </summary>
    Private Sub InputSingleDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputSingleDate.ValueChanged
        If Not InputSingleDate.IsEmpty Then
            SearchDateRange()
        End If
    End Sub
    Private Sub InputDateTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputDateTo.ValueChanged
        ' The From and To handlers share this condition, so the search runs once both bounds are
        ' set, whichever is set last.
        If (InputDateFrom.IsEmpty = False And InputDateTo.IsEmpty = False) Then
            SearchDateRange()
        End If
    End Sub
    Private Sub InputDateFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputDateFrom.ValueChanged
        If (InputDateFrom.IsEmpty = False And InputDateTo.IsEmpty = False) Then
            SearchDateRange()
        End If
    End Sub

    Private Sub btnEditInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditInvoice.Click
        Dim invNumber As String
        Try
            ' SelectedRows(0) throws when no row is selected; the Catch then leaves silently.
            ' Cells(0) holds InvNum.
            invNumber = GridResult.Rows(Me.GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try
        ' Editing is handed to FrmSalesInvoice while this dialog stays open.
        FrmSalesInvoice.EditRecord(invNumber)
    End Sub

    Private Sub btnDeleteInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteInvoice.Click
        Dim invNumber As String
        Try
            invNumber = GridResult.Rows(Me.GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try
        ' On success, MainForm.GridSalesInvoices is read again (under Mono removing its row took
        ' out another). This dialog's own grid keeps the deleted invoice until the next search.
        DeleteSalesInvoice(invNumber, True)
    End Sub

    Private Sub DialogFindSalesInv_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Disposes the Form and Free Resources
        Dispose()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'Disposes the Form and Free Resources
        Close()
    End Sub
    'Print Invoice()
    Public Sub PrintInvoice()
        ' btnPrint sits at the same point as btnEditInvoice, (4,6), so hiding edit and delete
        ' leaves print in that slot.
        btnEditInvoice.Visible = False
        btnDeleteInvoice.Visible = False
        btnPrint.Visible = True
        PicIcon.BackgroundImage = My.Resources.Icons.print48
        LblTitle.Text = "Print Sales Invoice"
        Me.Text = LblTitle.Text
        ' The call is modal, so PrintInvoice returns only after the dialog closes.
        ShowDialog()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim invNumber As String
        Try
            invNumber = GridResult.Rows(Me.GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try
        ' The full row is fetched by invoice number through SQLQuery4, and the id column is read
        ' from it below.
        SQLQuery4("SELECT * FROM sales WHERE InvNum = '" & Replace(invNumber, "'", "''") & "'", "sales")
        If RecordCount4("sales") < 1 Then
            ShowMsg(strNOTFoundRecord, "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If
        Dim invID As String
        invID = RecordData4("id", "sales")
        ' The dialog is disposed after the printed invoice (Mono ignores a Close while another
        ' modal window is active).
        PrintSalesInvoice(invID, True)
        Dispose()
    End Sub
End Class
