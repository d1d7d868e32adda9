''' <summary>
''' Modal editor for the selected row of either the sales invoice list or the item group list. Every
''' handler branches on FormId to pick the list and its column layout.
''' </summary>
Public Class DialogInvEditItem

    ''' <summary>
    ''' Zero selects FrmSalesInvoice.ListItems, with quantity, name, tax, price and total in columns
    ''' 0, 1, 3, 4 and 5. Any other value selects DialogNewItemGroup.ListItems, which uses columns
    ''' 0, 1, 2, 3 and 4.
    ''' </summary>
    Dim FormId As Integer

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub DialogInvEditItem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the selected row into the controls. A row must be selected or SelectedItems(0)
    ''' throws, and the quantity text must convert to an integer.
    ''' </summary>
    Private Sub DialogInvEditItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If FormId = 0 Then
            LblItemName.Text = "Item Name: " & FrmSalesInvoice.ListItems.SelectedItems(0).SubItems(1).Text()
            InputQty.Value = FrmSalesInvoice.ListItems.Items(FrmSalesInvoice.ListItems.SelectedItems(0).Index).SubItems(0).Text()
            txtPrice.Value = GetCurrencyValue(FrmSalesInvoice.ListItems.Items(FrmSalesInvoice.ListItems.SelectedItems(0).Index).SubItems(4).Text())
            LblTaxRate.Text = FrmSalesInvoice.ListItems.Items(FrmSalesInvoice.ListItems.SelectedItems(0).Index).SubItems(3).Text()
        Else
            LblItemName.Text = "Item Name: " & DialogNewItemGroup.ListItems.SelectedItems(0).SubItems(1).Text()
            InputQty.Value = DialogNewItemGroup.ListItems.Items(DialogNewItemGroup.ListItems.SelectedItems(0).Index).SubItems(0).Text()
            txtPrice.Value = GetCurrencyValue(DialogNewItemGroup.ListItems.Items(DialogNewItemGroup.ListItems.SelectedItems(0).Index).SubItems(3).Text())
            LblTaxRate.Text = DialogNewItemGroup.ListItems.Items(DialogNewItemGroup.ListItems.SelectedItems(0).Index).SubItems(2).Text()
        End If

        ' This runs after both price and quantity are loaded. A total computed while the quantity
        ' was being set could still use the previous price.
        CalcItemTotal()

    End Sub

    Private Sub CalcItemTotal()

        Dim SelectedIndex As Integer
        Dim ItemName As String

        If FormId = 0 Then
            SelectedIndex = FrmSalesInvoice.ListItems.SelectedItems(0).Index
            ItemName = FrmSalesInvoice.ListItems.Items(SelectedIndex).SubItems(1).Text()
        Else
            SelectedIndex = DialogNewItemGroup.ListItems.SelectedItems(0).Index
            ItemName = DialogNewItemGroup.ListItems.Items(SelectedIndex).SubItems(1).Text()
        End If

        ' The rate is looked up again by item name, not parsed from LblTaxRate. For price 100 and
        ' quantity 3, if PercentValue returns 14, tax is 100*14/100 = 14 and the total is
        ' (100+14)*3 = 342.
        Dim TaxPercent As String = GetItemTaxPercentage(ItemName)
        Dim TaxValue As Double = (txtPrice.Value * PercentValue(TaxPercent)) / 100
        Dim ItemTotal As Double = (txtPrice.Value + TaxValue) * InputQty.Value

        LblTotal.Text = ConvertToCurrency(ItemTotal)

    End Sub

    ''' <summary>
    ''' A price edit updates the total only when focus leaves the box, while quantity changes update
    ''' it at once through ValueChanged.
    ''' </summary>
    Private Sub txtPrice_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.LostFocus
        CalcItemTotal()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim SelectedIndex As Integer
        Dim ItemName As String

        If FormId = 0 Then
            SelectedIndex = FrmSalesInvoice.ListItems.SelectedItems(0).Index
            ItemName = FrmSalesInvoice.ListItems.Items(SelectedIndex).SubItems(1).Text()
        Else
            SelectedIndex = DialogNewItemGroup.ListItems.SelectedItems(0).Index
            ItemName = DialogNewItemGroup.ListItems.Items(SelectedIndex).SubItems(1).Text()
        End If

        ' Doubling single quotes keeps an apostrophe in the item name inside the SQL literal. The
        ' id and, later, TaxID are both read from this items result.
        SQLQuery("SELECT * FROM items WHERE ItemName = '" & ItemName.Replace("'", "''") & "'", "items")
        Dim ItemID As Single = RecordData("id", "items")

        'Check item availability

        If FormId = 0 Then

            ' Only the invoice path checks stock. When IsAvailable fails, the dialog stays open
            ' and the row is still unchanged.
            If FrmSalesInvoice.IsAvailable(ItemID, InputQty.Value) = False Then
                Exit Sub
            End If

            FrmSalesInvoice.ListItems.Items(SelectedIndex).SubItems(0).Text() = InputQty.Value
        Else
            DialogNewItemGroup.ListItems.Items(SelectedIndex).SubItems(0).Text() = InputQty.Value
        End If

        'Get item tax rate

        Dim TaxRate As String = 0, TaxId As String

        'Query tax id from items table

        TaxId = RecordData("TaxID", "items")

        'Check if tax is none
        If TaxId = 0 Then
            ' A TaxID of zero means the item has no tax, so the label shows none and the rate is
            ' 0.
            If FormId = 0 Then
                FrmSalesInvoice.ListItems.Items(SelectedIndex).SubItems(3).Text() = "None (0%)"
            Else
                DialogNewItemGroup.ListItems.Items(SelectedIndex).SubItems(2).Text() = "None (0%)"
            End If
            TaxRate = 0
        Else
            'Tax is not none
            Dim TaxName As String
            SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxId, "taxes")
            'Check if tax has been deleted or not
            If RecordCount3("taxes") < 1 Then
                ' The item points to a tax row that no longer exists. It is shown as none, and
                ' TaxRate keeps its initial 0.
                If FormId = 0 Then
                    FrmSalesInvoice.ListItems.Items(SelectedIndex).SubItems(3).Text() = "None (0%)"
                Else
                    DialogNewItemGroup.ListItems.Items(SelectedIndex).SubItems(2).Text() = "None (0%)"
                End If
            Else
                TaxName = RecordData3("TaxName", "taxes")
                TaxRate = RecordData3("Percentage", "taxes")
                If FormId = 0 Then
                    FrmSalesInvoice.ListItems.Items(SelectedIndex).SubItems(3).Text() = TaxName & " (" & TaxRate & ")"
                Else
                    DialogNewItemGroup.ListItems.Items(SelectedIndex).SubItems(2).Text() = TaxName & " (" & TaxRate & ")"
                End If

            End If

        End If

        'Calculate item tax value
        Dim ItemPrice As Double = txtPrice.Value()
        ' This is the same formula as CalcItemTotal, but the rate comes from the taxes row just
        ' read. The quantity multiplied below is the list text written above.
        Dim ItemTaxValue As Double = (ItemPrice * PercentValue(TaxRate)) / 100
        Dim TotalItemsValue As Double

        If FormId = 0 Then
            TotalItemsValue = (ItemPrice + ItemTaxValue) * FrmSalesInvoice.ListItems.Items(SelectedIndex).SubItems(0).Text
        Else
            TotalItemsValue = (ItemPrice + ItemTaxValue) * DialogNewItemGroup.ListItems.Items(SelectedIndex).SubItems(0).Text
        End If


        If FormId = 0 Then
            FrmSalesInvoice.ListItems.Items(SelectedIndex).SubItems(4).Text() = ConvertToCurrency(ItemPrice)
            FrmSalesInvoice.ListItems.Items(SelectedIndex).SubItems(5).Text() = ConvertToCurrency(TotalItemsValue)
            FrmSalesInvoice.ListItems.Items(SelectedIndex).Tag = ItemPrice

            ' Invoice totals are recomputed only after the row is updated. The group path calls
            ' only CalculateTotal.
            FrmSalesInvoice.CalculateTotal()
            FrmSalesInvoice.CalculateGrandTotal()
        Else
            DialogNewItemGroup.ListItems.Items(SelectedIndex).SubItems(3).Text() = ConvertToCurrency(ItemPrice)
            DialogNewItemGroup.ListItems.Items(SelectedIndex).SubItems(4).Text() = ConvertToCurrency(TotalItemsValue)

            DialogNewItemGroup.CalculateTotal()
        End If

        ' Closes the modal dialog so ShowDialog in EditListedItem returns.
        Me.Close()

    End Sub

    Private Sub InputQty_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputQty.ValueChanged
        CalcItemTotal()
    End Sub

    ''' <summary>
    ''' FormId must be set before ShowDialog because Load and every handler read it. Id 1 replaces
    ''' the designer title with "Update Item", and Id 0 keeps it and targets the invoice.
    ''' </summary>
    Public Sub EditListedItem(ByVal Id As Integer)
        If Id = 1 Then
            LblTitle.Text = "Update Item"
        End If

        FormId = Id
        Me.ShowDialog()
    End Sub

End Class
