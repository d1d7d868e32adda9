''' <summary>
''' Presents a menu of report and chart entries, each enabled on load by its matching Permission
''' flag, and most of them hand off to a dialog that builds the report. GenerateReport drives a
''' two-step indicator: it swaps the step images, shows an in-progress panel and starts a timer that
''' repaints that panel while FrmReport.GenerateReport runs. Afterwards it restores the images and
''' re-enables the close button. The vendor-item entry builds its own data: it refills the
''' report_vendor_item table from the items table and then calls GenerateReport. A busy flag makes a
''' second click during its loop return at once.
''' </summary>
Public Class FrmNewReport

#Region "Report Functions"

    ''' <summary>
    ''' ReportName, SQLStr and TableName pass unchanged to FrmReport.GenerateReport with False as
    ''' the fourth argument, and the form gets its input only through the timer ticks and DoEvents.
    ''' </summary>
    Public Sub GenerateReport(ByVal ReportName As String, ByVal SQLStr As String, ByVal TableName As String)

        Me.UseWaitCursor = True

        ' Disabling close keeps the form open while the report is produced, and the button comes
        ' back with the text "Close" once the call returns.
        btnClose.Enabled = False
        PicPointChoose.BackgroundImage = PicTick.BackgroundImage
        PicPointGenerate.BackgroundImage = PicCurrentStep.BackgroundImage

        ' These fixed coordinates place the progress panel inside the form while the reports panel
        ' is hidden.
        PanelInProgress.Top = 100
        PanelInProgress.Left = 155

        PanelInProgress.Visible = True
        PanelReports.Visible = False

        ' Refresh paints the panel swap at once, because the long call below keeps the message
        ' loop from running.
        Me.Refresh()

        While PanelInProgress.Visible = False
            Application.DoEvents()
        End While

        ' Ticks are handled only when messages are pumped, for example by a DoEvents call made
        ' while the report is generated.
        TimerProgress.Start()

        Me.Focus()
        FrmReport.GenerateReport(ReportName, SQLStr, TableName, False)

        ' The panel is hidden and the timer stopped right after the call returns, so the progress
        ' display ends with the report.
        PanelInProgress.Visible = False
        TimerProgress.Stop()

        'Update pictures
        PicPointChoose.BackgroundImage = PicCurrentStep.BackgroundImage
        PicPointGenerate.BackgroundImage = PicStep.BackgroundImage
        btnClose.Text = "Close"
        btnClose.Enabled = True


        Me.UseWaitCursor = False

    End Sub
#End Region

    Private Sub RepSalesInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepSalesInv.Click
        DialogFindSalesInvoice.PrintInvoice()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each tick repaints the progress picture and panel and then pumps pending messages, which
    ''' keeps the in-progress panel drawn.
    ''' </summary>
    Private Sub TimerProgress_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProgress.Tick
        PicProgress.Refresh()
        PanelInProgress.Refresh()
        Application.DoEvents()
    End Sub

    Private Sub RepItemsExpiration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepItemsExpiration.Click
        DialogRepItemsExpiration.ShowDialog()
    End Sub

    Private Sub RepItemsProfit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepItemsProfit.Click
        DialogSingleOrMultiDates.CreateReport(DialogSingleOrMultiDates.AvailableReports.ItemsProfit)
    End Sub

    Private Sub RepInvoicesProfit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepInvoicesProfit.Click
        DialogSingleOrMultiDates.CreateReport(DialogSingleOrMultiDates.AvailableReports.InvoicesProfit)
    End Sub

    Private Sub ChartMonthlyProfit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMonthlyProfit.Click
        DialogMonthlyChart.CreateReport(DialogMonthlyChart.AvailableReports.MonthlyProfit)
    End Sub

    Private Sub ChartMonthlySales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMonthlySales.Click
        DialogMonthlyChart.CreateReport(DialogMonthlyChart.AvailableReports.MonthlySales)
    End Sub

    Private Sub ChartMonthlyCosts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMonthlyCosts.Click
        DialogMonthlyChart.CreateReport(DialogMonthlyChart.AvailableReports.MonthlyCosts)
    End Sub

    Private Sub RepItemSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepItemSales.Click
        DialogRepItemSales.ShowDialog()
    End Sub

    Private Sub ReportStockLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportStockLevel.Click
        DialogRepStockLevel.ShowDialog()
    End Sub

    ''' <summary>
    ''' This flag is set while ReportVendorItem_Click runs, because its loop calls DoEvents and a
    ''' repeated click could otherwise re-enter the handler.
    ''' </summary>
    Private vendorItemBusy As Boolean

    Private Sub ReportVendorItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportVendorItem.Click

        Dim intI As Double
        Dim itemCount As Single
        Dim barCode As String
        Dim itemName As String
        Dim vendorName As String
        Dim stockLevel As String
        Dim purchasePrice As String


        If vendorItemBusy Then Exit Sub
        vendorItemBusy = True

        ReportVendorItem.UseWaitCursor = True
        Me.UseWaitCursor = True
        Me.Refresh()

        ' All items load into DS2 under the table name "items", and RecordCount2 then gives the
        ' row count used as the loop bound.
        SQLQuery2("SELECT * FROM items", "items")

        itemCount = RecordCount2("items")

        ' With no items, a no-result message is shown and report_vendor_item is left as it was.
        If itemCount < 1 Then
            Me.UseWaitCursor = False
            vendorItemBusy = False
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        ' The table is cleared first so the report holds only the rows written by this run.
        ExecuteSQL("DELETE FROM report_vendor_item")


        ' The loop runs from row 0 to itemCount - 1, so 3 items give rows 0, 1 and 2.
        For intI = 0 To itemCount - 1


            ' Each row supplies the vendor name from its VendorID, the stock total looked up by
            ' item name, and the purchase price as currency text.
            vendorName = VendorIDToName(DS2.Tables("items").Rows(intI)("VendorID"))
            itemName = DS2.Tables("items").Rows(intI)("ItemName")
            barCode = DS2.Tables("items").Rows(intI)("Barcode")
            stockLevel = GetTotalInStock(DS2.Tables("items").Rows(intI)("ItemName"))
            purchasePrice = ConvertToCurrency(DS2.Tables("items").Rows(intI)("PurchasePrice").ToString)


            ' Single quotes are doubled so text values stay inside SQL literals, turning Tom's
            ' into Tom''s, while Qty is written without quotes as a number.
            ExecuteSQL("INSERT INTO report_vendor_item(VendorName,ItemName,Barcode,Qty,PurchasePrice) VALUES ('" _
                       & Replace(vendorName, "'", "''") & "','" _
                       & Replace(itemName, "'", "''") & "','" _
                       & Replace(barCode, "'", "''") & "'," _
                       & stockLevel & ",'" _
                       & Replace(purchasePrice, "'", "''") & "')")

            ' DoEvents on each row keeps the form painting during a long item list.
            Application.DoEvents()

        Next

        ' The report reads back the table just filled by the loop.
        GenerateReport("VendorItem", "SELECT * FROM report_vendor_item", "report_vendor_item")

        ReportVendorItem.UseWaitCursor = False
        Me.UseWaitCursor = False
        vendorItemBusy = False

    End Sub

    Private Sub ReportCustomerSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportCustomerSales.Click
        DialogRepCustomerSalesOrStatement.CreateReport(DialogRepCustomerSalesOrStatement.AvailableReports.CustomerSales)
    End Sub

    Private Sub ReportCustomerStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportCustomerStatement.Click
        DialogRepCustomerSalesOrStatement.CreateReport(DialogRepCustomerSalesOrStatement.AvailableReports.CustomerStatement)
    End Sub

    ''' <summary>
    ''' Each menu entry is enabled only when its matching Permission flag is true, so a report that
    ''' is not allowed cannot be opened from this form.
    ''' </summary>
    Private Sub FrmNewReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'set permissions
        RepSalesInv.Enabled = Permission.Report1 '"Sales Invoice"
        ReportCustomerSales.Enabled = Permission.Report2 '"Customer Sales"
        ReportCustomerStatement.Enabled = Permission.Report3 '"Customer Statement"
        RepInvoicesProfit.Enabled = Permission.Report4 '"Invoices Profit"
        RepItemsProfit.Enabled = Permission.Report5 '"Items Profit"
        ReportVendorItem.Enabled = Permission.Report6 '"Vendor Item"
        RepItemSales.Enabled = Permission.Report7 '"Items Sales"
        ReportStockLevel.Enabled = Permission.Report8 '"Stock Level"
        RepItemsExpiration.Enabled = Permission.Report9 '"Items Expiration"

        ChartMonthlySales.Enabled = Permission.Chart1 '"Monthly Sales"
        ChartMonthlyCosts.Enabled = Permission.Chart2 '"Monthly Costs"
        ChartMonthlyProfit.Enabled = Permission.Chart3 '"Monthly Profit"

    End Sub
End Class
