''' <summary>
''' Builds the stock level report: the generate handler loads every item, keeps those matching the
''' chosen option, and AddToReport writes each kept item into the report_stock_level table, which is
''' emptied first. IsEmptyReport is set True before the loop and becomes False once a row is
''' inserted, which decides whether the report opens or a no-result message appears.
''' </summary>
Public Class DialogRepStockLevel
    Dim IsEmptyReport As Boolean

    Private Sub DialogRepStockLevel_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim i As Double
        Dim RecCount As Single

        SQLQuery("SELECT * FROM items", "items")
        RecCount = RecordCount("items")

        If RecCount < 1 Then
            ShowMsg(strNoResult, "", MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Reset for each run so rows from an earlier run cannot mark this one as non-empty.
        IsEmptyReport = True

        btnGenerate.Enabled = False
        ' Clears earlier report rows so only this run's selection is reported.
        ExecuteSQL("DELETE FROM report_stock_level")

        For i = 0 To RecCount - 1
            If optAllItems.Checked = True Then
                AddToReport(DS.Tables("items").Rows(i).Item("id"))
            ElseIf optZeroInStock.Checked = True Then
                ' Negative totals count as out of stock too, not just exactly zero.
                If CDbl(GetTotalInStock(DS.Tables("items").Rows(i).Item("ItemName"))) <= 0 Then
                    AddToReport(DS.Tables("items").Rows(i).Item("id"))
                End If
            ElseIf optLessThanMinStockLevel.Checked = True Then
                ' Val yields 0 for non-numeric text. For example, 3 in stock with a minimum of 5
                ' is listed, while 5 with a minimum of 5 is not.
                If Val(GetTotalInStock(DS.Tables("items").Rows(i).Item("ItemName"))) < Val(CStr(DS.Tables("items").Rows(i).Item("MinStockLevel"))) Then
                    AddToReport(DS.Tables("items").Rows(i).Item("id"))
                End If
            End If
            ' Keeps the form responsive during long loops; the button was disabled above so it
            ' cannot be clicked again meanwhile.
            Application.DoEvents()
        Next
        btnGenerate.Enabled = True

        If optAllItems.Checked = True Then
            ' Listing all items needs no filter caption.
            ReportDetails = Nothing
        ElseIf optZeroInStock.Checked = True Then
            ReportDetails = "Zero in stock items"
        ElseIf optLessThanMinStockLevel.Checked = True Then
            ReportDetails = "Items has less than minimum stock level"
        End If

        If IsEmptyReport = False Then
            FrmNewReport.GenerateReport("StockLevel", "SELECT * FROM report_stock_level", "report_stock_level")
            Me.Dispose()
        Else
            ShowMsg(strNoResult, "", MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub AddToReport(ByVal ItemID As Single)
        Dim strItemName As String
        Dim lngItemBarcode As String
        Dim lngQty As String
        Dim lngMinStockLevel As String
        Dim strVendorName As String

        SQLQuery3("SELECT * FROM items WHERE id = " & ItemID, "items")
        If RecordCount3("items") > 0 Then
            strItemName = RecordData3("ItemName", "items")
            lngItemBarcode = RecordData3("Barcode", "items")
            lngQty = GetTotalInStock(RecordData3("ItemName", "items"))
            lngMinStockLevel = RecordData3("MinStockLevel", "items")
            strVendorName = VendorIDToName(RecordData3("VendorID", "items"))
            ' Text values have single quotes doubled, and Str(Val()) writes a non-numeric minimum
            ' as 0.
            ExecuteSQL("INSERT INTO report_stock_level(ItemName,Barcode,Qty,MinStockLevel,VendorName) VALUES ('" & Replace(strItemName, "'", "''") & "','" & Replace(lngItemBarcode, "'", "''") & "'," & lngQty & "," & Str(Val(lngMinStockLevel)) & ",'" & Replace(strVendorName, "'", "''") & "')")
            IsEmptyReport = False
        End If
    End Sub

End Class
