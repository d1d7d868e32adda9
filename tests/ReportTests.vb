' Runs each report from the report generator window on sales made through the invoice form, and
' compares what the report viewer shows. InReports opens the generator, hands it to the test body
' and then closes it. Click presses one of the generator's buttons. Viewer catches the FrmReport
' that a report dialog opens, turns its grid into text, closes it, and checks that the dialog that
' produced it has closed. InvoiceTests.Modal pairs an action that opens a modal form with a
' handler that works inside that form. The calls therefore nest as generator, then report dialog,
' then viewer.
Imports Inventory
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 8.1–8.12: the reports and charts, from the toolbar's Reports through the report generator
''' (FrmNewReport) and each report's dialog to the report viewer, on invoices made with the form.
''' </summary>
Public Class ReportTests

    ''' <summary>Invoice 1 for Ann (today): 3 Widget (VAT) and 2 Gadget; grand total 174.30.</summary>
    Private Shared Sub StartWithSale()
        ' StartWithStock provides the items and the customer, and the invoice below is the only
        ' sale.
        InvoiceTests.StartWithStock()
        InvoiceTests.SaveInvoice(Now.Date, "Widget", 3, "Gadget", 2)
    End Sub

    ''' <summary>Clicks one of the report generator's buttons the way the user does (on its title).</summary>
    Private Shared Sub Click(ByVal Button As GraphicalButton)
        ' The user clicks the title label and not the button, so OnClick is invoked by reflection
        ' on LblTitle. That reaches the handler wired to the label.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Button.LblTitle, {EventArgs.Empty})
    End Sub

    ''' <summary>Opens Reports from the toolbar, lets Body work in the report generator, then closes it.</summary>
    Private Shared Sub InReports(ByVal Body As Action(Of FrmNewReport))
        ' Body runs inside the generator while it is open modally. Closing the generator here
        ' means each test deals only with the report dialogs.
        Ui.Run(Sub() InvoiceTests.Modal(Of FrmNewReport)(Sub() Press(Forms.MainForm.ToolReports),
                                                          Sub(n)
                                                              Body(n)
                                                              n.btnClose.PerformClick()
                                                          End Sub))
        ' The main window must be enabled again once every modal window has closed.
        Assert.True(Ui.Ask(Function() Forms.MainForm.Enabled))
    End Sub

    ''' <summary>
    ''' Runs Generate, which opens the report viewer, and returns its title and the rows of its
    ''' grid ("a,b;c,d"), then closes the viewer; the Dialog that generated it must be gone then.
    ''' </summary>
    Private Shared Function Viewer(ByVal Generate As Action, Optional ByVal Dialog As Form = Nothing) As String
        Dim Shown As String = Nothing
        InvoiceTests.Modal(Of FrmReport)(Generate,
                                         Sub(r)
                                             Dim Grid As DataGridView = InvoiceTests.FindGrid(r)
                                             ' Each cell becomes a string through
                                             ' Convert.ToString, so an empty cell gives an empty
                                             ' string. Cells are joined by commas and rows by
                                             ' semicolons after the title and a colon; a viewer
                                             ' titled T with two rows of two cells gives
                                             ' "T:a,b;c,d".
                                             Shown = r.Text & ":" & String.Join(";", Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) String.Join(",", row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))))
                                             ' Closing the viewer ends the modal wait, so the
                                             ' dialog that generated the report can carry on.
                                             r.Close()
                                         End Sub)
        ' This is checked after the viewer closes, because generating a report should also have
        ' closed the dialog.
        If Dialog IsNot Nothing Then Assert.False(Dialog.Visible, Dialog.Name & " stays open after its report")
        Return Shown
    End Function

    <Fact>
    Public Sub SalesInvoiceReportPrintsTheFoundInvoice()
        StartWithSale()
        Dim Shown As String = Nothing
        InReports(Sub(n) InvoiceTests.Modal(Of DialogFindSalesInvoice)(Sub() Click(n.RepSalesInv),
                                                                        Sub(d)
                                                                            ' The keyword "1" finds invoice 1, the only invoice
                                                                            ' saved.
                                                                            d.txtKeyword.Text = "1"
                                                                            d.btnSearch.PerformClick()
                                                                            Shown = Viewer(Sub() d.btnPrint.PerformClick(), d)
                                                                        End Sub))
        ' Each row shows quantity, item, tax, unit price and line total. For Widget, 3 × $20.00 =
        ' $60.00, plus 10% VAT of $6.00, gives $66.00. For Gadget, 2 × $50.00 with no tax gives
        ' $100.00.
        Assert.Equal("Sales Invoice:3,Widget,VAT (10%),$20.00,$66.00;2,Gadget,None (0%),$50.00,$100.00", Shown)
    End Sub

    <Fact>
    Public Sub CustomerSalesAndCustomerStatementReports()
        StartWithSale()
        Dim Sales As String = Nothing, Statement As String = Nothing
        InReports(Sub(n)
                      InvoiceTests.Modal(Of DialogRepCustomerSalesOrStatement)(Sub() Click(n.ReportCustomerSales),
                                                                               Sub(d) Sales = Viewer(Sub() d.btnGenerate.PerformClick(), d))
                      InvoiceTests.Modal(Of DialogRepCustomerSalesOrStatement)(Sub() Click(n.ReportCustomerStatement),
                                                                               Sub(d)
                                                                                   ' The statement needs a customer, so the first one
                                                                                   ' in the list is picked.
                                                                                   d.ComboCustomer.SelectedIndex = 0
                                                                                   Statement = Viewer(Sub() d.btnGenerate.PerformClick(), d)
                                                                               End Sub)
                  End Sub)
        Assert.Contains("Widget", Sales)
        Assert.Contains("Gadget", Sales)
        ' The statement must show the invoice's grand total.
        Assert.Contains("$174.30", Statement)
    End Sub

    <Fact>
    Public Sub InvoicesProfitAndItemsProfitReports()
        StartWithSale()
        Dim Invoices As String = Nothing, Items As String = Nothing
        InReports(Sub(n)
                      InvoiceTests.Modal(Of DialogSingleOrMultiDates)(Sub() Click(n.RepInvoicesProfit),
                                                                      Sub(d)
                                                                          ' A single date, today's, covers the invoice just
                                                                          ' saved.
                                                                          d.optSingleDate.Checked = True
                                                                          d.InputSingleDate.Value = Now.Date
                                                                          Invoices = Viewer(Sub() d.btnGenerate.PerformClick(), d)
                                                                      End Sub)
                      InvoiceTests.Modal(Of DialogSingleOrMultiDates)(Sub() Click(n.RepItemsProfit),
                                                                      Sub(d)
                                                                          d.optSingleDate.Checked = True
                                                                          d.InputSingleDate.Value = Now.Date
                                                                          Items = Viewer(Sub() d.btnGenerate.PerformClick(), d)
                                                                      End Sub)
                  End Sub)
        Assert.StartsWith("Invoices Profit Report:", Invoices)
        Assert.Contains("$78.30", Invoices)
        Assert.StartsWith("Items Profit Report:", Items)
        Assert.Contains("Widget", Items)
    End Sub

    <Fact>
    Public Sub VendorItemAndItemSalesReports()
        StartWithSale()
        ' Gadget is in the category Food, Widget in none.
        Ui.Run(Sub()
                   ExecuteSQL("INSERT INTO categories(Category) VALUES ('Food')")
                   ' CategoryID 1 is taken to be the Food row just inserted.
                   ExecuteSQL("UPDATE items SET CategoryID = '1' WHERE ItemName = 'Gadget'")
                   ' Ann, with no business name now, buys 1 Gadget on each of two more invoices.
                   ExecuteSQL("UPDATE customers SET BusinessName = ''")
               End Sub)
        ' These two invoices are saved after the business name was cleared.
        InvoiceTests.SaveInvoice(Now.Date, "Gadget", 1)
        InvoiceTests.SaveInvoice(Now.Date, "Gadget", 1)
        Dim Vendor As String = Nothing, ItemSales As String = Nothing, Found As String = Nothing
        InReports(Sub(n)
                      ' Vendor Item opens the viewer straight from the generator button, so there
                      ' is no dialog whose closing needs checking.
                      Vendor = Viewer(Sub() Click(n.ReportVendorItem))
                      InvoiceTests.Modal(Of DialogRepItemSales)(Sub() Click(n.RepItemSales),
                                                                Sub(d)
                                                                    d.txtItemName.Text = "Widget"
                                                                    d.txtBarcode.Text = "2002"
                                                                    ' Name, barcode and category are all filled in. The
                                                                    ' test expects only Gadget, which has barcode 2002
                                                                    ' and category Food, and not the Widget that was
                                                                    ' typed.
                                                                    d.ComboCategory.Text = "Food"
                                                                    d.btnSearch.PerformClick()
                                                                    Found = String.Join(",", d.GridResult.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value))
                                                                    ' The range from yesterday to today covers all three
                                                                    ' invoices.
                                                                    d.InputDateFrom.Value = Now.Date.AddDays(-1)
                                                                    d.InputDateTo.Value = Now.Date
                                                                    ' Generate first shows its query in a message box.
                                                                    Ui.OnMessageBox(DialogResult.OK)
                                                                    ItemSales = Viewer(Sub() d.btnGenerate.PerformClick(), d)
                                                                End Sub)
                  End Sub)
        Assert.Contains("Widget", Vendor)
        Assert.Contains("Install", Vendor)
        ' The first invoice's 2 Gadget at $50.00 come out under Lee Ltd. The two later invoices,
        ' with 1 Gadget each, come out under N/A and add up to 1 + 1 = 2 items and $50.00 + $50.00
        ' = $100.00.
        Assert.Equal("Gadget", Found)
        ' One row a customer and business name, with the quantities and totals added up.
        Assert.Equal("Item Sales Report:,Ann,Lee,Lee Ltd,2,$100.00;,Ann,Lee,N/A,2,$100.00", ItemSales)
    End Sub

    <Fact>
    Public Sub StockLevelReportAllZeroAndBelowMinimum()
        StartWithSale()
        Dim Shown As New List(Of String)
        InReports(Sub(n)
                      ' The same dialog runs three times, and results are added in order: all
                      ' items, none in stock, and below the minimum level.
                      For Each Pick As Action(Of DialogRepStockLevel) In {Sub(d As DialogRepStockLevel) d.optAllItems.Checked = True,
                                                                           Sub(d As DialogRepStockLevel) d.optZeroInStock.Checked = True,
                                                                           Sub(d As DialogRepStockLevel) d.optLessThanMinStockLevel.Checked = True}
                          InvoiceTests.Modal(Of DialogRepStockLevel)(Sub() Click(n.ReportStockLevel),
                                                                     Sub(d)
                                                                         Pick(d)
                                                                         Shown.Add(Viewer(Sub() d.btnGenerate.PerformClick(), d))
                                                                     End Sub)
                      Next
                  End Sub)
        ' After the sale, the report shows 47 Widgets and 8 Gadgets in stock.
        Assert.Contains("Widget,1001,47", Shown(0))
        Assert.Contains("Gadget,2002,8", Shown(0))
        ' Widget still has stock, so it must not appear among the items with none in stock.
        Assert.DoesNotContain("Widget", Shown(1))
        ' Gadget, with 8 in stock, is listed below its minimum level with 20 in the next column.
        ' Widget is not listed.
        Assert.Contains("Gadget,2002,8,20", Shown(2))
        Assert.DoesNotContain("Widget", Shown(2))
    End Sub

    <Fact>
    Public Sub ItemsExpirationReport()
        StartWithSale()
        ' Sets both the expiry date text and its GetDateValue number to the same day, ten days
        ' ahead, so the report finds that date whichever of the two it reads.
        Ui.Run(Sub() ExecuteSQL("UPDATE items SET ExpireDate = '" & Now.Date.AddDays(10).ToShortDateString & "', ExpireDateValue = " & GetDateValue(Now.Date.AddDays(10)) & " WHERE ItemName = 'Widget'"))
        Dim Shown As String = Nothing
        InReports(Sub(n) InvoiceTests.Modal(Of DialogRepItemsExpiration)(Sub() Click(n.RepItemsExpiration),
                                                                          Sub(d)
                                                                              d.optAllItems.Checked = True
                                                                              Shown = Viewer(Sub() d.btnGenerate.PerformClick(), d)
                                                                          End Sub))
        ' The test expects one row: Widget, with its barcode, its stock and the date set above.
        Assert.Equal("Items Expiration Report:Widget,1001,47," & Now.Date.AddDays(10).ToShortDateString, Shown)
    End Sub

    <Fact>
    Public Sub MonthlySalesCostsAndProfitCharts()
        StartWithSale()
        Dim Shown As New List(Of String)
        InReports(Sub(n)
                      ' All three charts use the same dialog type, and their results are added in
                      ' the order sales, costs, profit.
                      For Each Chart As GraphicalButton In {n.ChartMonthlySales, n.ChartMonthlyCosts, n.ChartMonthlyProfit}
                          InvoiceTests.Modal(Of DialogMonthlyChart)(Sub() Click(Chart),
                                                                    Sub(d) Shown.Add(Viewer(Sub() d.btnGenerate.PerformClick(), d)))
                      Next
                  End Sub)
        Dim Month As String = MonthName(Now.Month)
        Assert.StartsWith("Monthly Sales:", Shown(0))
        Assert.Contains(Month, Shown(0))
        Assert.StartsWith("Monthly Costs:", Shown(1))
        Assert.StartsWith("Monthly Profit:", Shown(2))
        ' The sales chart must have twelve rows, and the current month's name must appear among
        ' them.
        Assert.Equal(12, Shown(0).Split(";"c).Length)
    End Sub

    <Fact>
    Public Sub AnEmptyReportSaysNoResultFound()
        ' There is stock but no sale, so today's profit report has no rows.
        InvoiceTests.StartWithStock()
        InReports(Sub(n)
                      InvoiceTests.Modal(Of DialogSingleOrMultiDates)(Sub() Click(n.RepInvoicesProfit),
                                                                      Sub(d)
                                                                          d.optSingleDate.Checked = True
                                                                          d.InputSingleDate.Value = Now.Date
                                                                          d.btnGenerate.PerformClick()
                                                                          ' No viewer opens when there are no results, so the
                                                                          ' test closes the dialog itself with Cancel.
                                                                          d.btnCancel.PerformClick()
                                                                      End Sub)
                  End Sub)
        Assert.Equal("No Result Found!", Ui.Messages.Last())
        ' An empty result must not leave a report viewer open.
        Assert.False(Ui.Ask(Function() Application.OpenForms.OfType(Of FrmReport)().Any()))
    End Sub

End Class
