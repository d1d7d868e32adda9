' Edits a user's 57-character permission code through a tree of check boxes, one digit per box
' holding its CheckState value (0 unchecked, 1 checked, 2 indeterminate). StartDirectUpdate loads
' the code from the users table and sets the dialog up so Save writes back to that row.
' StartVariableUpdate reads from and saves to the shared TmpPermission instead. SetPermission
' decodes the string into the boxes and GetPermission encodes them in the same position order. On
' save, each group's parent box is first recomputed from its children, then the code is written or
' stored and the form closes.
Option Explicit On

Imports DevComponents.AdvTree

Public Class DialogUserPermission

    ''' <summary>
    ''' Username whose row is updated on save; only set in direct mode.
    ''' </summary>
    Private UpdateUsername As String
    ''' <summary>
    ''' True only between a successful StartDirectUpdate and closing; it decides whether btnSave
    ''' writes to the database or to TmpPermission.
    ''' </summary>
    Private DirectUpdate As Boolean = False

    Private Sub DialogUserPermission_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Resetting the mode and disposing on every close means one instance serves a single edit,
        ' so each later edit needs a new instance.
        DirectUpdate = False
        Me.Dispose()
    End Sub

    Public Sub StartDirectUpdate(ByVal strUsername As String)

        'Look for username
        SQLQuery4("SELECT * FROM users WHERE Username = '" & Replace(strUsername, "'", "''") & "'", "users")
        ' Quotes in the name were doubled above so it stays inside the SQL string literal. An
        ' unknown user gets an error message and the form is disposed without being shown.
        If RecordCount4("users") < 1 Then
            ShowMsg(strNOTFoundRecord, "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Me.Dispose()
            Exit Sub
        End If

        'Start update
        SetPermission(RecordData4("Permission", "users"))
        DirectUpdate = True
        UpdateUsername = strUsername
        LblUsername.Text = strUsername
        Me.ShowDialog()
    End Sub

    Public Sub StartVariableUpdate(ByVal strUsername As String)
        ' An empty TmpPermission leaves the boxes at their designer states instead of decoding
        ' nothing.
        If Len(TmpPermission) > 0 Then
            SetPermission(TmpPermission)
        End If
        DirectUpdate = False
        LblUsername.Text = strUsername
        ' With no username, LblSUser is hidden while LblUsername shows the empty text.
        If Len(strUsername) < 1 Then LblSUser.Visible = False
        ' When this returns, the caller can read TmpPermission, which only changes if Save was
        ' pressed.
        Me.ShowDialog()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Derives a parent box's state from its children's digits. If there is no '0', every child is
    ''' on (1 or 2), so the parent is checked. Otherwise Val reads the digits as a number: nonzero
    ''' means some child is on and gives indeterminate, and zero gives unchecked. For example '0101'
    ''' gives 101, so indeterminate; '0000' gives 0, so unchecked; '1211' has no zero, so checked.
    ''' </summary>
    Private Sub UpdateNodeChildsValues(ByVal node As Node, ByVal GroupValues As String)
        If InStr(GroupValues, "0", CompareMethod.Text) > 0 Then
            If Val(GroupValues) Then
                node.CheckState = CheckState.Indeterminate
            Else
                node.CheckState = CheckState.Unchecked
            End If
            Exit Sub
        End If
        node.CheckState = CheckState.Checked
    End Sub

    ''' <summary>
    ''' The &amp; operator turns each CheckState into its number, so the result is 57 digits whose
    ''' positions must match those read in SetPermission.
    ''' </summary>
    Private Function GetPermission() As String
        GetPermission = chkItems.CheckState & chkItemsAdd.CheckState & chkItemsUpdate.CheckState & chkItemsDelete.CheckState & _
                        chkItemsSearch.CheckState & chkItemsReceiveStock.CheckState & chkItemsReduceStock.CheckState & chkItemsTransferStock.CheckState & _
                        chkInvoices.CheckState & chkInvoicesAdd.CheckState & chkInvoicesUpdate.CheckState & chkInvoicesDelete.CheckState & chkInvoicesSearch.CheckState & chkSetNextInvNum.CheckState & _
                        chkCustomers.CheckState & chkCustomersAdd.CheckState & chkCustomersUpdate.CheckState & chkCustomersDelete.CheckState & chkCustomersSearch.CheckState & _
                        chkVendors.CheckState & chkVendorsAdd.CheckState & chkVendorsUpdate.CheckState & chkVendorsDelete.CheckState & chkVendorsSearch.CheckState & _
                        chkItemGroups.CheckState & chkItemGroupsAdd.CheckState & chkItemGroupsUpdate.CheckState & chkItemGroupsDelete.CheckState & chkItemGroupsAddToInv.CheckState & _
                        chkSettings.CheckState & chkDBConnection.CheckState & chkUpdateCompanyInfo.CheckState & chkUpdatePaymentMethods.CheckState & chkItemWarehouses.CheckState & chkItemCategories.CheckState & chkTaxes.CheckState & _
                        chkBackup.CheckState & chkRestore.CheckState & chkRecentSalesInv.CheckState & chkRecentAddedCustomers.CheckState & chkRecentAddedVendors.CheckState & chkLogEvents.CheckState & chkStockLevelWarning.CheckState & chkClearLogEvents.CheckState & _
                        chkReports.CheckState & chkReport1.CheckState & chkReport2.CheckState & chkReport3.CheckState & chkReport4.CheckState & chkReport5.CheckState & chkReport6.CheckState & chkReport7.CheckState & chkReport8.CheckState & chkReport9.CheckState & _
                        chkChart1.CheckState & chkChart2.CheckState & chkChart3.CheckState
    End Function

    ''' <summary>
    ''' Decodes one character per box, positions 1 to 57, by implicit conversion to CheckState. A
    ''' short string or a non-digit raises an error that jumps to CheckError, so boxes from the
    ''' failing position onward keep the state they had.
    ''' </summary>
    Private Sub SetPermission(ByVal strPermission As String)
        On Error GoTo CheckError

        ' Positions 1 to 8 are the items group, with the parent box first.
        chkItems.CheckState = Mid$(strPermission, 1, 1)
        chkItemsAdd.CheckState = Mid$(strPermission, 2, 1)
        chkItemsUpdate.CheckState = Mid$(strPermission, 3, 1)
        chkItemsDelete.CheckState = Mid$(strPermission, 4, 1)
        chkItemsSearch.CheckState = Mid$(strPermission, 5, 1)
        chkItemsReceiveStock.CheckState = Mid$(strPermission, 6, 1)
        chkItemsReduceStock.CheckState = Mid$(strPermission, 7, 1)
        chkItemsTransferStock.CheckState = Mid$(strPermission, 8, 1)

        ' Positions 9 to 14 are the invoices group.
        chkInvoices.CheckState = Mid$(strPermission, 9, 1)
        chkInvoicesAdd.CheckState = Mid$(strPermission, 10, 1)
        chkInvoicesUpdate.CheckState = Mid$(strPermission, 11, 1)
        chkInvoicesDelete.CheckState = Mid$(strPermission, 12, 1)
        chkInvoicesSearch.CheckState = Mid$(strPermission, 13, 1)
        chkSetNextInvNum.CheckState = Mid$(strPermission, 14, 1)

        ' Positions 15 to 19 are customers and 20 to 24 are vendors.
        chkCustomers.CheckState = Mid$(strPermission, 15, 1)
        chkCustomersAdd.CheckState = Mid$(strPermission, 16, 1)
        chkCustomersUpdate.CheckState = Mid$(strPermission, 17, 1)
        chkCustomersDelete.CheckState = Mid$(strPermission, 18, 1)
        chkCustomersSearch.CheckState = Mid$(strPermission, 19, 1)

        chkVendors.CheckState = Mid$(strPermission, 20, 1)
        chkVendorsAdd.CheckState = Mid$(strPermission, 21, 1)
        chkVendorsUpdate.CheckState = Mid$(strPermission, 22, 1)
        chkVendorsDelete.CheckState = Mid$(strPermission, 23, 1)
        chkVendorsSearch.CheckState = Mid$(strPermission, 24, 1)

        ' Positions 25 to 29 are the item groups group.
        chkItemGroups.CheckState = Mid$(strPermission, 25, 1)
        chkItemGroupsAdd.CheckState = Mid$(strPermission, 26, 1)
        chkItemGroupsUpdate.CheckState = Mid$(strPermission, 27, 1)
        chkItemGroupsDelete.CheckState = Mid$(strPermission, 28, 1)
        chkItemGroupsAddToInv.CheckState = Mid$(strPermission, 29, 1)

        ' Positions 30 to 36 are the settings group. Positions 37 to 44 below have no parent box
        ' recomputed on save.
        chkSettings.CheckState = Mid$(strPermission, 30, 1)
        chkDBConnection.CheckState = Mid$(strPermission, 31, 1)
        chkUpdateCompanyInfo.CheckState = Mid$(strPermission, 32, 1)
        chkUpdatePaymentMethods.CheckState = Mid$(strPermission, 33, 1)
        chkItemWarehouses.CheckState = Mid$(strPermission, 34, 1)
        chkItemCategories.CheckState = Mid$(strPermission, 35, 1)
        chkTaxes.CheckState = Mid$(strPermission, 36, 1)

        chkBackup.CheckState = Mid$(strPermission, 37, 1)
        chkRestore.CheckState = Mid$(strPermission, 38, 1)
        chkRecentSalesInv.CheckState = Mid$(strPermission, 39, 1)
        chkRecentAddedCustomers.CheckState = Mid$(strPermission, 40, 1)
        chkRecentAddedVendors.CheckState = Mid$(strPermission, 41, 1)
        chkLogEvents.CheckState = Mid$(strPermission, 42, 1)
        chkStockLevelWarning.CheckState = Mid$(strPermission, 43, 1)
        chkClearLogEvents.CheckState = Mid$(strPermission, 44, 1)

        ' Positions 45 to 57 are reports and charts, all of which feed chkReports on save.
        chkReports.CheckState = Mid$(strPermission, 45, 1)
        chkReport1.CheckState = Mid$(strPermission, 46, 1)
        chkReport2.CheckState = Mid$(strPermission, 47, 1)
        chkReport3.CheckState = Mid$(strPermission, 48, 1)
        chkReport4.CheckState = Mid$(strPermission, 49, 1)
        chkReport5.CheckState = Mid$(strPermission, 50, 1)
        chkReport6.CheckState = Mid$(strPermission, 51, 1)
        chkReport7.CheckState = Mid$(strPermission, 52, 1)
        chkReport8.CheckState = Mid$(strPermission, 53, 1)
        chkReport9.CheckState = Mid$(strPermission, 54, 1)

        chkChart1.CheckState = Mid$(strPermission, 55, 1)
        chkChart2.CheckState = Mid$(strPermission, 56, 1)

        chkChart3.CheckState = Mid$(strPermission, 57, 1)

