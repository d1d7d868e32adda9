''' <summary>
''' Items profit report: the sold items of report_items_profit with the period and the totals.
''' Stands for the program's .rpt layout of this report: its bound table and its text fields.
''' </summary>
Public Class cReportItemsProfit
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddTable("report_items_profit")
        AddTextObject("txtDescription")
        AddTextObject("txtTotalSales")
        AddTextObject("txtTotalPurchase")
        AddTextObject("txtTotalProfit")
    End Sub

End Class
