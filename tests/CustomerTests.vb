' Drives the customer screens of the running program through their own controls and checks the
' result both on screen and in the customers table. Each test starts a fresh session. It registers
' with Ui.OnDialog what to do with a dialog before the click that opens it, then makes that click
' on the forms' thread through Ui.Run. Values needed afterwards are read back through Ui.Ask or
' kept in locals that the dialog handlers set. AddCustomer and CustomerCount are the shared steps:
' the first goes through the same New Customer dialog a user would, and the second re-reads the
' table.
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 3.1–3.7: customers, from the main window's Customers panel, its buttons and the
''' advanced search (DialogFindCustomer), on the database the program writes.
''' </summary>
Public Class CustomerTests

    ''' <summary>New Customer, the fields typed in, Save.</summary>
    Private Shared Sub AddCustomer(ByVal First As String, ByVal Last As String, ByVal Business As String)
        ' The handler is registered before the click below because New Customer opens the dialog
        ' modally; it fills the three name fields and saves, leaving every other field at its
        ' default.
        Ui.OnDialog(Of Inventory.DialogNewCustomer)(Sub(d)
                                                        d.txtFirstName.Text = First
                                                        d.txtLastName.Text = Last
                                                        d.txtBusinessName.Text = Business
                                                        d.btnSave.PerformClick()
                                                    End Sub)
        ' Opens the Customers panel only when its grid is hidden, then clicks the panel's New
        ' Customer, which brings up the dialog handled above.
        Ui.Run(Sub()
                   If Not Forms.MainForm.GridCustomers.Visible Then Press(Forms.MainForm.btnCustomers)
                   Forms.MainForm.btnNewCustomer.PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' Re-reads the whole customers table into the program's dataset on the forms' thread and
    ''' returns its row count, so the result reflects what was written rather than what the grid
    ''' shows.
    ''' </summary>
    Private Shared Function CustomerCount() As Integer
        Return Ui.Ask(Function()
                          SQLQuery("SELECT * FROM customers", "customers")
                          Return CInt(RecordCount("customers"))
                      End Function)
    End Function

    <Fact>
    Public Sub BrowseShowsTheCustomersGrid()
        Session.Start()
        Ui.Run(Sub()
                   ' Pressing Customers swaps the panels: the customers grid shows and the sales
                   ' invoices grid is hidden.
                   Press(Forms.MainForm.btnCustomers)
                   Assert.True(Forms.MainForm.GridCustomers.Visible)
                   Assert.False(Forms.MainForm.GridSalesInvoices.Visible)
                   ' Column 1 holds the first name, the index the other tests read through
                   ' Cells(1) and Ui.Listed.
                   Assert.Equal("First Name", Forms.MainForm.GridCustomers.Columns(1).HeaderText)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddCustomerFromTheToolbarSavesItAndGivesTheMainWindowBack()
        Session.Start()
        ' The last name holds an apostrophe so the saved row proves the quote survives the insert;
        ' ticking Same As Billing is what fills the shipping address checked below.
        Ui.OnDialog(Of Inventory.DialogNewCustomer)(Sub(d)
                                                        d.txtFirstName.Text = "Ann"
                                                        d.txtLastName.Text = "O'Brien"
                                                        d.txtBusinessName.Text = "Ann's Bakery"
                                                        d.txtAddress1.Text = "1 Main St"
                                                        d.chkSameAsBilling.Checked = True
                                                        d.btnSave.PerformClick()
                                                    End Sub)
        ' The toolbar's New Customer is used here instead of the panel button AddCustomer clicks;
        ' it opens the same dialog, which the handler above fills.
        Ui.Run(Sub() Press(Forms.MainForm.ToolNewCustomer))
        Ui.Run(Sub()
                   ' Under Mono a modal dialog that only disposes itself leaves its owner disabled.
                   Assert.True(Forms.MainForm.Enabled)
                   ' The new row is at index 0 because the table was empty, and Cells(1) is the
                   ' first name column.
                   Assert.Equal("Ann", Forms.MainForm.GridCustomers.Rows(0).Cells(1).Value)
                   SQLQuery("SELECT * FROM customers", "customers")
                   Assert.Equal(1, CInt(RecordCount("customers")))
                   ' CustomerName is stored as first and last name joined by one space.
                   Assert.Equal("Ann O'Brien", RecordData("CustomerName", "customers"))
                   Assert.Equal("1 Main St", RecordData("Shipping_Address1", "customers"))
                   ' The Edit button must be enabled after the save, now that there is a row to
                   ' act on.
                   Assert.True(Forms.MainForm.btnEditCustomer.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub RequiredNamesAndAUniqueBusinessNameAreEnforced()
        Session.Start()
        AddCustomer("Ann", "Lee", "Ann's Bakery")
        ' Messages from the setup are dropped so the array below holds only the three refusals.
        Ui.Messages.Clear()
        Ui.OnDialog(Of Inventory.DialogNewCustomer)(Sub(d)
                                                        ' Each Save is tried with one more field filled: all
                                                        ' blank gives the first-name message, a last name of
                                                        ' spaces still counts as missing, and a business
                                                        ' name equal to Ann's row is refused; Cancel then
                                                        ' closes the dialog without a row.
                                                        d.btnSave.PerformClick()
                                                        d.txtFirstName.Text = "Bob"
                                                        d.txtLastName.Text = "   "
                                                        d.btnSave.PerformClick()
                                                        d.txtLastName.Text = "Ray"
                                                        d.txtBusinessName.Text = "Ann's Bakery"
                                                        d.btnSave.PerformClick()
                                                        d.btnCancel.PerformClick()
                                                    End Sub)
        Ui.Run(Sub() Forms.MainForm.btnNewCustomer.PerformClick())
        ' One refusal per Save, in the order tried; the dialog stays open after each, which is why
        ' the later clicks still reach it.
        Assert.Equal({"Enter first name.", "Enter last name.", "Business name is already exists."}, Ui.Messages.ToArray())
        ' Only the setup customer exists, so none of the refused saves wrote a row.
        Assert.Equal(1, CustomerCount())
    End Sub

    <Fact>
    Public Sub UpdateCustomerFromTheEditButton()
        Session.Start()
        AddCustomer("Bob", "Lee", "Lee Tools")
        Ui.OnDialog(Of Inventory.DialogNewCustomer)(Sub(d)
                                                        Assert.Equal("Update Customer Details", d.Text)
                                                        Assert.Equal("Lee Tools", d.txtBusinessName.Text)
                                                        d.txtLastName.Text = "Leeds"
                                                        d.btnSave.PerformClick()
                                                    End Sub)
        Ui.Run(Sub()
                   Forms.MainForm.GridCustomers.Rows(0).Selected = True
                   Forms.MainForm.btnEditCustomer.PerformClick()
               End Sub)
        Ui.Run(Sub()
                   Assert.Equal("Leeds", Forms.MainForm.GridCustomers.Rows(0).Cells(2).Value)
                   SQLQuery("SELECT * FROM customers", "customers")
                   Assert.Equal("Bob Leeds", RecordData("CustomerName", "customers"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteCustomerAsksFirstAndCancelKeepsIt()
        Session.Start()
        ' Three customers with the same empty business name are all accepted, unlike a repeated
        ' non-empty one.
        AddCustomer("Ann", "Lee", "")
        AddCustomer("Bob", "Ray", "")
        AddCustomer("Cid", "Roy", "")
        Ui.Messages.Clear()
        ' The confirmation box is answered with Cancel for the first delete attempt.
        Ui.OnDialog(Of Inventory.DialogMsg)(Sub(m) m.Cancel_Button.PerformClick())
        Ui.Run(Sub()
                   ' Selection is cleared first so that only row 1, Bob Ray in the order added, is
                   ' the target.
                   Forms.MainForm.GridCustomers.ClearSelection()
                   Forms.MainForm.GridCustomers.Rows(1).Selected = True
                   Forms.MainForm.btnDeleteCustomer.PerformClick()
               End Sub)
        ' The prompt names the customer on a second line, which proves the selected row, not the
        ' first, was taken.
        Assert.Equal("Are you sure you want to delete the customer?" & vbCrLf & "Bob Ray", Ui.Messages(0))
        Assert.Equal(3, CustomerCount())
        ' Second try with the same selection; this confirmation is not cancelled, and the count of
        ' 2 below shows the delete went through.
        Ui.Run(Sub()
                   Forms.MainForm.GridCustomers.ClearSelection()
                   Forms.MainForm.GridCustomers.Rows(1).Selected = True
                   Forms.MainForm.btnDeleteCustomer.PerformClick()
               End Sub)
        Assert.Equal(2, CustomerCount())
        ' Column 1 of the refreshed grid lists Ann and Cid, so the main window dropped Bob's row
        ' at once.
        Ui.Run(Sub() Assert.Equal("Ann,Cid", Ui.Listed(Forms.MainForm.GridCustomers, 1)))
    End Sub

    <Fact>
    Public Sub QuickSearchFiltersTheGridOrSaysNothingWasFound()
        Session.Start()
        AddCustomer("Ann", "O'Brien", "")
        AddCustomer("Bob", "Lee", "")
        Ui.Run(Sub()
                   ' Searching by last name with the apostrophe checks that the keyword reaches
                   ' the query intact; one of the two rows matches.
                   Forms.MainForm.optTypeCustomerLastName.Checked = True
                   Forms.MainForm.txtKeyword_Customers.Text = "O'Brien"
                   Forms.MainForm.btnSearch_Customers.PerformClick()
                   Assert.Equal(1, Forms.MainForm.GridCustomers.Rows.Count)
                   Assert.Equal("Ann", Forms.MainForm.GridCustomers.Rows(0).Cells("FirstName").Value)
               End Sub)
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   ' A keyword with no match raises the message and leaves the grid showing both
                   ' customers instead of an empty list.
                   Forms.MainForm.txtKeyword_Customers.Text = "Nobody"
                   Forms.MainForm.btnSearch_Customers.PerformClick()
               End Sub)
        Assert.Equal({"No Result Found!"}, Ui.Messages.ToArray())
        Ui.Run(Sub() Assert.Equal(2, Forms.MainForm.GridCustomers.Rows.Count))
    End Sub

    <Fact>
    Public Sub AdvancedSearchFindsByBusinessNameAndStartsAnInvoiceForTheCustomer()
        Session.Start()
        AddCustomer("Ann", "Lee", "Ann's Bakery")
        AddCustomer("Bob", "Ray", "Ray Tools")
        ' Set by the handlers while the dialogs are open, and read once the menu press returns.
        Dim Found As String = Nothing
        Dim Invoice As String = Nothing
        Dim InvoiceCustomer As Single
        ' Registered before the find dialog opens so it is ready when that dialog's New Invoice
        ' shows the invoice form; it records the customer the form was given, then closes it.
        Ui.OnDialog(Of Inventory.FrmSalesInvoice)(Sub(f)
                                                      Invoice = f.txtFirstName.Text & " " & f.txtLastName.Text & " / " & f.txtBusinessName.Text
                                                      InvoiceCustomer = f.InvCustomerID
                                                      f.Close()
                                                  End Sub)
        Ui.OnDialog(Of Inventory.DialogFindCustomer)(Sub(d)
                                                         ' Business-name search for an exact name that only
                                                         ' Bob's row has.
                                                         d.optBussinesName.Checked = True
                                                         d.txtKeyword.Text = "Ray Tools"
                                                         d.btnSearch.PerformClick()
                                                         Found = d.LblCount.Text
                                                         d.btnNewInvoice.PerformClick()
                                                         d.btnCancel.PerformClick()
                                                     End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuFindCustomer))
        ' One match, and the invoice form came up with Bob's names and business and the id 2, the
        ' second customer added.
        Assert.Equal("Found Customers: 1", Found)
        Assert.Equal("Bob Ray / Ray Tools", Invoice)
        Assert.Equal(2, CInt(InvoiceCustomer))
    End Sub

    <Fact>
    Public Sub AdvancedSearchUpdatesAndDeletesTheFoundCustomer()
        Session.Start()
        AddCustomer("Ann", "Lee", "")
        AddCustomer("Bob", "Lee", "")
        AddCustomer("Cid", "Lee", "")
        Dim NoResultFlagged As Boolean
        Dim Left As String = Nothing
        ' Handles the Update Details dialog that the find dialog opens, renaming the customer to
        ' Anne.
        Ui.OnDialog(Of Inventory.DialogNewCustomer)(Sub(n)
                                                        n.txtFirstName.Text = "Anne"
                                                        n.btnSave.PerformClick()
                                                    End Sub)
        Ui.OnDialog(Of Inventory.DialogFindCustomer)(Sub(d)
                                                         ' A miss disables the action panel and greys the
                                                         ' keyword box; both are captured together because
                                                         ' the next search changes them.
                                                         d.txtKeyword.Text = "Nobody"
                                                         d.btnSearch.PerformClick()
                                                         NoResultFlagged = Not d.PanelFunctions.Enabled AndAlso d.txtKeyword.BackColor = Drawing.Color.WhiteSmoke
                                                         d.optLastName.Checked = True
                                                         d.txtKeyword.Text = "Lee"
                                                         d.btnSearch.PerformClick()
                                                         ' No row has been picked yet, so Update Details acts
                                                         ' on the first result, Ann.
                                                         d.btnUpdateDetails.PerformClick()
                                                         d.GridResult.ClearSelection()
                                                         ' Row 1 is Bob; the confirmation his delete raises
                                                         ' is let through and his row leaves the results.
                                                         d.GridResult.Rows(1).Selected = True
                                                         d.btnDeleteCustomer.PerformClick()
                                                         ' Column 0 of the remaining results holds the ids 1
                                                         ' and 3.
                                                         Left = Ui.Listed(d.GridResult, 0)
                                                         d.btnCancel.PerformClick()
                                                     End Sub)
        ' Cleared before the menu press, so the delete prompt is the first message recorded.
        Ui.Messages.Clear()
        Ui.Run(Sub() Press(Forms.MainForm.MenuFindCustomer))
        Assert.True(NoResultFlagged)
        Assert.Equal("Are you sure you want to delete the customer?" & vbCrLf & "Bob Lee", Ui.Messages(0))
        Assert.Equal("1,3", Left)
        Assert.Equal(2, CustomerCount())
        Ui.Run(Sub()
                   ' The main window is enabled again after the find dialog and the nested edit
                   ' close, and its grid shows both the rename and the delete.
                   Assert.True(Forms.MainForm.Enabled)
                   Assert.Equal("Anne,Cid", Ui.Listed(Forms.MainForm.GridCustomers, 1))
               End Sub)
    End Sub

End Class
