''' <summary>
''' Customer sales report: the items each customer bought (report_customer_sales); no text fields.
''' Stands for the program's .rpt layout of this report: its bound table and its text fields.
''' </summary>
Public Class cReportCustomersSales
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddTable("report_customer_sales")
    End Sub

End Class
