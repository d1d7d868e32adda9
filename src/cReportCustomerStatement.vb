''' <summary>
''' Customer statement: one customer's invoices (report_customer_statement) with the name and the grand total.
''' Stands for the program's .rpt layout of this report: its bound table and its text fields.
''' </summary>
Public Class cReportCustomerStatement
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddTable("report_customer_statement")
        AddTextObject("txtCustomerName")
        AddTextObject("txtGrandTotal")
    End Sub

End Class
