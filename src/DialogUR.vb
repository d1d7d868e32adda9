''' <summary>
''' Notice shown by an unregistered copy when a save would go past the Free Edition limit. The
''' caller sets Action, shows the dialog and then abandons the save; nothing here changes the
''' limit or the registration, the only way forward it offers is Buy Now.
''' </summary>
Public Class DialogUR
    ''' <summary>
    ''' Which limit was reached, as the callers name it: "Items", "Customers", "Vendors" or
    ''' "invoices".
    ''' </summary>
    Public Action As String

    Private Sub DialogUR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Limit As String
        Dim Records As String

        ' Items, customers and vendors stop at 100 records each, invoices at 2,000.
        Select Case LCase(Action)
            Case "items"
                Limit = "100" : Records = "items"
            Case "customers"
                Limit = "100" : Records = "customers"
            Case "vendors"
                Limit = "100" : Records = "vendors"
            Case Else
                Limit = "2,000" : Records = "invoices"
        End Select

        LblDescription.Text = "Limited to " & Limit & " " & Records
        LblMsg.Text = "This Free Edition of Inventory is limited to " & Limit & " " & Records & ". The limit has been reached, so the new record was not saved." _
                      & ControlChars.NewLine & ControlChars.NewLine & "Purchase a license to continue adding " & Records & "."
    End Sub

    Private Sub btnBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuyNow.Click
        BuyNow()
    End Sub

    ''' <summary>
    ''' Disposed on every close, so the default instance is built again, with the next Action, the
    ''' next time a caller uses it.
    ''' </summary>
    Private Sub DialogUR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
