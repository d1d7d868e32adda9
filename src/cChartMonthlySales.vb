''' <summary>
''' Monthly sales chart: the twelve months of chart_monthly with the year and the total sales.
''' Stands for the program's .rpt layout of this report: its bound table and its text fields.
''' </summary>
Public Class cChartMonthlySales
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddTable("chart_monthly")
        AddTextObject("txtChartYear")
        AddTextObject("txtTotalSales")
    End Sub

End Class
