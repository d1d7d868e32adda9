''' <summary>
''' Builds one Crystal Reports document chosen by name, fills its text objects from database queries
''' and shared report values, and shows it modally in this form's viewer. GenerateReport runs the
''' caller's query into a data table and stops with a message if no rows came back. It can then show
''' a loading dialog, pick the report by ReportName, set header text through SetReportField and
''' SetCompanyInfo, bind the table rows and pass the document to ShowReport. ShowReport can wait
''' until a shared loaded or canceled flag is set, and the form is disposed instead of shown when it
''' returns False. The Activated handler reads the progress choice stored by GenerateReport to
''' decide whether to restore FrmNewReport's controls.
''' </summary>
Public Class FrmReport

    ''' <summary>
    ''' One report document per Case in GenerateReport, created with the form; only the one picked
    ''' by ReportName is filled, bound and shown.
    ''' </summary>
    Dim SalesInvoice As New cReportSalesInvoice
    Dim ItemsExpirationReport As New cReportItemsExpiration
    Dim ItemsProfitReport As New cReportItemsProfit
    Dim InvoicesProfitReport As New cReportInvoicesProfit
    Dim ItemSalesReport As New cReportItemSales
    Dim StockLevelReport As New cReportStockLevel
    Dim VendorItemReport As New cReportVendorItem
    Dim CustomersSalesReport As New cReportCustomersSales
    Dim CustomerStatementReport As New cReportCustomerStatement

    'Graphs
    Dim MonthlySalesChart As New cChartMonthlySales
    Dim MonthlyCostsChart As New cChartMonthlyCosts
    Dim MonthlyProfitChart As New cChartMonthlyProfit

    ''' <summary>
    ''' Copied from GenerateReport's ShowProgress argument before ShowDialog, so the Activated
    ''' handler can see which path was taken.
    ''' </summary>
    Dim boolShowProgress As Boolean

    ''' <summary>
    ''' Runs when the modal dialog becomes active. Without a progress dialog it puts FrmNewReport
    ''' back into its idle state: report list visible, in-progress panel hidden, its timer stopped
    ''' and its close button usable again. When progress was requested this reset is skipped.
    ''' </summary>
    Private Sub FrmReport_Activated(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles Me.Activated

        If boolShowProgress = False Then
            FrmNewReport.PanelReports.Visible = True
            FrmNewReport.PanelInProgress.Visible = False
            FrmNewReport.TimerProgress.Stop()
            FrmNewReport.btnClose.Enabled = True
        End If


    End Sub

    Private Sub FrmReport_FormClosing(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing

        ' Disposing on close means this form instance is not reused once its report has been
        ' shown.
        Dispose()

    End Sub

    ''' <summary>
    ''' ReportName selects the Case; SQLStr is run into TableName, and that table must be the one
    ''' the chosen Case binds: "report_sales_items" for SalesInvoice, "report_items_expiration" for
    ''' ItemsExpiration, and DS4's first table for every other Case.
    ''' </summary>
    Public Sub GenerateReport(ByVal ReportName As String, ByVal SQLStr As String, ByVal TableName As String, ByVal ShowProgress As Boolean)
        Dim RecordCount As Single
        Dim boolShow As Boolean

        ' Runs before the progress dialog appears, so an empty result is reported at once without
        ' opening that dialog.
        ModDatabase.SQLQuery4(SQLStr, TableName)
        RecordCount = ModDatabase.RecordCount4(TableName)

        ' With zero rows the user gets the no-result message and the form is neither disposed nor
        ' shown.
        If RecordCount < 1 Then

            ShowMsg(strNoResult)
            Exit Sub

        End If

        ' Stored before any Case runs so the Activated handler sees the same choice this call
        ' uses.
        boolShowProgress = ShowProgress

        If ShowProgress = True Then

            ' ShowReport's wait loop only ends when one of these flags becomes True, so both must
            ' be cleared before the loading dialog can set them.
            ReportCanceled = False
            ReportLoaded = False

            ' DoEvents on both sides of Show lets pending window messages run so the loading
            ' dialog is painted before the report work below starts.
            Windows.Forms.Application.DoEvents()
            DialogLoadingReport.Show()
            Windows.Forms.Application.DoEvents()

        End If

        ' A ReportName that matches no Case leaves boolShow False, so the form is disposed and
        ' never shown.
        Select Case ReportName
            Case "SalesInvoice"
                '///////////////////////////////////////////////////////////////////////////////////////////

                ModDatabase.SQLQuery3("SELECT * FROM sales WHERE id = " & ReportInvID, "sales")
                ' The invoice header comes from a second query on the sales table by ReportInvID,
                ' while the line items come from the caller's query in DS4.
                RecordCount = ModDatabase.RecordCount3("sales")

                ' If the invoice row is missing the form is disposed right away and ShowReport is
                ' never reached.
                If RecordCount < 1 Then

                    Dispose()
                    Exit Sub

                End If

                SetCompanyInfo(SalesInvoice)

                SetReportField("txtInvDate", ModDatabase.RecordData3("InvDate", "sales"), SalesInvoice)
                SetReportField("txtInvNum", ModDatabase.RecordData3("InvNum", "sales"), SalesInvoice)
                SetReportField("txtBillingAddress1", ModDatabase.RecordData3("Address1", "sales"), SalesInvoice)
                SetReportField("txtBillingAddress2", ModDatabase.RecordData3("Address2", "sales"), SalesInvoice)

                ' Joins city and state with ", " only when both are present; one alone is used by
                ' itself. With both empty no branch runs and txtBillingCityState keeps its text
                ' from the report design.
                If Len(ModDatabase.RecordData3("City", "sales")) > 0 And Len(ModDatabase.RecordData3("State", "sales")) > 0 Then

                    SetReportField("txtBillingCityState", ModDatabase.RecordData3("City", "sales") & ", " & _
                    ModDatabase.RecordData3("State", "sales"), SalesInvoice)

                ElseIf Len(ModDatabase.RecordData3("City", "sales")) > 0 And Len(ModDatabase.RecordData3("State", "sales")) < 1 Then

                    SetReportField("txtBillingCityState", ModDatabase.RecordData3("City", "sales"), SalesInvoice)

                ElseIf Len(ModDatabase.RecordData3("City", "sales")) < 1 And Len(ModDatabase.RecordData3("State", "sales")) > 0 Then

                    SetReportField("txtBillingCityState", ModDatabase.RecordData3("State", "sales"), SalesInvoice)

                End If

                SetReportField("txtBillingCountry", ModDatabase.RecordData3("Country", "sales"), SalesInvoice)
                SetReportField("txtBillingZIP", ModDatabase.RecordData3("ZIP", "sales"), SalesInvoice)

                SetReportField("txtShippingAddress1", ModDatabase.RecordData3("Shipping_Address1", "sales"), SalesInvoice)
                SetReportField("txtShippingAddress2", ModDatabase.RecordData3("Shipping_Address2", "sales"), SalesInvoice)

                ' Same city and state rule as the billing block, applied to the shipping columns.
                If Len(ModDatabase.RecordData3("Shipping_City", "sales")) > 0 And Len(ModDatabase.RecordData3("Shipping_State", "sales")) > 0 Then

                    SetReportField("txtShippingCityState", ModDatabase.RecordData3("Shipping_City", "sales") & ", " & _
                    ModDatabase.RecordData3("Shipping_State", "sales"), SalesInvoice)

                ElseIf Len(ModDatabase.RecordData3("Shipping_City", "sales")) > 0 And Len(ModDatabase.RecordData3("Shipping_State", "sales")) < 1 Then

                    SetReportField("txtShippingCityState", ModDatabase.RecordData3("Shipping_City", "sales"), SalesInvoice)

                ElseIf Len(ModDatabase.RecordData3("Shipping_City", "sales")) < 1 And Len(ModDatabase.RecordData3("Shipping_State", "sales")) > 0 Then

                    SetReportField("txtShippingCityState", ModDatabase.RecordData3("Shipping_State", "sales"), SalesInvoice)

                End If

                SetReportField("txtShippingCountry", ModDatabase.RecordData3("Shipping_Country", "sales"), SalesInvoice)
                SetReportField("txtShippingZIP", ModDatabase.RecordData3("Shipping_ZIP", "sales"), SalesInvoice)

                ' Each amount is read from its column as it stands; the tax total is SecTax.
                SetReportField("txtSubTotal", ConvertToCurrency(ModDatabase.RecordData3("Total", "sales")), SalesInvoice)
                SetReportField("txtTaxTotal", ConvertToCurrency(ModDatabase.RecordData3("SecTax", "sales")), SalesInvoice)
                SetReportField("txtShippingTotal", ConvertToCurrency(ModDatabase.RecordData3("Shipping", "sales")), SalesInvoice)
                SetReportField("txtGrandTotal", ConvertToCurrency(ModDatabase.RecordData3("GrandTotal", "sales")), SalesInvoice)

                SetReportField("txtPaymentMethod", ModDatabase.RecordData3("PaymentMethod", "sales"), SalesInvoice)
                SetReportField("txtNotes", ModDatabase.RecordData3("Notes", "sales"), SalesInvoice)

                Me.Text = "Sales Invoice"
                ' Binds the item rows from the caller's query; the table name here must match
                ' TableName given to GenerateReport.
                SalesInvoice.Database.Tables("report_sales_items").SetDataSource(DS4.Tables("report_sales_items"))
                boolShow = ShowReport(SalesInvoice, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "ItemsExpiration"
                '///////////////////////////////////////////////////////////////////////////////////////////

                Me.Text = "Items Expiration Report"
                ' Has no header fields to set; only the rows from the caller's query are bound.
                ItemsExpirationReport.Database.Tables("report_items_expiration").SetDataSource(DS4.Tables("report_items_expiration"))
                boolShow = ShowReport(ItemsExpirationReport, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "ItemsProfit"
                '///////////////////////////////////////////////////////////////////////////////////////////

                If ReportDateFromValue = ReportDateToValue Then

                    SetReportField("txtDescription", "Sold Items Profit, Date: " & ReportDateFrom, ItemsProfitReport)

                Else

                    SetReportField("txtDescription", "Sold Items Profit From: " & ReportDateFrom & ", To: " & ReportDateTo, ItemsProfitReport)

                End If

                ' Totals come from shared values computed before this call, not from the bound
                ' rows, so they must already match SQLStr's results.
                SetReportField("txtTotalSales", ConvertToCurrency(ReportTotalSales), ItemsProfitReport)
                SetReportField("txtTotalPurchase", ConvertToCurrency(ReportTotalPurchase), ItemsProfitReport)
                SetReportField("txtTotalProfit", ConvertToCurrency(ReportTotalProfit), ItemsProfitReport)

                Me.Text = "Items Profit Report"
                ' Binds by position: the report's first table gets DS4's first table, so the
                ' query's columns must fit that table's layout.
                ItemsProfitReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(ItemsProfitReport, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "InvoicesProfit"
                '///////////////////////////////////////////////////////////////////////////////////////////

                If ReportDateFromValue = ReportDateToValue Then

                    SetReportField("txtDescription", "Invoices Profit, Date: " & ReportDateFrom, InvoicesProfitReport)

                Else

                    SetReportField("txtDescription", "Invoices Profit From: " & ReportDateFrom & ", To: " & ReportDateTo, InvoicesProfitReport)

                End If

                SetReportField("txtTotalSales", ConvertToCurrency(ReportTotalSales), InvoicesProfitReport)
                SetReportField("txtTotalPurchase", ConvertToCurrency(ReportTotalPurchase), InvoicesProfitReport)
                SetReportField("txtTotalProfit", ConvertToCurrency(ReportTotalProfit), InvoicesProfitReport)

                Me.Text = "Invoices Profit Report"
                InvoicesProfitReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(InvoicesProfitReport, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "ItemSales"
                '///////////////////////////////////////////////////////////////////////////////////////////

                SetReportField("txtItemName", ReportItemName, ItemSalesReport)
                SetReportField("txtDateFrom", ReportDateFrom, ItemSalesReport)
                SetReportField("txtDateTo", ReportDateTo, ItemSalesReport)
                SetReportField("txtTotalQty", ReportTotalQty, ItemSalesReport)
                SetReportField("txtTotalSales", ConvertToCurrency(ReportTotalSales), ItemSalesReport)

                Me.Text = "Item Sales Report"
                ItemSalesReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(ItemSalesReport, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "StockLevel"
                '///////////////////////////////////////////////////////////////////////////////////////////

                SetReportField("txtDetails", ReportDetails, StockLevelReport)

                Me.Text = "Stock Level Report"
                StockLevelReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(StockLevelReport, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "VendorItem"
                '///////////////////////////////////////////////////////////////////////////////////////////

                Me.Text = "Vendor Item Report"
                ' Has no header fields; only the rows are bound.
                VendorItemReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(VendorItemReport, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "CustomersSales"
                '///////////////////////////////////////////////////////////////////////////////////////////

                Me.Text = "Customer Sales Report"
                ' Has no header fields; only the rows are bound.
                CustomersSalesReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(CustomersSalesReport, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "CustomerStatement"
                '///////////////////////////////////////////////////////////////////////////////////////////

                SetReportField("txtCustomerName", ReportCustomerName, CustomerStatementReport)
                ' The statement total is taken from ReportTotalSales.
                SetReportField("txtGrandTotal", ConvertToCurrency(ReportTotalSales), CustomerStatementReport)

                Me.Text = "Customer Statement Report"
                CustomerStatementReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(CustomerStatementReport, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "MonthlyProfitChart"
                '///////////////////////////////////////////////////////////////////////////////////////////

                SetReportField("txtChartYear", ReportYear, MonthlyProfitChart)
                SetReportField("txtTotalProfit", ConvertToCurrency(ReportTotalProfit), MonthlyProfitChart)

                Me.Text = "Monthly Profit"
                MonthlyProfitChart.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(MonthlyProfitChart, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "MonthlySalesChart"
                '///////////////////////////////////////////////////////////////////////////////////////////

                SetReportField("txtChartYear", ReportYear, MonthlySalesChart)
                SetReportField("txtTotalSales", ConvertToCurrency(ReportTotalSales), MonthlySalesChart)

                Me.Text = "Monthly Sales"
                MonthlySalesChart.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(MonthlySalesChart, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////
            Case "MonthlyCostsChart"
                '///////////////////////////////////////////////////////////////////////////////////////////

                SetReportField("txtChartYear", ReportYear, MonthlyCostsChart)
                ' The costs chart shows ReportTotalPurchase, and its field is named txtTotal
                ' rather than a sales or profit name.
                SetReportField("txtTotal", ConvertToCurrency(ReportTotalPurchase), MonthlyCostsChart)

                Me.Text = "Monthly Costs"
                MonthlyCostsChart.Database.Tables(0).SetDataSource(DS4.Tables(0))
                boolShow = ShowReport(MonthlyCostsChart, ShowProgress)

                '///////////////////////////////////////////////////////////////////////////////////////////

        End Select


        ' False means the user canceled while waiting or no Case matched; either way the form is
        ' released without being shown.
        If boolShow = False Then

            Dispose()
            Exit Sub

        End If

        ' Modal display; Activated fires here and uses boolShowProgress to decide about
        ' FrmNewReport's controls.
        ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns True once the document is given to the viewer, or False if the wait ended by cancel.
    ''' </summary>
    Private Function ShowReport(ByVal ReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument, _
    ByVal ShowProgress As Boolean) As Boolean

        ' With On Error Resume Next a runtime error in any statement below is skipped and
        ' execution goes on to the next, so reaching the end still returns True.
        On Error Resume Next

        If ShowProgress = True Then

            ' Busy-waits while pumping messages, so the loading dialog stays responsive and can
            ' set ReportLoaded or ReportCanceled. Without progress the wait is skipped entirely.
            While ReportLoaded = False And ReportCanceled = False

                Windows.Forms.Application.DoEvents()

            End While

            ' Cancel takes priority: the document is never assigned to the viewer.
            If ReportCanceled = True Then

                ShowReport = False
                Exit Function

            End If

        End If

        ' Assigning ReportSource makes the viewer render the document that GenerateReport filled
        ' and bound.
        ReportViewer.ReportSource = ReportDocument

        ShowReport = True

    End Function

    ''' <summary>
    ''' Copies CompanyInfo into the header text objects; each report passed in must define every
    ''' field named here.
    ''' </summary>
    Private Sub SetCompanyInfo(ByVal cReport As CrystalDecisions.CrystalReports.Engine.ReportDocument)

        SetReportField("txtCompanyName", CompanyInfo.CompanyName, cReport)
        SetReportField("txtCompanyAddress1", CompanyInfo.Address1, cReport)
        SetReportField("txtCompanyAddress2", CompanyInfo.Address2, cReport)

        ' Same join rule as the invoice addresses: "City, State" when both are present, one alone
        ' when the other is empty. With both empty txtCompanyCityZIP is not touched, even though
        ' the field name mentions ZIP.
        If Len(CompanyInfo.City) > 0 And Len(CompanyInfo.State) > 0 Then

            SetReportField("txtCompanyCityZIP", CompanyInfo.City & ", " & _
                CompanyInfo.State, cReport)

        ElseIf Len(CompanyInfo.City) > 0 And Len(CompanyInfo.State) < 1 Then

            SetReportField("txtCompanyCityZIP", CompanyInfo.City, cReport)

        ElseIf Len(CompanyInfo.City) < 1 And Len(CompanyInfo.State) > 0 Then

            SetReportField("txtCompanyCityZIP", CompanyInfo.State, cReport)

        End If

        SetReportField("txtCompanyPhone", CompanyInfo.Phone, cReport)

    End Sub

    ''' <summary>
    ''' Looks up a report object by its design name and replaces its text, so FieldName must name a
    ''' text object in that report.
    ''' </summary>
    Private Sub SetReportField(ByVal FieldName As String, ByVal Value As String, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)

        Dim myField As CrystalDecisions.CrystalReports.Engine.TextObject

        ' CType raises an InvalidCastException if the named object is not a TextObject, for
        ' example a field or picture object.
        myField = CType(Report.ReportDefinition.ReportObjects(FieldName), CrystalDecisions.CrystalReports.Engine.TextObject)

        myField.Text = Value

    End Sub


End Class
