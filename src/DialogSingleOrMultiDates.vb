Public Class DialogSingleOrMultiDates

    ''' <summary>
    ''' Fires both when the option is checked and when it is unchecked, so the If makes only the
    ''' newly checked option act: it resets every input and marker, then enables just the
    ''' single-date picker.
    ''' </summary>
    Private Sub optSingleDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optSingleDate.CheckedChanged
        If optSingleDate.Checked = True Then
            DisableAll()
            InputSingleDate.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Shared reset for both option handlers; it also hides the missing-field markers, so a marker
    ''' flashed during an earlier attempt does not stay visible after the user switches mode.
    ''' </summary>
    Private Sub DisableAll()
        InputSingleDate.Enabled = False
        PanelDateRange.Enabled = False
        MissingSingleDate.Visible = False
        MissingDateFrom.Visible = False
        MissingDateTo.Visible = False
    End Sub
    ''' <summary>
    ''' Disposes the form while it closes, so after CreateReport's ShowDialog returns the dialog
    ''' cannot be shown again.
    ''' </summary>
    Private Sub DialogRepItemsProfit_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Mirror of the single-date handler: reset everything, then enable only the From/To panel.
    ''' </summary>
    Private Sub optDateRange_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked = True Then
            DisableAll()
            PanelDateRange.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. it's becomes
    ''' it''s.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Validates the chosen dates and sets the shared report date globals, then builds the report
    ''' selected by ReportType.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        'Ensure we have a date range, flash any unfilled dates
        If optSingleDate.Checked = True Then
            ' An empty picker flashes its marker and exits before any report global is changed.
            If InputSingleDate.IsEmpty Then
                MissingSingleDate.Flash()
                Exit Sub
            Else
                ' Both ends get the same day with the time dropped, so the inclusive range covers
                ' exactly that day; the *Value forms from GetDateValue are what the queries
                ' compare.
                ReportDateFrom = InputSingleDate.Value.Date
                ReportDateTo = InputSingleDate.Value.Date
                ReportDateFromValue = GetDateValue(InputSingleDate.Value.Date)
                ReportDateToValue = GetDateValue(InputSingleDate.Value.Date)
            End If
        ElseIf optDateRange.Checked = True Then
            ' From is checked first, so when both pickers are empty only the From marker flashes.
            If InputDateFrom.IsEmpty Then
                MissingDateFrom.Flash()
                Exit Sub
            End If
            If InputDateTo.IsEmpty Then
                MissingDateTo.Flash()
                Exit Sub
            End If
            ReportDateFrom = InputDateFrom.Value.Date
            ReportDateTo = InputDateTo.Value.Date
            ReportDateFromValue = GetDateValue(InputDateFrom.Value.Date)
            ReportDateToValue = GetDateValue(InputDateTo.Value.Date)
        End If
        ' ReportType is set by CreateReport before the dialog is shown; it defaults to ItemsProfit
        ' (0) otherwise.
        Select Case ReportType
            Case AvailableReports.ItemsProfit
                Dim Sql As String
                Dim TotalRows As Single
                Dim ItemQty As String
                Dim ItemName As String

                Dim ItemBarcode As String
                Dim SellPrice As String
                Dim PurchasePrice As String
                Dim Profit As String
                Dim i As Double


                ' Both bounds use >= and <=, so rows on the From and To days are included.
                Sql = "SELECT * FROM sales_items WHERE DateValue >= " & ReportDateFromValue & " AND DateValue <= " & ReportDateToValue
                SQLQuery3(Sql, "sales_items")
                TotalRows = RecordCount3("sales_items")
                ' With no rows a message is shown and the method exits, leaving
                ' report_items_profit and the totals from the previous run untouched.
                If TotalRows < 1 Then
                    ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
                    Exit Sub
                End If
                ' Clearing the staging table after the empty check makes the report hold only this
                ' run's rows, not rows appended to earlier runs.
                btnGenerate.Enabled = False
                ExecuteSQL("DELETE FROM report_items_profit")
                '****
                'Set globals to zero
                '****
                ReportTotalSales = 0
                ReportTotalPurchase = 0
                ReportTotalProfit = 0

                ' Each sale line is copied as currency-formatted text into the staging table,
                ' while the totals add up the raw column values; e.g. Totals of 10 and 15 give
                ' ReportTotalSales 25.
                For i = 0 To TotalRows - 1
                    ItemQty = DS3.Tables("sales_items").Rows(i).Item("Qty")
                    ' Name and barcode are looked up per row from ItemID, since sales_items is
                    ' read with SELECT * and the lookups supply the text written to the report.
                    ItemName = ItemIDToName(DS3.Tables("sales_items").Rows(i).Item("ItemID"))
                    ItemBarcode = GetItemBarcode(DS3.Tables("sales_items").Rows(i).Item("ItemID"))
                    SellPrice = ConvertToCurrency(DS3.Tables("sales_items").Rows(i).Item("Total"))
                    PurchasePrice = ConvertToCurrency(DS3.Tables("sales_items").Rows(i).Item("PurchasePrice"))
                    Profit = ConvertToCurrency(DS3.Tables("sales_items").Rows(i).Item("Profit"))
                    ExecuteSQL("INSERT INTO report_items_profit(Qty,ItemName,Barcode,SalesPrice,PurchasePrice,Profit) VALUES ('" & SqlText(ItemQty) & "','" & SqlText(ItemName) & "','" & SqlText(ItemBarcode) & "','" & SqlText(SellPrice) & "','" & SqlText(PurchasePrice) & "','" & SqlText(Profit) & "')")

                    '****
                    'Fill globals for the summary
                    '****
                    ReportTotalSales += DS3.Tables("sales_items").Rows(i).Item("Total")
                    ReportTotalPurchase += DS3.Tables("sales_items").Rows(i).Item("PurchasePrice")
                    ReportTotalProfit += DS3.Tables("sales_items").Rows(i).Item("Profit")
                    ' Keeps the window responsive between inserts when the date range covers many
                    ' rows.
                    System.Windows.Forms.Application.DoEvents()
                Next
                ' The report is generated from the filled report_items_profit table and the
                ' totals set above; the dialog is disposed after the viewer (Mono ignores a Close
                ' while another modal window is active).
                FrmNewReport.GenerateReport("ItemsProfit", "SELECT * FROM report_items_profit", "report_items_profit")
                Dispose()

            Case AvailableReports.InvoicesProfit
                Dim Sql As String
                Dim TotalRows As Single
                Dim InvNo As String
                Dim InvDate As String
                Dim SoldTo As String

                Dim PurchasePrice As String
                Dim SellPrice As String
                Dim Profit As String
                Dim i As Double


                ' Same flow per invoice: the sales table filtered on InvDateFilter, staged into
                ' report_invoices_profit.
                Sql = "SELECT * FROM sales WHERE InvDateFilter >= " & ReportDateFromValue & " AND InvDateFilter <= " & ReportDateToValue
                SQLQuery3(Sql, "sales")
                TotalRows = RecordCount3("sales")
                If TotalRows < 1 Then
                    ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
                    Exit Sub
                End If
                btnGenerate.Enabled = False
                ExecuteSQL("DELETE FROM report_invoices_profit")
                '****
                'Set globals to zero
                '****
                ReportTotalSales = 0
                ReportTotalPurchase = 0
                ReportTotalProfit = 0

                For i = 0 To TotalRows - 1
                    InvNo = DS3.Tables("sales").Rows(i).Item("InvNum")
                    InvDate = DS3.Tables("sales").Rows(i).Item("InvDate")
                    ' The customer name is first and last name joined by one space.
                    SoldTo = DS3.Tables("sales").Rows(i).Item("FirstName") & Space(1) & DS3.Tables("sales").Rows(i).Item("LastName")
                    PurchasePrice = ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("TotalPurchase"))
                    SellPrice = ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("GrandTotal"))
                    Profit = ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("TotalProfit"))
                    ExecuteSQL("INSERT INTO report_invoices_profit(InvNum,InvDate,CustomerName,TotalPurchase,TotalSales,TotalProfit) VALUES ('" & SqlText(InvNo) & "','" & SqlText(InvDate) & "','" & SqlText(SoldTo) & "','" & SqlText(PurchasePrice) & "','" & SqlText(SellPrice) & "','" & SqlText(Profit) & "')")

                    '****
                    'Fill globals for the summary
                    '****
                    ReportTotalSales += DS3.Tables("sales").Rows(i).Item("GrandTotal")
                    ReportTotalPurchase += DS3.Tables("sales").Rows(i).Item("TotalPurchase")
                    ReportTotalProfit += DS3.Tables("sales").Rows(i).Item("TotalProfit")
                    System.Windows.Forms.Application.DoEvents()
                Next
                ' As in the items branch, the dialog is disposed after the invoice report generated
                ' from report_invoices_profit.
                FrmNewReport.GenerateReport("InvoicesProfit", "SELECT * FROM report_invoices_profit", "report_invoices_profit")
                Dispose()

        End Select
    End Sub
    ''' <summary>
    ''' Entry point for callers: stores the report kind, sets title and description to match, copies
    ''' the title to the caption and shows the dialog modally.
    ''' </summary>
    Sub CreateReport(ByVal cReportType As AvailableReports)
        ReportType = cReportType
        Select Case cReportType
            Case AvailableReports.ItemsProfit
                LblTitle.Text = "Items Profit Report"
                LblDescription.Text = "Calculate profit for sold items"
            Case AvailableReports.InvoicesProfit
                LblTitle.Text = "Invoices Profit Report"
                LblDescription.Text = "Calculate profit for sales invoices"
        End Select
        Me.Text = LblTitle.Text
        Me.ShowDialog()
    End Sub

    Private ReportType As AvailableReports
    ''' <summary>
    ''' Integer values used by ReportType and the Select Case in btnGenerate_Click; 0 is the default
    ''' of ReportType.
    ''' </summary>
    Enum AvailableReports As Integer
        ItemsProfit = 0
        InvoicesProfit = 1
    End Enum
    Private Sub DialogSingleOrMultiDates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
