''' <summary>
''' Items expiration report: the rows of report_items_expiration; no text fields.
''' Stands for the program's .rpt layout of this report: its bound table and its text fields.
''' </summary>
Public Class cReportItemsExpiration
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddTable("report_items_expiration")
    End Sub

End Class
