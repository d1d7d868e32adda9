' Exercises the Preferences dialog (DialogOptions) against the fresh database copy that each
' test's Session.Start makes. A test opens Preferences from the toolbar and works its sub-dialogs
' inside the handler. It then checks the list views, the registry and the tables through row-count
' queries. Handlers are wrapped by Posted so their body runs from the dialog's own message loop,
' which lets dialogs opened by that body be answered too. Any exception is parked in Failure and
' rethrown by CheckPosted once the dialog has closed. Answers for nested dialogs are set up before
' the button that opens them is pressed.
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 10.1–10.6: Preferences (DialogOptions) from the toolbar, with its payment method, warehouse,
''' category and tax dialogs, on the database the program writes.
''' </summary>
Public Class SettingsTests

    ''' <summary>Opens Preferences from the toolbar; Handler fills it in and presses its buttons.</summary>
    Private Shared Sub Preferences(ByVal Handler As Action(Of Inventory.DialogOptions))
        ' Handler is wrapped by Posted before Ui.OnDialog gets it. CheckPosted then surfaces any
        ' failure from inside the dialog once the toolbar press returns.
        Ui.OnDialog(Of Inventory.DialogOptions)(Posted(Handler))
        Ui.Run(Sub() Press(Forms.MainForm.ToolPreferences))
        CheckPosted()
        ' A dialog that only disposed itself would leave the main window disabled (Mono).
        Ui.Run(Sub() Assert.True(Forms.MainForm.Enabled))
    End Sub

    ''' <summary>
    ''' A dialog handler that runs Body once the dialog's message loop turns, outside the answering timer
    ''' (Mono doesn't tick a timer again while its Tick runs), so the dialogs Body opens get answered too.
    ''' </summary>
    Friend Shared Function Posted(Of T As Form)(ByVal Body As Action(Of T)) As Action(Of T)
        ' BeginInvoke queues Body on the dialog's thread, to run after the current call returns.
        ' The dialog is then already in its message loop when Body clicks its buttons.
        Return Sub(f) f.BeginInvoke(New Action(Sub()
                                                   Try
                                                       Body(f)
                                                   Catch ex As Exception
                                                       ' The exception is stored, not thrown, and the
                                                       ' dialog is closed. This hands control back to the
                                                       ' test, where CheckPosted rethrows it.
                                                       Failure = ex
                                                       f.Close()
                                                   End Try
                                               End Sub))
    End Function

    ''' <summary>An exception thrown by a Posted handler; CheckPosted rethrows it.</summary>
    Friend Shared Failure As Exception

    ''' <summary>
    ''' Failure is cleared before the throw, so one failure is reported once and does not carry into
    ''' the next test. The original stays as the InnerException.
    ''' </summary>
    Friend Shared Sub CheckPosted()
        Dim ex As Exception = Failure
        Failure = Nothing
        If ex IsNot Nothing Then Throw New Exception("Dialog handler: " & ex.Message, ex)
    End Sub

    ''' <summary>
    ''' Runs the query through Ui.Ask into a result named t and returns RecordCount of it. Callers
    ''' pass SELECT *, so the result is the number of matching rows.
    ''' </summary>
    Private Shared Function Count(ByVal Sql As String) As Integer
        Return Ui.Ask(Function()
                          SQLQuery(Sql, "t")
                          Return CInt(RecordCount("t"))
                      End Function)
    End Function

    ''' <summary>Answers the next DialogInput (ShowInput) with Text.</summary>
    Private Shared Sub Answer(ByVal Text As String)
        ' The text is set and OK pressed in one answer. Call Answer before the button whose
        ' ShowInput it should answer.
        Ui.OnDialog(Of Inventory.DialogInput)(Sub(i)
                                                  i.Input_Text.Text = Text
                                                  i.OK_Button.PerformClick()
                                              End Sub)
    End Sub

    <Fact>
    Public Sub ChangingTheDatabaseTypeSavesItAndAsksForARestart()
        Session.Start()
        Preferences(Sub(d)
                        ' Index 1 is saved as dbType 1, together with the server name, as the
                        ' assertions below require.
                        d.ComboDBType.SelectedIndex = 1
                        d.txtServer.Text = "localhost"
                        d.OK_Button.PerformClick()
                    End Sub)
        Assert.Contains("Configuration has been successfully saved. Please restart the application to take effect.", Ui.Messages)
        Ui.Run(Sub()
                   Assert.Equal(1, CInt(GetRegVar("dbType")))
                   Assert.Equal("localhost", CStr(GetRegVar("dbServer")))
                   ' The running session keeps its type until the restart.
                   Assert.Equal(0, CInt(dbType))
               End Sub)
    End Sub

    <Fact>
    Public Sub CompanyInformationIsSavedAndShownAgain()
        Session.Start()
        Preferences(Sub(d)
                        Press(d.btnCompanyInfo)
                        d.txtBusinessName.Text = "O'Brien Traders"
                        d.txtCity.Text = "Springfield"
                        d.OK_Button.PerformClick()
                    End Sub)
        ' The name holds an apostrophe, and it must come back from GetSetting unchanged.
        Ui.Run(Sub() Assert.Equal("O'Brien Traders", GetSetting("BusinessName")))
        Dim Shown As String = Nothing
        Preferences(Sub(d)
                        ' Reopening Preferences must fill both fields again from what was saved.
                        Shown = d.txtBusinessName.Text & "/" & d.txtCity.Text
                        d.OK_Button.PerformClick()
                    End Sub)
        Assert.Equal("O'Brien Traders/Springfield", Shown)
    End Sub

    <Fact>
    Public Sub PaymentMethodsAreAddedAndRemoved()
        Session.Start()
        Preferences(Sub(d)
                        Press(d.btnPaymentMethods)
                        Answer("Cash")
                        d.btnNewPaymentMethod.PerformClick()
                        Answer("Cheque")
                        d.btnNewPaymentMethod.PerformClick()
                        ' Removing the first item, Cash, must leave Cheque alone at index 0, both
                        ' in the list and in the table after OK.
                        d.ListPaymentMethods.Items(0).Selected = True
                        d.btnRemovePaymentMethod.PerformClick()
                        Assert.Equal("Cheque", d.ListPaymentMethods.Items(0).Text)
                        Assert.Equal(1, d.ListPaymentMethods.Items.Count)
                        d.OK_Button.PerformClick()
                    End Sub)
        Assert.Equal(0, Count("SELECT * FROM paymentmethods WHERE PaymentMethod = 'Cash'"))
        Assert.Equal(1, Count("SELECT * FROM paymentmethods WHERE PaymentMethod = 'Cheque'"))
    End Sub

    <Fact>
    Public Sub AWarehouseKeepsItsLocationsUntilItIsDeleted()
        Session.Start()
        Preferences(Sub(d)
                        Press(d.btnWareHouses)
                        ' The posted body adds two locations through Answer before Save. The
                        ' handler is set up before btnNewWarehouse opens the dialog.
                        Ui.OnDialog(Of Inventory.DialogNewWarehouseOrCategoty)(Posted(Of Inventory.DialogNewWarehouseOrCategoty)(Sub(w)
                                                                                   w.txtName.Text = "Main Store"
                                                                                   Answer("Shelf A")
                                                                                   w.btnNew.PerformClick()
                                                                                   Answer("Shelf B")
                                                                                   w.btnNew.PerformClick()
                                                                                   w.btnSave.PerformClick()
                                                                               End Sub))
                        d.btnNewWarehouse.PerformClick()
                        Assert.Equal("Main Store", d.ListWarehouses.Items(0).Text)
                        d.OK_Button.PerformClick()
                    End Sub)
        ' Both locations must be stored for the warehouse.
        Assert.Equal(2, Count("SELECT * FROM warehouse_locations"))
        Preferences(Sub(d)
                        Press(d.btnWareHouses)
                        d.ListWarehouses.Items(0).Selected = True
                        ' Deleting a warehouse asks for a confirmation that names it. The delete
                        ' must remove its locations as well as the warehouse row.
                        d.btnDeleteWarehouse.PerformClick()
                        Assert.Equal(0, d.ListWarehouses.Items.Count)
                        d.OK_Button.PerformClick()
                    End Sub)
        Assert.Contains("Are you sure you want to delete the Warehouse?" & vbCrLf & "Warehouse Name: Main Store", Ui.Messages)
        Assert.Equal(0, Count("SELECT * FROM warehouses"))
        Assert.Equal(0, Count("SELECT * FROM warehouse_locations"))
    End Sub

    <Fact>
    Public Sub ACategoryKeepsItsSubCategoriesThroughAnUpdateAndLosesThemWhenDeleted()
        Session.Start()
        Preferences(Sub(d)
                        Press(d.btnCategories)
                        Ui.OnDialog(Of Inventory.DialogNewWarehouseOrCategoty)(Posted(Of Inventory.DialogNewWarehouseOrCategoty)(Sub(w)
                                                                                   ' The shared dialog is labelled for sub-categories
                                                                                   ' when opened from the Categories page.
                                                                                   Assert.Equal("Sub-Categories :", w.LblItems.Text)
                                                                                   w.txtName.Text = "Drinks"
                                                                                   Answer("Juice")
                                                                                   w.btnNew.PerformClick()
                                                                                   w.btnSave.PerformClick()
                                                                               End Sub))
                        d.btnNewCategory.PerformClick()
                        ' Update: rename it and add a second sub-category.
                        d.ListCategories.Items(0).Selected = True
                        Ui.OnDialog(Of Inventory.DialogNewWarehouseOrCategoty)(Posted(Of Inventory.DialogNewWarehouseOrCategoty)(Sub(w)
                                                                                   ' On edit the dialog must come back holding the
                                                                                   ' stored sub-category Juice. Renaming it and adding
                                                                                   ' Water must leave two sub-categories, not a second
                                                                                   ' category.
                                                                                   Assert.Equal("Juice", CStr(w.ListItems.Items(0)))
                                                                                   w.txtName.Text = "Beverages"
                                                                                   Answer("Water")
                                                                                   w.btnNew.PerformClick()
                                                                                   w.btnSave.PerformClick()
                                                                               End Sub))
                        d.btnEditCategory.PerformClick()
                        Assert.Equal("Beverages", d.ListCategories.Items(0).Text)
                        d.OK_Button.PerformClick()
                    End Sub)
        Assert.Equal(2, Count("SELECT * FROM subcategories"))
        Preferences(Sub(d)
                        Press(d.btnCategories)
                        d.ListCategories.Items(0).Selected = True
                        d.btnDeleteCategory.PerformClick()
                        d.OK_Button.PerformClick()
                    End Sub)
        ' Deleting the category must also delete all its sub-categories.
        Assert.Equal(0, Count("SELECT * FROM categories"))
        Assert.Equal(0, Count("SELECT * FROM subcategories"))
    End Sub

    ''' <summary>New tax, typed the way a user types: the box gains focus, the rate, the box loses focus.</summary>
    Private Shared Sub NewTax(ByVal d As Inventory.DialogOptions, ByVal Name As String, ByVal Rate As String, ByVal Press As Action(Of Inventory.DialogNewTax))
        ' The name is set directly. The rate is typed into the focused percentage box through
        ' SelectedText, and focus then moves back to the name. This way any handling tied to that
        ' box gaining or losing focus runs as it would for a user, and DoEvents lets each focus
        ' change be handled before the next step.
        Ui.OnDialog(Of Inventory.DialogNewTax)(Posted(Of Inventory.DialogNewTax)(Sub(t)
                                                   t.txtName.Text = Name
                                                   t.txtPercentage.Focus()
                                                   Application.DoEvents()
                                                   t.txtPercentage.SelectedText = Rate
                                                   t.txtName.Focus()
                                                   Application.DoEvents()
                                                   ' Press decides how the dialog ends, so a caller can
                                                   ' check refusals before closing it.
                                                   Press(t)
                                               End Sub))
        d.btnNewTax.PerformClick()
    End Sub

    <Fact>
    Public Sub TaxRatesAreSavedAsPercentagesAndBadOnesAreRefused()
        Session.Start()
        Preferences(Sub(d)
                        Press(d.btnTaxes)
                        ' 7.5 is typed without a sign and must be stored and shown as 7.5%. 15% is
                        ' typed with its sign and must be kept as 15%.
                        NewTax(d, "GST", "7.5", Sub(t) t.OK_Button.PerformClick())
                        NewTax(d, "VAT", "15%", Sub(t) t.OK_Button.PerformClick())
                        ' A duplicate name and a zero rate keep the dialog open; Cancel adds nothing.
                        NewTax(d, "VAT", "10", Sub(t)
                                                   t.OK_Button.PerformClick()
                                                   ' The duplicate name VAT must keep the dialog open
                                                   ' and raise the duplicate-name message checked after
                                                   ' Preferences.
                                                   Assert.True(t.Visible)
                                                   t.txtName.Text = "Zero"
                                                   t.txtPercentage.Text = "0%"
                                                   t.OK_Button.PerformClick()
                                                   Assert.True(t.Visible)
                                                   t.Close()
                                               End Sub)
                        ' Only GST and VAT remain after the refused tries, in the order they were
                        ' entered.
                        Assert.Equal(2, d.ListTaxes.Items.Count)
                        Assert.Equal("7.5%", d.ListTaxes.Items(0).SubItems(1).Text)
                        Assert.Equal("15%", d.ListTaxes.Items(1).SubItems(1).Text)
                        d.OK_Button.PerformClick()
                    End Sub)
        Assert.Contains("Tax name is already exists", Ui.Messages)
        ' The table stores the percentage as text that includes the percent sign.
        Assert.Equal(1, Count("SELECT * FROM taxes WHERE TaxName = 'GST' AND Percentage = '7.5%'"))
        Assert.Equal(2, Count("SELECT * FROM taxes"))
        ' Update the rate, then delete the tax.
        Preferences(Sub(d)
                        Press(d.btnTaxes)
                        ' Selecting row 0 before Edit loads GST into the dialog. The new rate 8%
                        ' must replace 7.5% in the list and the table.
                        d.ListTaxes.Items(0).Selected = True
                        Ui.OnDialog(Of Inventory.DialogNewTax)(Posted(Of Inventory.DialogNewTax)(Sub(t)
                                                                   Assert.Equal("GST", t.txtName.Text)
                                                                   t.txtPercentage.Text = "8%"
                                                                   t.OK_Button.PerformClick()
                                                               End Sub))
                        d.btnEditTax.PerformClick()
                        Assert.Equal("8%", d.ListTaxes.Items(0).SubItems(1).Text)
                        d.ListTaxes.Items(1).Selected = True
                        ' Row 1 is selected and row 0 unselected, so only VAT is deleted.
                        d.ListTaxes.Items(0).Selected = False
                        d.btnDeleteTax.PerformClick()
                        d.OK_Button.PerformClick()
                    End Sub)
        Assert.Equal(0, Count("SELECT * FROM taxes WHERE TaxName = 'VAT'"))
        Assert.Equal(1, Count("SELECT * FROM taxes WHERE TaxName = 'GST' AND Percentage = '8%'"))
    End Sub

    <Fact>
    Public Sub TheSecondaryTaxIsSavedAndReadBack()
        Session.Start()
        Preferences(Sub(d)
                        Press(d.btnTaxes)
                        ' The secondary tax boxes start disabled and become enabled only when the
                        ' Enable check box is set.
                        Assert.False(d.txtSecTaxName.Enabled)
                        d.chkEnableSecTax.Checked = True
                        Assert.True(d.txtSecTaxName.Enabled)
                        d.chkApplySecTax.Checked = True
                        d.txtSecTaxName.Text = "City Tax"
                        d.txtSecTaxPercentage.Text = "2.5%"
                        d.OK_Button.PerformClick()
                    End Sub)
        Ui.Run(Sub()
                   ' EnableSecTax is stored as the text 1, and the percentage keeps its sign.
                   Assert.Equal("1", GetSetting("EnableSecTax"))
                   Assert.Equal("2.5%", GetSetting("SecTaxPercentage"))
               End Sub)
        Preferences(Sub(d)
                        ' Reopening must restore both check boxes, the enabled percentage box and
                        ' the name.
                        Assert.True(d.chkEnableSecTax.Checked)
                        Assert.True(d.chkApplySecTax.Checked)
                        Assert.True(d.txtSecTaxPercentage.Enabled)
                        Assert.Equal("City Tax", d.txtSecTaxName.Text)
                        d.OK_Button.PerformClick()
                    End Sub)
    End Sub

End Class
