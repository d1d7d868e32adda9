''' <summary>
''' Vendor item report: the items of each vendor (report_vendor_item); no text fields.
''' Stands for the program's .rpt layout of this report: its bound table and its text fields.
''' </summary>
Public Class cReportVendorItem
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddTable("report_vendor_item")
    End Sub

End Class
