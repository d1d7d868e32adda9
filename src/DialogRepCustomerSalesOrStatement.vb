''' <summary>
''' Fills a report table from sales records and opens the report viewer, for either a customer sales
''' report or a customer statement. CreateReport is the entry point: it fills the customer list for
''' the chosen mode, stores ReportType and shows the dialog modally. Generate checks the dates, then
''' hands off to one of two report builders. Each builder loads sales into DS2 through SQLQuery2,
''' empties its report table, inserts one row per invoice or per line item, disposes the dialog, and
''' passes the table to FrmNewReport.GenerateReport.
''' </summary>
Public Class DialogRepCustomerSalesOrStatement

    Enum AvailableReports
        CustomerSales
        CustomerStatement
    End Enum

    ''' <summary>
    ''' Set only in CreateReport; if that was never called it keeps the enum default, CustomerSales.
    ''' </summary>
    Private ReportType As AvailableReports

    ''' <summary>
    ''' Doubles each single quote so the value stays inside a quoted SQL literal, e.g. O'Brien
    ''' becomes O''Brien; unquoted numbers and dates never pass through here.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Disposing on close means each instance serves a single CreateReport call.
    ''' </summary>
    Private Sub DialogRepCustomerSales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Dates are checked only in date-range mode; From is checked first, so with both empty only
    ''' MissingDateFrom flashes and nothing runs.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click

        If optDateRange.Checked = True Then

            If InputDateFrom.IsEmpty = True Then
                MissingDateFrom.Flash()
                Exit Sub
            End If

            If InputDateTo.IsEmpty = True Then
                MissingDateTo.Flash()
                Exit Sub
            End If

        End If

        ' Each builder does its own customer check, because only the statement report requires a
        ' specific customer.
        Select Case ReportType
            Case AvailableReports.CustomerSales : CustomerSalesReport()
            Case AvailableReports.CustomerStatement : CustomerStatementReport()
        End Select

    End Sub

    ''' <summary>
    ''' In statement mode CreateReport adds no "All Customers" entry and selects nothing, so the
    ''' list text stays empty until the user picks one.
    ''' </summary>
    Private Sub CustomerStatementReport()

        If Len(ComboCustomer.Text) < 1 Then
            ShowMsg("Please select a customer", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        ' Both branches filter by customer ID; the date branch adds inclusive InvDateFilter
        ' bounds, using .Date so the time of day is dropped.
        If optAllItems.Checked = True Then
            SQLQuery2("SELECT * FROM sales WHERE CustomerID = '" & SqlText(CustomerNameToID(ComboCustomer.Text)) & "'", "sales")
        ElseIf optDateRange.Checked = True Then
            SQLQuery2("SELECT * FROM sales WHERE InvDateFilter >= " & GetDateValue(InputDateFrom.Value.Date) & " AND InvDateFilter <= " & GetDateValue(InputDateTo.Value.Date) & " AND CustomerID = '" & SqlText(CustomerNameToID(ComboCustomer.Text)) & "'", "sales")
        End If

        ' With no rows the method stops before the report table is cleared, so its earlier
        ' contents remain.
        Dim i As Single = RecordCount2("sales")
        If i < 1 Then ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing) : Exit Sub

        ' Clearing first means the report table holds only this run's invoices.
        btnGenerate.Enabled = False
        ExecuteSQL("DELETE FROM report_customer_statement")

        Dim InvDate As String
        Dim InvNum As String
        Dim Total As String
        Dim Shipping As String
        Dim paid As String
        Dim GrandTotal As String
        ' Sums the raw GrandTotal values rather than the formatted strings, e.g. 100.50 and 49.50
        ' give 150; Paid is not subtracted.
        Dim AccumTotalBeforePaid As Double = 0

        For u As Double = 0 To i - 1

            InvDate = DS2.Tables("sales").Rows(u).Item("InvDate")
            InvNum = DS2.Tables("sales").Rows(u).Item("InvNum")
            Total = ConvertToCurrency(DS2.Tables("sales").Rows(u).Item("Total"))
            Shipping = ConvertToCurrency(DS2.Tables("sales").Rows(u).Item("Shipping"))
            paid = ConvertToCurrency(DS2.Tables("sales").Rows(u).Item("Paid"))
            GrandTotal = ConvertToCurrency(DS2.Tables("sales").Rows(u).Item("GrandTotal"))

            ExecuteSQL("INSERT INTO report_customer_statement(InvDate,InvNum,Total,Shipping,Paid,GrandTotal) VALUES ('" & SqlText(InvDate) & "','" & SqlText(InvNum) & "','" & SqlText(Total) & "','" & SqlText(Shipping) & "','" & SqlText(paid) & "','" & SqlText(GrandTotal) & "')")
            AccumTotalBeforePaid += CDec(DS2.Tables("sales").Rows(u).Item("GrandTotal").ToString)
            ' Keeps the UI responsive while rows are inserted one at a time.
            Application.DoEvents()

        Next

        ' Both values are assigned before GenerateReport runs.
        ReportCustomerName = ComboCustomer.Text
        ReportTotalSales = AccumTotalBeforePaid

        ' The report is built from the table filled above; the dialog is disposed once the viewer is
        ' closed (Mono ignores a Close while another modal window is active).
        FrmNewReport.GenerateReport("CustomerStatement", "SELECT * FROM report_customer_statement", "report_customer_statement")

        Me.Dispose()

    End Sub

    Private Sub CustomerSalesReport()

        Dim Price As String
        Dim CustomerName As String
        Dim ItemName As String

        Dim FilterQuery As String = ""
        Dim SalesTempTable As Single

        Dim Qty As String
        Dim TaxRate As String
        Dim TotalPrice As String

        Dim CustomerID As String

        ' Index 0 is the "All Customers" entry added by CreateReport, so only a higher index adds
        ' a customer filter.
        If ComboCustomer.SelectedIndex > 0 Then
            CustomerID = "CustomerID = '" & SqlText(CustomerNameToID(ComboCustomer.Text)) & "'"
        Else
            CustomerID = vbNullString
        End If

        If optAllItems.Checked = True Then

            FilterQuery = "SELECT * FROM sales"
            If Len(CustomerID) > 0 Then
                FilterQuery &= " WHERE " & CustomerID
            End If

        ElseIf optDateRange.Checked = True Then
            ' Here the date bounds always start the WHERE clause, so a customer filter is joined
            ' with AND; with All Customers the query filters by date alone.
            FilterQuery = "SELECT * FROM sales WHERE InvDateFilter >= " & GetDateValue(InputDateFrom.Value.Date) & " AND InvDateFilter <= " & GetDateValue(InputDateTo.Value.Date)
            If Len(CustomerID) > 0 Then
                FilterQuery &= " AND " & CustomerID
            End If
        End If

        SQLQuery2(FilterQuery, "sales")
        SalesTempTable = RecordCount2("sales")
        If SalesTempTable < 1 Then ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing) : Exit Sub

        btnGenerate.Enabled = False
        ExecuteSQL("DELETE FROM report_customer_sales")

        Dim SalesItemsTempTable As Double
        Dim SalesID As Single
        Dim q As Double
        Dim p As Double

        ' Each sale's line items are loaded into DS3 by InvID; a sale with no items adds nothing
        ' to the report.
        For q = 0 To SalesTempTable - 1

            SalesID = DS2.Tables("sales").Rows(q).Item("id")

            SQLQuery3("SELECT * FROM sales_items WHERE InvID = " & SalesID, "sales_items")
            SalesItemsTempTable = RecordCount3("sales_items")

            If SalesItemsTempTable > 0 Then

                For p = 0 To SalesItemsTempTable - 1

                    ' The name comes from the sale row as first name, a space, then last name, and
                    ' repeats on every item row.
                    CustomerName = DS2.Tables("sales").Rows(q).Item("FirstName") & Space(1) & DS2.Tables("sales").Rows(q).Item("LastName")

                    Qty = DS3.Tables("sales_items").Rows(p).Item("Qty")
                    ItemName = ItemIDToName(DS3.Tables("sales_items").Rows(p).Item("ItemID"))

                    Price = ConvertToCurrency(DS3.Tables("sales_items").Rows(p).Item("Price"))
                    TaxRate = DS3.Tables("sales_items").Rows(p).Item("TaxRate")
                    TotalPrice = ConvertToCurrency(DS3.Tables("sales_items").Rows(p).Item("Total"))

                    ' Qty goes in unquoted as a number, while the other values are quoted after
                    ' passing through SqlText.
                    ExecuteSQL("INSERT INTO report_customer_sales(CustomerName,Qty,ItemName,Amount,TaxRate,TotalPrice) VALUES ('" & SqlText(CustomerName) & "'," & Qty & ",'" & SqlText(ItemName) & "','" & SqlText(Price) & "','" & SqlText(TaxRate) & "','" & SqlText(TotalPrice) & "')")
                    Application.DoEvents()
                Next
            End If

        Next

        FrmNewReport.GenerateReport("CustomersSales", "SELECT * FROM report_customer_sales", "report_customer_sales")

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Runs the customer search through DoReportSearch; nothing is read back into this dialog here.
    ''' </summary>
    Private Sub btnCustomerSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerSearch.Click
        Dim C As New DialogFindCustomer
        C.DoReportSearch()
    End Sub

    ''' <summary>
    ''' Only this handler turns the date panel off again, and it also hides any shown missing-date
    ''' markers.
    ''' </summary>
    Private Sub optAllItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAllItems.CheckedChanged
        If optAllItems.Checked = True Then
            Me.PanelDateRange.Enabled = False
            MissingDateFrom.Visible = False
            MissingDateTo.Visible = False
        End If
    End Sub

    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked = True Then
            Me.PanelDateRange.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sales mode puts "All Customers" at index 0 and selects it, while statement mode leaves no
    ''' selection. ReportType is stored before ShowDialog, which blocks until the dialog is
    ''' disposed.
    ''' </summary>
    Public Sub CreateReport(ByVal cReportType As AvailableReports)

        ComboCustomer.Items.Clear()

        Select Case cReportType

            Case AvailableReports.CustomerSales
                ComboCustomer.Items.Add("All Customers")
                FillList_Customers(ComboCustomer, False, False)
                ComboCustomer.SelectedIndex = 0
                LblTitle.Text = "Customer Sales Report"
                LblDescription.Text = "Show items purchased by a selected customer"


            Case AvailableReports.CustomerStatement
                FillList_Customers(ComboCustomer, False, True)
                LblTitle.Text = "Customer Statement Report"
                LblDescription.Text = "Show invoice details for a selected customer"

        End Select

        ReportType = cReportType
        Me.Text = LblTitle.Text
        ShowDialog()

    End Sub

End Class
