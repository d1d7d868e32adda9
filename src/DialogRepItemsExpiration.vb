''' <summary>
''' Builds an item-expiration report. The checked option button picks a WHERE clause on
''' ExpireDateValue. The report_items_expiration table is then emptied and refilled one row per
''' matching item, with name, barcode, stock quantity and expiry date, and the report is generated
''' from that table. The CheckedChanged handlers go through DisableAll so that only the selected
''' option's inputs stay usable. An empty required date flashes its marker and exits before anything
''' is deleted.
''' </summary>
Public Class DialogRepItemsExpiration

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub DialogRepItemsExpiration_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim SQL As String = "SELECT * FROM items"
        Dim strBC As String, strItemName As String, strExpDate As String, strQty As String
        Dim dateFrom As String, dateTo As String, NumRows As Single
        If optAllItems.Checked = True Then
            ' Even "all items" skips rows whose ExpireDateValue is 0 or less.
            SQL = SQL & " WHERE ExpireDateValue > 0"
        ElseIf optExpiredItems.Checked = True Then
            ' Expired means a positive value up to and including today's value.
            SQL = SQL & " WHERE ExpireDateValue > 0 AND ExpireDateValue <= " & GetDateValue(Now.Date)
        ElseIf optPeriod.Checked = True Then
            dateFrom = GetDateValue(Now.Date)
            ' The window runs from today to today plus InputPeriod.Value days, both ends
            ' inclusive; a period of 30 covers today and the next 30 days.
            dateTo = GetDateValue(Now.Date.AddDays(InputPeriod.Value))
            SQL = SQL & " WHERE ExpireDateValue >= " & dateFrom & " AND ExpireDateValue <= " & dateTo
        ElseIf optSingleDate.Checked = True Then
            If InputSingleDate.IsEmpty = True Then
                MissingSingleDate.Flash()
                Exit Sub
            End If
            dateFrom = GetDateValue(InputSingleDate.Value.Date)
            ' Both bounds are the same day, so only that date's value matches.
            dateTo = GetDateValue(InputSingleDate.Value.Date)
            SQL = SQL & " WHERE ExpireDateValue >= " & dateFrom & " AND ExpireDateValue <= " & dateTo
        ElseIf optDateRange.Checked = True Then
            If InputDateFrom.IsEmpty = True Then
                MissingDateFrom.Flash()
                Exit Sub
            ElseIf InputDateTo.IsEmpty = True Then
                MissingDateTo.Flash()
                Exit Sub
            End If
            dateFrom = GetDateValue(InputDateFrom.Value.Date)
            dateTo = GetDateValue(InputDateTo.Value.Date)
            SQL = SQL & " WHERE ExpireDateValue >= " & dateFrom & " AND ExpireDateValue <= " & dateTo
        End If

        ' Clearing happens only after validation has passed, so a rejected input leaves the
        ' previous report rows in place.
        ExecuteSQL("DELETE FROM report_items_expiration")

        SQLQuery(SQL, "items")
        NumRows = RecordCount("items")

        If NumRows > 0 Then
            ' The form is disabled while DoEvents keeps the UI responsive, so a second run can't
            ' start mid-loop.
            Me.Enabled = False
            For i As Double = 0 To NumRows - 1
                strItemName = DS.Tables("items").Rows(i)("ItemName")
                strBC = DS.Tables("items").Rows(i)("Barcode")
                ' The quantity is looked up by item name and inserted unquoted, as a number.
                strQty = GetTotalInStock(strItemName)
                strExpDate = DS.Tables("items").Rows(i)("ExpireDate")
                ' Single quotes in text values are doubled so that names with apostrophes don't
                ' break the statement.
                ExecuteSQL("INSERT INTO report_items_expiration (ItemName,Barcode,Qty,ExpireDate) VALUES ('" & Replace(strItemName, "'", "''") & "','" & Replace(strBC, "'", "''") & "'," & strQty & ",'" & Replace(strExpDate, "'", "''") & "')")
                Application.DoEvents()
            Next

            FrmNewReport.GenerateReport("ItemsExpiration", "SELECT * FROM report_items_expiration", "report_items_expiration")
            ' The dialog is disposed only after a report is generated; with no rows it stays open
            ' for another choice.
            Me.Dispose()
        Else
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Each option handler calls this first and then re-enables only its own input, so at most one
    ''' input group is enabled.
    ''' </summary>
    Private Sub DisableAll()
        PanelPeriod.Enabled = False
        InputSingleDate.Enabled = False
        PanelDateRange.Enabled = False

        MissingSingleDate.Visible = False
        MissingDateFrom.Visible = False
        MissingDateTo.Visible = False
    End Sub

    Private Sub optAllItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAllItems.CheckedChanged
        DisableAll()
    End Sub

    Private Sub optPeriod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPeriod.CheckedChanged
        DisableAll()
        PanelPeriod.Enabled = True
    End Sub

    Private Sub optSingleDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSingleDate.CheckedChanged
        DisableAll()
        InputSingleDate.Enabled = True
    End Sub

    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        DisableAll()
        PanelDateRange.Enabled = True
    End Sub

    Private Sub optExpiredItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optExpiredItems.CheckedChanged
        DisableAll()
    End Sub
End Class
