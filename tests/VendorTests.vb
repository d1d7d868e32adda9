' Tests vendor handling through the main window's Vendors panel and the advanced search dialog,
' checking both the grids and the vendors table. Dialog handlers are queued with Ui.OnDialog
' before the click that opens the dialog, because Ui.Run returns only once that dialog has closed.
' DialogMsg boxes with no handler queued are answered with OK, and their texts gather in
' Ui.Messages. Tests clear that list before the step they check, so earlier messages do not count.
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 4.1–4.6: vendors, from the main window's Vendors panel, its buttons and the advanced
''' search (DialogFindVendor), on the database the program writes.
''' </summary>
Public Class VendorTests

    ''' <summary>The Vendors panel, New Vendor, and Fill on the dialog.</summary>
    Private Shared Sub NewVendor(ByVal Fill As Action(Of Inventory.DialogNewVendor))
        ' The dialog type is inferred from Fill's parameter, DialogNewVendor. Queuing it before
        ' Run is required, since pressing New Vendor blocks until the dialog closes.
        Ui.OnDialog(Fill)
        Ui.Run(Sub()
                   ' The panel is pressed only when its grid is hidden, so repeated calls leave an
                   ' already shown panel alone.
                   If Not Forms.MainForm.GridVendors.Visible Then Press(Forms.MainForm.btnVendors)
                   Forms.MainForm.btnNewVendor.PerformClick()
               End Sub)
    End Sub

    ''' <summary>The Vendors panel, New Vendor, the fields typed in, Save.</summary>
    Friend Shared Sub AddVendor(ByVal Business As String, ByVal Contact As String)
        NewVendor(Sub(d)
                      d.txtBusinessName.Text = Business
                      d.txtContactName.Text = Contact
                      d.btnSave.PerformClick()
                  End Sub)
    End Sub

    Private Shared Function VendorCount() As Integer
        Return Ui.Ask(Function()
                          SQLQuery("SELECT * FROM vendors", "vendors")
                          ' Reads the table itself rather than the grid, so a vendor that was
                          ' refused or cancelled cannot be miscounted from what is on screen.
                          Return CInt(RecordCount("vendors"))
                      End Function)
    End Function

    <Fact>
    Public Sub BrowseShowsTheVendorsGrid()
        Session.Start()
        Ui.Run(Sub()
                   Press(Forms.MainForm.btnVendors)
                   Assert.True(Forms.MainForm.GridVendors.Visible)
                   Assert.False(Forms.MainForm.GridCustomers.Visible)
                   ' Column 1 holds the business name; the other tests read names from this column
                   ' as well.
                   Assert.Equal("Business Name", Forms.MainForm.GridVendors.Columns(1).HeaderText)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddVendorFromTheToolbarSavesItAndGivesTheMainWindowBack()
        Session.Start()
        Ui.OnDialog(Of Inventory.DialogNewVendor)(Sub(d)
                                                      d.txtBusinessName.Text = "Acme's Supply"
                                                      d.txtContactName.Text = "Carl Diaz"
                                                      d.txtPhone.Text = "555-0303"
                                                      d.btnSave.PerformClick()
                                                  End Sub)
        ' The toolbar's New Vendor opens the same dialog as the panel button, and it also leaves
        ' the Vendors grid showing the saved vendor.
        Ui.Run(Sub() Press(Forms.MainForm.ToolNewVendor))
        Ui.Run(Sub()
                   Assert.True(Forms.MainForm.Enabled)
                   Assert.Equal("Acme's Supply", Forms.MainForm.GridVendors.Rows(0).Cells(1).Value)
                   SQLQuery("SELECT * FROM vendors", "vendors")
                   Assert.Equal(1, CInt(RecordCount("vendors")))
                   Assert.Equal("555-0303", RecordData("Phone", "vendors"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ABusinessNameIsRequiredAndUnique()
        Session.Start()
        AddVendor("Acme", "")
        ' Clears the messages from AddVendor so the check below sees only those from this dialog.
        Ui.Messages.Clear()
        NewVendor(Sub(d)
                      ' The first Save has an empty name and the second a duplicate. Each shows a
                      ' DialogMsg that Ui answers with OK while this handler is still running, and
                      ' the dialog stays open, so Cancel must close it.
                      d.btnSave.PerformClick()
                      d.txtBusinessName.Text = "Acme"
                      d.btnSave.PerformClick()
                      d.btnCancel.PerformClick()
                  End Sub)
        Assert.Equal({"Enter Business Name", "Business name is already exists."}, Ui.Messages.ToArray())
        Assert.Equal(1, VendorCount())
    End Sub

    <Fact>
    Public Sub TheFreeEditionRefusesTheHundredAndFirstVendor()
        Session.Start()
        Ui.Run(Sub()
                   For i As Integer = 1 To 100
                       ' The 100 vendors are inserted directly, skipping 100 dialogs, so the next
                       ' one through the dialog is the 101st.
                       ExecuteSQL("INSERT INTO vendors(BusinessName) VALUES ('V" & i & "')")
                   Next
               End Sub)
        Dim Shown As String = Nothing
        ' The limit notice is a DialogUR, matched by type, so queuing it before the new-vendor
        ' handler does not change which dialog it answers.
        Ui.OnDialog(Of Inventory.DialogUR)(Sub(u)
                                               Shown = u.LblDescription.Text
                                               u.btnClose.PerformClick()
                                           End Sub)
        ' The notice leaves the new vendor's window open, unsaved, for the user to cancel.
        NewVendor(Sub(d)
                      d.txtBusinessName.Text = "One Too Many"
                      d.btnSave.PerformClick()
                      d.btnCancel.PerformClick()
                  End Sub)
        Assert.Equal("Limited to 100 vendors", Shown)
        ' The table still holds exactly the 100 inserted rows, so the refused vendor was not
        ' saved.
        Assert.Equal(100, VendorCount())
    End Sub

    <Fact>
    Public Sub UpdateVendorFromTheEditButtonKeepsItsUnchangedName()
        Session.Start()
        AddVendor("Best Parts", "")
        Ui.OnDialog(Of Inventory.DialogNewVendor)(Sub(d)
                                                      Assert.Equal("Update Vendor Details", d.Text)
                                                      d.txtContactName.Text = "Dana Fox"
                                                      ' Saving with the business name unchanged must not
                                                      ' trip the uniqueness check, or the contact name
                                                      ' below would not change.
                                                      d.btnSave.PerformClick()
                                                  End Sub)
        Ui.Run(Sub()
                   Forms.MainForm.GridVendors.Rows(0).Selected = True
                   Forms.MainForm.btnEditVendor.PerformClick()
               End Sub)
        Ui.Run(Sub()
                   Assert.Equal("Dana Fox", Forms.MainForm.GridVendors.Rows(0).Cells(2).Value)
                   SQLQuery("SELECT * FROM vendors", "vendors")
                   Assert.Equal("Dana Fox", RecordData("ContactName", "vendors"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteVendorAsksFirstAndCancelKeepsIt()
        Session.Start()
        AddVendor("Acme", "")
        AddVendor("Best Parts", "")
        AddVendor("Core Supply", "")
        Ui.Messages.Clear()
        ' Only this first confirmation is cancelled; the second delete below has no handler
        ' queued, so Ui answers it with OK and the vendor is deleted.
        Ui.OnDialog(Of Inventory.DialogMsg)(Sub(m) m.Cancel_Button.PerformClick())
        Ui.Run(Sub()
                   Forms.MainForm.GridVendors.ClearSelection()
                   ' The selection is cleared first so only row 1, Best Parts, is selected when
                   ' Delete is pressed.
                   Forms.MainForm.GridVendors.Rows(1).Selected = True
                   Forms.MainForm.btnDeleteVendor.PerformClick()
               End Sub)
        Assert.Equal("Are you sure you want to delete the vendor?" & vbCrLf & "Business Name: Best Parts", Ui.Messages(0))
        Assert.Equal(3, VendorCount())
        Ui.Run(Sub()
                   Forms.MainForm.GridVendors.ClearSelection()
                   Forms.MainForm.GridVendors.Rows(1).Selected = True
                   Forms.MainForm.btnDeleteVendor.PerformClick()
               End Sub)
        Assert.Equal(2, VendorCount())
        Ui.Run(Sub() Assert.Equal("Acme,Core Supply", Ui.Listed(Forms.MainForm.GridVendors, 1)))
    End Sub

    <Fact>
    Public Sub QuickSearchFiltersTheGridOrSaysNothingWasFound()
        Session.Start()
        AddVendor("Acme", "Carl Diaz")
        AddVendor("Best Parts", "Dana Fox")
        Ui.Run(Sub()
                   Forms.MainForm.optTypeVendorContactName.Checked = True
                   Forms.MainForm.txtKeyword_Vendors.Text = "Dana Fox"
                   Forms.MainForm.btnSearch_Vendors.PerformClick()
                   Assert.Equal(1, Forms.MainForm.GridVendors.Rows.Count)
                   ' The column is looked up by its name, BusinessName, rather than by index.
                   Assert.Equal("Best Parts", Forms.MainForm.GridVendors.Rows(0).Cells("BusinessName").Value)
               End Sub)
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Forms.MainForm.txtKeyword_Vendors.Text = "Nobody"
                   Forms.MainForm.btnSearch_Vendors.PerformClick()
               End Sub)
        Assert.Equal({"No Result Found!"}, Ui.Messages.ToArray())
        ' A search that finds nothing leaves both vendors in the grid instead of emptying it.
        Ui.Run(Sub() Assert.Equal(2, Forms.MainForm.GridVendors.Rows.Count))
    End Sub

    <Fact>
    Public Sub AdvancedSearchFindsUpdatesAndDeletesTheVendor()
        Session.Start()
        AddVendor("Acme", "Carl Diaz")
        AddVendor("Best Parts", "Carl Diaz")
        AddVendor("Core Supply", "Carl Diaz")
        Dim Found As String = Nothing
        Dim Left As String = Nothing
        ' This new-vendor handler is used by Update Details inside the find dialog, which edits
        ' the selected result, Acme, and renames it to Acme Ltd.
        Ui.OnDialog(Of Inventory.DialogNewVendor)(Sub(n)
                                                      n.txtBusinessName.Text = "Acme Ltd"
                                                      n.btnSave.PerformClick()
                                                  End Sub)
        Ui.OnDialog(Of Inventory.DialogFindVendor)(Sub(d)
                                                       d.optContactName.Checked = True
                                                       d.txtKeyword.Text = "Carl Diaz"
                                                       d.btnSearch.PerformClick()
                                                       Found = d.LblCount.Text
                                                       ' The nested new-vendor dialog is answered while
                                                       ' this handler waits, so the rename is saved before
                                                       ' the delete below.
                                                       d.btnUpdateDetails.PerformClick()
                                                       d.GridResult.ClearSelection()
                                                       d.GridResult.Rows(1).Selected = True
                                                       ' Row 1 is Best Parts. Its confirmation, shown with
                                                       ' only the business name, has no handler queued, so
                                                       ' OK deletes it.
                                                       d.btnDeleteVendor.PerformClick()
                                                       ' Column 0 of the result grid then lists 1 and 3,
                                                       ' the first and third of the three rows, with the
                                                       ' middle one gone.
                                                       Left = Ui.Listed(d.GridResult, 0)
                                                       d.btnCancel.PerformClick()
                                                   End Sub)
        Ui.Messages.Clear()
        Ui.Run(Sub() Press(Forms.MainForm.MenuFindVendor))
        Assert.Equal("Found  Vendors: 3", Found)
        Assert.Equal("Are you sure you want to delete the vendor?" & vbCrLf & "Best Parts", Ui.Messages(0))
        Assert.Equal("1,3", Left)
        Assert.Equal(2, VendorCount())
        Ui.Run(Sub()
                   Assert.True(Forms.MainForm.Enabled)
                   ' The main window's grid shows both the rename and the delete made from the
                   ' search dialog.
                   Assert.Equal("Acme Ltd,Core Supply", Ui.Listed(Forms.MainForm.GridVendors, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub AdvancedSearchCancelledWhileTheProgramTurnsTheMessageLoopGivesTheMainWindowBack()
        Session.Start()
        ' The program turns the message loop with DoEvents in many places (the main window's recent
        ' lists); a Cancel that is handled there must still end the dialog.
        Ui.OnDialog(Of Inventory.DialogFindVendor)(Sub(d)
                                                       ' Cancel is posted rather than pressed, so the
                                                       ' DoEvents call below handles it inside a message
                                                       ' loop turned by code, not by ShowDialog.
                                                       d.BeginInvoke(New MethodInvoker(AddressOf d.btnCancel.PerformClick))
                                                       Application.DoEvents()
                                                   End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuFindVendor))
        Assert.True(Ui.Ask(Function() Forms.MainForm.Enabled))
    End Sub

End Class