' A normal run leaves here before the handler label; reaching CheckError just ends the method with
' the error handled.
Exit Sub
CheckError:
End Sub

    ''' <summary>
    ''' Parents are recomputed from their children before encoding, so each group's parent digit in
    ''' the saved code reflects its children.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        UpdateNodeChildsValues(chkItems, chkItemsAdd.CheckState & chkItemsUpdate.CheckState & chkItemsDelete.CheckState & chkItemsDelete.CheckState & chkItemsSearch.CheckState & chkItemsReceiveStock.CheckState & chkItemsReceiveStock.CheckState & chkItemsReduceStock.CheckState & chkItemsTransferStock.CheckState)
        UpdateNodeChildsValues(chkInvoices, chkInvoicesAdd.CheckState & chkInvoicesUpdate.CheckState & chkInvoicesDelete.CheckState & chkInvoicesSearch.CheckState)
        UpdateNodeChildsValues(chkCustomers, chkCustomersAdd.CheckState & chkCustomersUpdate.CheckState & chkCustomersDelete.CheckState & chkCustomersSearch.CheckState)
        UpdateNodeChildsValues(chkVendors, chkVendorsAdd.CheckState & chkVendorsUpdate.CheckState & chkVendorsDelete.CheckState & chkVendorsSearch.CheckState)
        UpdateNodeChildsValues(chkItemGroups, chkItemGroupsAdd.CheckState & chkItemGroupsUpdate.CheckState & chkItemGroupsDelete.CheckState & chkItemGroupsAddToInv.CheckState)
        UpdateNodeChildsValues(chkSettings, chkDBConnection.CheckState & chkUpdateCompanyInfo.CheckState & chkUpdatePaymentMethods.CheckState & chkItemWarehouses.CheckState & chkItemCategories.CheckState & chkTaxes.CheckState)
        ' Charts 1 to 3 count as children of the reports box here.
        UpdateNodeChildsValues(chkReports, chkReport1.CheckState & chkReport2.CheckState & chkReport3.CheckState & chkReport4.CheckState & chkReport5.CheckState & chkReport6.CheckState & chkReport7.CheckState & chkReport8.CheckState & chkReport9.CheckState & chkChart1.CheckState & chkChart2.CheckState & chkChart3.CheckState)

        If DirectUpdate Then
            ' Direct mode overwrites the Permission column of the user loaded in
            ' StartDirectUpdate; otherwise the code goes to TmpPermission for the caller.
            ExecuteSQL("UPDATE users SET Permission = '" & GetPermission() & "' WHERE Username = '" & Replace(UpdateUsername, "'", "''") & "'")
        Else
            TmpPermission = GetPermission()
        End If
        ' Closing raises FormClosing, which resets the mode and disposes the form.
        Me.Close()
    End Sub

End Class
