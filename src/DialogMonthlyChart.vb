''' <summary>
''' Callers go through CreateReport, which records the report kind and shows the dialog modally.
''' Generate then validates the year input, loads matching sales rows, totals them into twelve month
''' buckets, rewrites the chart_monthly table, disposes the dialog and opens the chosen chart
''' report.
''' </summary>
Public Class DialogMonthlyChart
    ''' <summary>
    ''' The member passed to CreateReport picks the header texts and which of the three report names
    ''' Generate opens.
    ''' </summary>
    Enum AvailableReports
        MonthlySales
        MonthlyCosts
        MonthlyProfit
    End Enum
    ''' <summary>
    ''' Set only by CreateReport. If the form is shown any other way, it keeps the enum default,
    ''' MonthlySales.
    ''' </summary>
    Private ReportType As AvailableReports
    ''' <summary>
    ''' Every close path disposes the form, so each report needs a fresh instance of this dialog.
    ''' </summary>
    Private Sub DialogRepMonthlyProfit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub
    ''' <summary>
    ''' Fills all three year lists with the same 81 years, from 40 before to 40 after the current
    ''' year. For example, if the current year is Y, the items run from Y-40 to Y+40.
    ''' </summary>
    Private Sub DialogRepMonthlyProfit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim n As Integer

        ComboYear.Items.Clear()

        For n = Now.Date.Year - 40 To Now.Date.Year + 40
            ComboYear.Items.Add(n)
            ComboYearFrom.Items.Add(n)
            ComboYearTo.Items.Add(n)
            Application.DoEvents()
        Next

        ' The optSingleYear option starts checked, so putting the current year here lets Generate
        ' run without any input.
        ComboYear.Text = Now.Date.Year
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
    ''' <summary>
    ''' Each validation failure flashes the marker beside the offending box and leaves the dialog
    ''' open. An empty box only flashes; non-numeric text also shows strEnterValidYear first.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        If optSingleYear.Checked = True Then
            If Len(ComboYear.Text) < 1 Then
                MissingYear.Flash()
                Exit Sub
            ElseIf Not IsNumeric(ComboYear.Text) Then
                ShowMsg(strEnterValidYear, "", MessageBoxIcon.Exclamation)
                MissingYear.Flash()
                Exit Sub
            End If

            ' The year is sent as a number, not a quoted string. The rows are then read back from
            ' DS4's "sales" table.
            SQLQuery4("SELECT * FROM sales WHERE InvDateYear = " & CDbl(ComboYear.Text), "sales")
        ElseIf optYearRange.Checked = True Then
            If Len(ComboYearFrom.Text) < 1 Then
                MissingYearFrom.Flash()
                Exit Sub
            ElseIf Not IsNumeric(ComboYearFrom.Text) Then
                ShowMsg(strEnterValidYear, "", MessageBoxIcon.Exclamation)
                MissingYearFrom.Flash()
                Exit Sub
            End If

            If Len(ComboYearTo.Text) < 1 Then
                MissingYearTo.Flash()
                Exit Sub
            ElseIf Not IsNumeric(ComboYearTo.Text) Then
                ShowMsg(strEnterValidYear, "", MessageBoxIcon.Exclamation)
                MissingYearTo.Flash()
                Exit Sub
            End If

            ' Both ends of the range are inclusive. If From is greater than To, for example 2025
            ' to 2020, no row matches and the strNoResult message appears.
            SQLQuery4("SELECT * FROM sales " & _
                      "WHERE InvDateYear >= " & CDbl(ComboYearFrom.Text) & " AND InvDateYear <= " & CDbl(ComboYearTo.Text), "sales")
        End If

        Dim InvMonth As Integer, Sales As Double, Cost As Double, Profit As Double
        Dim TotalSales As Double, TotalCost As Double, TotalProfit As Double
        Dim RecCount As Single

        RecCount = RecordCount4("sales")
        ' Exiting here happens before chart_monthly is touched, so whatever it held from an
        ' earlier run stays.
        If RecCount < 1 Then
            ShowMsg(strNoResult, , MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim n As Double
        ' Each array has twelve elements, indexes 0 to 11, and starts at zero. InvDateMonth must
        ' be 1 to 12, because it is used minus one as the index.
        Dim TotalSalesMonthly(11) As Double, TotalCostMonthly(11) As Double, TotalProfitMonthly(11) As Double

        TotalSales = 0
        TotalCost = 0
        TotalProfit = 0

        ' Months are bucketed without regard to year. For a 2020 to 2021 range, March sales from
        ' both years add into index 2.
        btnGenerate.Enabled = False
        For n = 0 To RecCount - 1
            InvMonth = DS4.Tables("sales").Rows(n).Item("InvDateMonth")
            Sales = DS4.Tables("sales").Rows(n).Item("GrandTotal")
            Cost = DS4.Tables("sales").Rows(n).Item("TotalPurchase")
            Profit = DS4.Tables("sales").Rows(n).Item("TotalProfit")

            ' For example, an invoice with InvDateMonth 3, GrandTotal 150, TotalPurchase 100 and
            ' TotalProfit 50 adds 150, 100 and 50 to the March slots.
            TotalSalesMonthly(InvMonth - 1) = TotalSalesMonthly(InvMonth - 1) + Sales
            TotalCostMonthly(InvMonth - 1) = TotalCostMonthly(InvMonth - 1) + Cost
            TotalProfitMonthly(InvMonth - 1) = TotalProfitMonthly(InvMonth - 1) + Profit

            ' The grand totals cover every loaded row and are handed on as ReportTotalSales,
            ' ReportTotalPurchase and ReportTotalProfit.
            TotalSales = TotalSales + Sales
            TotalCost = TotalCost + Cost
            TotalProfit = TotalProfit + Profit

            Application.DoEvents()
        Next
        btnGenerate.Enabled = True

        Dim PrevCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

        ' After a successful run the table holds exactly twelve rows, January to December in
        ' order. Months with no sales are stored as 0.
        ExecuteSQL("DELETE FROM chart_monthly")

        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('January'," & TotalSalesMonthly(0) & "," & _
                   TotalCostMonthly(0) & "," & _
                   TotalProfitMonthly(0) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('February'," & TotalSalesMonthly(1) & "," & _
                   TotalCostMonthly(1) & "," & _
                   TotalProfitMonthly(1) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('March'," & TotalSalesMonthly(2) & "," & _
                   TotalCostMonthly(2) & "," & _
                   TotalProfitMonthly(2) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('April'," & TotalSalesMonthly(3) & "," & _
                   TotalCostMonthly(3) & "," & _
                   TotalProfitMonthly(3) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('May'," & TotalSalesMonthly(4) & "," & _
                   TotalCostMonthly(4) & "," & _
                   TotalProfitMonthly(4) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('June'," & TotalSalesMonthly(5) & "," & _
                   TotalCostMonthly(5) & "," & _
                   TotalProfitMonthly(5) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('July'," & TotalSalesMonthly(6) & "," & _
                   TotalCostMonthly(6) & "," & _
                   TotalProfitMonthly(6) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('August'," & TotalSalesMonthly(7) & "," & _
                   TotalCostMonthly(7) & "," & _
                   TotalProfitMonthly(7) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('September'," & TotalSalesMonthly(8) & "," & _
                   TotalCostMonthly(8) & "," & _
                   TotalProfitMonthly(8) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('October'," & TotalSalesMonthly(9) & "," & _
                   TotalCostMonthly(9) & "," & _
                   TotalProfitMonthly(9) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('November'," & TotalSalesMonthly(10) & "," & _
                   TotalCostMonthly(10) & "," & _
                   TotalProfitMonthly(10) & ")")
        ExecuteSQL("INSERT INTO chart_monthly(MonthName,TotalSales,TotalPurchase,TotalProfit) " & _
                   "VALUES ('December'," & TotalSalesMonthly(11) & "," & _
                   TotalCostMonthly(11) & "," & _
                   TotalProfitMonthly(11) & ")")
        System.Threading.Thread.CurrentThread.CurrentCulture = PrevCulture

        ' The header text is the raw combo text for a single year, or "From: 2020, To: 2021" style
        ' text for a range.
        If optSingleYear.Checked = True Then
            ReportYear = ComboYear.Text
        ElseIf optYearRange.Checked = True Then
            ReportYear = "From: " & ComboYearFrom.Text & ", To: " & ComboYearTo.Text
        End If

        ReportTotalSales = TotalSales
        ReportTotalPurchase = TotalCost
        ReportTotalProfit = TotalProfit

        ' All three reports read the same chart_monthly rows; only the report name passed differs.
        Select Case ReportType
            Case AvailableReports.MonthlySales
                FrmNewReport.GenerateReport("MonthlySalesChart", "SELECT * FROM chart_monthly", "chart_monthly")
            Case AvailableReports.MonthlyCosts
                FrmNewReport.GenerateReport("MonthlyCostsChart", "SELECT * FROM chart_monthly", "chart_monthly")
            Case AvailableReports.MonthlyProfit
                FrmNewReport.GenerateReport("MonthlyProfitChart", "SELECT * FROM chart_monthly", "chart_monthly")
        End Select

        ' The dialog is disposed after the report (Mono ignores a Close while another modal window is active).
        Dispose()
    End Sub
    ''' <summary>
    ''' Switching back to one year resets the year to the current one and hides every missing
    ''' marker.
    ''' </summary>
    Private Sub optSingleYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSingleYear.CheckedChanged
        If optSingleYear.Checked = True Then
            DisableAll()
            ComboYear.Enabled = True
            ComboYear.Text = Now.Date.Year
        End If
    End Sub
    ''' <summary>
    ''' Shared reset used by both option handlers before they re-enable only their own inputs.
    ''' </summary>
    Private Sub DisableAll()
        ComboYear.Enabled = False
        PanelYearRange.Enabled = False
        MissingYear.Visible = False
        MissingYearFrom.Visible = False
        MissingYearTo.Visible = False
    End Sub
    ''' <summary>
    ''' The From and To boxes keep whatever text they last held.
    ''' </summary>
    Private Sub optYearRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optYearRange.CheckedChanged
        If optYearRange.Checked = True Then
            DisableAll()
            PanelYearRange.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Entry point for callers. It sets the header texts and ReportType before ShowDialog, so
    ''' Generate knows which report to open, and it blocks until the dialog closes.
    ''' </summary>
    Public Sub CreateReport(ByVal RepType As AvailableReports)

        Select Case RepType
            Case AvailableReports.MonthlySales
                LblTitle.Text = "Monthly Sales"
                LblDescription.Text = "Monthly Sales Chart"
            Case AvailableReports.MonthlyCosts
                LblTitle.Text = "Monthly Costs"
                LblDescription.Text = "Monthly Costs Chart"
            Case AvailableReports.MonthlyProfit
                LblTitle.Text = "Monthly Profit"
                LblDescription.Text = "Monthly Profit Chart"
        End Select

        ReportType = RepType
        ' The window caption always mirrors the title chosen above.
        Me.Text = LblTitle.Text
        Me.ShowDialog()
    End Sub
End Class
