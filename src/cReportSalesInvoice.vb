''' <summary>
''' Sales invoice: the sold lines of report_sales_items under the company, billing, shipping and
''' totals fields that FrmReport fills from the invoice's sales row.
''' Stands for the program's .rpt layout of this report: its bound table and its text fields.
''' </summary>
Public Class cReportSalesInvoice
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddTable("report_sales_items")
        AddTextObject("txtCompanyName")
        AddTextObject("txtCompanyAddress1")
        AddTextObject("txtCompanyAddress2")
        AddTextObject("txtCompanyCityZIP")
        AddTextObject("txtCompanyPhone")
        AddTextObject("txtInvDate")
        AddTextObject("txtInvNum")
        AddTextObject("txtBillingAddress1")
        AddTextObject("txtBillingAddress2")
        AddTextObject("txtBillingCityState")
        AddTextObject("txtBillingCountry")
        AddTextObject("txtBillingZIP")
        AddTextObject("txtShippingAddress1")
        AddTextObject("txtShippingAddress2")
        AddTextObject("txtShippingCityState")
        AddTextObject("txtShippingCountry")
        AddTextObject("txtShippingZIP")
        AddTextObject("txtSubTotal")
        AddTextObject("txtTaxTotal")
        AddTextObject("txtShippingTotal")
        AddTextObject("txtGrandTotal")
        AddTextObject("txtPaymentMethod")
        AddTextObject("txtNotes")
    End Sub

End Class
