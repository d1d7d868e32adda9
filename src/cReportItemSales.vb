''' <summary>
''' Item sales report: who bought one item (report_items_sales), with the item, the period and the totals.
''' Stands for the program's .rpt layout of this report: its bound table and its text fields.
''' </summary>
Public Class cReportItemSales
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddTable("report_items_sales")
        AddTextObject("txtItemName")
        AddTextObject("txtDateFrom")
        AddTextObject("txtDateTo")
        AddTextObject("txtTotalQty")
        AddTextObject("txtTotalSales")
    End Sub

End Class
