''' <summary>
''' Stock level report: the items of report_stock_level under a line saying which items they are.
''' Stands for the program's .rpt layout of this report: its bound table and its text fields.
''' </summary>
Public Class cReportStockLevel
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddTable("report_stock_level")
        AddTextObject("txtDetails")
    End Sub

End Class
