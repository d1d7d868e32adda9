''' <summary>
''' A modal search dialog for vendors: the user types a keyword, picks the field to match with a
''' radio option, and btnSearch_Click builds a SELECT whose result is read back from
''' DS.Tables("vendors") and bound to GridResult. UpdateGridHeader runs after every search, whether
''' or not it matched, so the grid always shows the same eight captioned columns. The update and
''' delete buttons act on the first selected row by taking its ID from column 0, and PanelFunctions
''' is enabled only while the grid holds results. The keyword box's focus handlers make Enter run
''' the search only while that box has focus.
''' </summary>
Public Class DialogFindVendor

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel disposes the form rather than hiding it, so each opening needs a fresh instance.
        Me.Dispose()
    End Sub

    Private Sub DialogInvvendorSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub DialogFindvendor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtKeyword.Focus()
    End Sub

    ''' <summary>
    ''' Marks a failed or empty search: the box is set to width 460 (a match sets 483) and a grey
    ''' background, which TextChanged resets to white on the next keystroke.
    ''' </summary>
    Private Sub NoResult()
        txtKeyword.Width = 460
        txtKeyword.BackColor = Color.WhiteSmoke
        txtKeyword.Focus()
        NoResultFound.Flash()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Only a completely empty box stops here; a keyword of spaces passes this check and is
        ' trimmed to an empty string below.
        If Len(txtKeyword.Text) < 1 Then
            NoResult()
            Exit Sub
        End If

        Dim SearchType As String
        Dim SearchFieldType As String

        ' Each option maps to a column name in vendors; if no option is checked, the search falls
        ' back to FirstName.
        If optBusinessName.Checked Then
            SearchType = "BusinessName"
        ElseIf optContactName.Checked Then
            SearchType = "ContactName"
        ElseIf optAddress.Checked Then
            SearchType = "Address"
        ElseIf optPhone.Checked Then
            SearchType = "Phone"
        ElseIf optFax.Checked Then
            SearchType = "Fax"
        ElseIf optEmail.Checked Then
            SearchType = "Email"
        ElseIf optCity.Checked Then
            SearchType = "City"
        ElseIf optState.Checked Then
            SearchType = "State"
        ElseIf optCountry.Checked Then
            SearchType = "Country"
        ElseIf optZIP.Checked Then
            SearchType = "ZIP"
        ElseIf optVendorID.Checked Then
            SearchType = "id"
        Else
            SearchType = "FirstName"
        End If

        ' Doubling single quotes keeps the keyword inside the quoted SQL literal, for example
        ' O'Brien becomes O''Brien.
        Dim SearchKeywords As String = txtKeyword.Text.Trim().Replace("'", "''")

        SearchFieldType = "'"

        ' IDs are compared as numbers, so the quotes are dropped and Val keeps the leading number:
        ' "12abc" gives 12, and "abc" gives 0.
        If SearchType = "id" Then
            SearchFieldType = Nothing
            SearchKeywords = Val(SearchKeywords)
        End If
        ' Every field except Address is an exact match, for example City with Paris gives WHERE
        ' City = 'Paris'; Address is matched against both Address1 and Address2.
        If SearchType.ToLower() <> "address" Then
            SQLQuery("SELECT ID,BusinessName,ContactName,Phone,Fax,City,State,Country FROM vendors WHERE " & SearchType & " = " & SearchFieldType & SearchKeywords & SearchFieldType, "vendors")
        Else
            SQLQuery("SELECT ID,BusinessName,ContactName,Phone,Fax,City,State,Country FROM vendors WHERE Address1 = '" & SearchKeywords & "' OR Address2 = '" & SearchKeywords & "'", "vendors")
        End If

        If RecordCount("vendors") > 0 Then
            'There is a match
            GridResult.Columns.Clear()
            GridResult.DataSource = DS.Tables("vendors")
            UpdateGridHeader()
            txtKeyword.Width = 483
            NoResultFound.Visible = False
            PanelFunctions.Enabled = True
            LblCount.Text = "Found  Vendors: " & RecordCount("vendors")
            LblCount.Visible = True
            txtKeyword.BackColor = Color.White
        Else
            ' Unbinding leaves no columns, so UpdateGridHeader adds eight empty ones and the grid
            ' still shows its headers.
            GridResult.DataSource = Nothing
            UpdateGridHeader()
            NoResult()
            txtKeyword.SelectAll()
            txtKeyword.Focus()
            Me.AcceptButton = btnSearch
            PanelFunctions.Enabled = False
            LblCount.Visible = False
        End If
    End Sub

    Sub UpdateGridHeader()
        ' A bound grid already has the eight selected fields as columns 0 to 7 in SELECT order,
        ' which is what the fixed indexes below rely on.
        If (GridResult.Columns.Count < 1) Then
            GridResult.Columns.Add("colID", "")
            GridResult.Columns.Add("colBusinessName", "")
            GridResult.Columns.Add("colContactName", "")
            GridResult.Columns.Add("colPhone", "")
            GridResult.Columns.Add("colFax", "")
            GridResult.Columns.Add("colCity", "")
            GridResult.Columns.Add("colState", "")
            GridResult.Columns.Add("colCountry", "")
        End If
        GridResult.Columns(0).HeaderText = "ID"
        GridResult.Columns(1).HeaderText = "Business Name"
        GridResult.Columns(2).HeaderText = "Contact Name"
        GridResult.Columns(3).HeaderText = "Phone"
        GridResult.Columns(4).HeaderText = "Fax"
        GridResult.Columns(5).HeaderText = "City"
        GridResult.Columns(6).HeaderText = "State"
        GridResult.Columns(7).HeaderText = "Country"

        GridResult.Columns(0).Width = 60
        GridResult.Columns(1).Width = 140
        GridResult.Columns(2).Width = 140
        GridResult.Columns(3).Width = 120
        GridResult.Columns(4).Width = 120
        GridResult.Columns(5).Width = 100
        GridResult.Columns(6).Width = 100
        GridResult.Columns(7).Width = 100
    End Sub
    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtKeyword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.TextChanged
        If txtKeyword.BackColor <> Color.White Then txtKeyword.BackColor = Color.White
    End Sub

    Private Sub btnUpdateDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDetails.Click
        Dim vendorID As Single
        Try
            ' Column 0 holds the ID; if no row is selected, the Try exits silently.
            vendorID = GridResult.Rows(GridResult.SelectedRows.Item(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try
        DialogNewVendor.EditRecord(vendorID)
    End Sub

    Private Sub btnDeleteVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteVendor.Click
        Dim vendorID As Single
        Try
            vendorID = GridResult.Rows(GridResult.SelectedRows.Item(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try
        ' Re-reading the vendor confirms it still exists and supplies its BusinessName for the
        ' confirmation prompt.
        SQLQuery("SELECT * FROM vendors WHERE id = " & vendorID, "vendors")
        If RecordCount("vendors") < 1 Then ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing) : Exit Sub

        Dim Result As DialogResult = ShowMsg("Are you sure you want to delete the vendor?" & vbCrLf & RecordData("BusinessName", "vendors"), "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing)


        If Result = Windows.Forms.DialogResult.OK Then
            ' The row is deleted from the database first and then from the grid's data, so the
            ' grid matches without searching again.
            ExecuteSQL("DELETE FROM vendors WHERE id = " & vendorID)
            ' Through the row's data: under Mono removing a row of the bound grid drops a different row.
            DirectCast(GridResult.SelectedRows.Item(0).DataBoundItem, DataRowView).Delete()
            ' An emptied grid disables the row actions, just as a failed search does.
            If GridResult.Rows.Count < 1 Then PanelFunctions.Enabled = False : LblCount.Visible = False
            MainForm.UpdateVendors()
        End If
    End Sub

    Private Sub DialogFindVendor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblDescription.Text = SearchDescription
    End Sub

End Class
