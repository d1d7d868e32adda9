' Drives the activation window, the customer limit of the unregistered edition, and the buttons
' and links that try to open a web browser. ShowActivation opens a fresh activation window each
' time. Tests that store a licence with SetLicense remove it in Finally, so the next test starts
' unregistered. Messages the program shows are read back from Ui.Messages, whose last entry is the
' one just raised.
Imports Inventory.ModMain
Imports Inventory.ModDatabase
Imports Inventory.ModLanguage

''' <summary>
''' Jobs 13.1–13.6: the activation wizard against the licence-server stand-in (which refuses every
''' request), the Free Edition and its limits, the licence check at start, Buy Now, the support links
''' and Live Update. No test registers the program.
''' </summary>
Public Class LicenceTests

    ''' <summary>
    ''' The Buy Now buttons and the support link used below all end in this message when no browser
    ''' opens, so tests compare it or count it.
    ''' </summary>
    Private Const WebsiteMessage As String = "Unable to open a web browser. Please visit http://www.velrotro.net"

    ''' <summary>Closes what an earlier test left open and shows the activation window as Sub Main does.</summary>
    Private Shared Function ShowActivation() As Inventory.FrmActivate
        ' Runs on the UI thread and returns the window. ToList copies OpenForms first, because
        ' disposing a form removes it from that collection during the loop. Every window left by
        ' an earlier test is gone before Show.
        Return Ui.Ask(Function()
                          For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                              f.Dispose()
                          Next
                          IsLoaded = False
                          Forms.FrmActivate.Show()
                          Return Forms.FrmActivate
                      End Function)
    End Function

    <Fact>
    Public Sub AnActivationCodeIsRefusedByTheLicenceServerAndTheWizardSaysSo()
        Dim a As Inventory.FrmActivate = ShowActivation()
        Ui.Run(Sub()
                   a.optActivate.Checked = True
                   a.btnNext.PerformClick()
                   Assert.True(a.PanelActivation.Visible)
                   ' Five boxes of five letters each make a complete code, so it is the server's
                   ' refusal, and not a missing box, that the test expects to see.
                   a.txtCode1.Text = "ABCDE" : a.txtCode2.Text = "FGHIJ" : a.txtCode3.Text = "KLMNO"
                   a.txtCode4.Text = "PQRST" : a.txtCode5.Text = "UVWXY"
                   a.btnNext.PerformClick()
               End Sub)
        Assert.Equal(strActMsgInvalid, Ui.Messages.Last())
        Ui.Run(Sub()
                   ' After the refusal the wizard stays on the code page. Reloading the licence
                   ' data finds no hash, so nothing was stored.
                   Assert.True(a.PanelActivation.Visible)
                   Assert.False(IsRegistered)
                   LoadLicenseData()
                   Assert.Equal("", LicHash)
               End Sub)
    End Sub

    <Fact>
    Public Sub AStoredLicenceTheServerRefusesAtStartIsRemovedAndTheRefusalShown()
        Try
            ' Only an activation code and owner details are stored. The test expects the check
            ' that runs when the window opens to reject the code and show the failed panel.
            Ui.Run(Sub() SetLicense("", "", "", "ABCDE-FGHIJ-KLMNO-PQRST-UVWXY", "owner", "pw"))
            Dim a As Inventory.FrmActivate = ShowActivation()
            Ui.Run(Sub()
                       Assert.True(a.PanelFailed.Visible)
                       Assert.Equal(strActMsgInvalid, a.LblErrMsg.Text)
                       Assert.Equal("Failed!", a.LblReauthorizing.Text)
                       Assert.True(a.LblEnterActCode.Visible)
                       Assert.False(a.btnNext.Visible)
                       Assert.False(IsRegistered)
                       LoadLicenseData()
                       ' Reloading from storage shows that the refused code was deleted and not
                       ' only hidden.
                       Assert.Equal("", LicActivationCode)
                       ' The link leads back to the activation code.
                       UserTests.ClickLink(a.LblEnterActCode)
                       Assert.True(a.PanelActivation.Visible)
                       Assert.True(a.btnNext.Visible)
                       Assert.False(ReauthorizationMode)
                   End Sub)
        Finally
            ' Cleanup runs even after a failed assertion, so the stored licence and the mode flag
            ' don't carry over to the next test.
            Ui.Run(Sub()
                       RemoveLicense()
                       ReauthorizationMode = False
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub AStoredLicenceThatDoesNotMatchThisMachineIsNotAccepted()
        Try
            ' These stored values don't belong to this machine. The window must open on its
            ' welcome page with Exit, and no splash screen may open, so the program does not go on
            ' to start.
            Ui.Run(Sub() SetLicense("46000", "99999", "0123456789abcdef0123456789abcdef", "ABCDE-FGHIJ-KLMNO-PQRST-UVWXY", "owner", "pw"))
            Dim a As Inventory.FrmActivate = ShowActivation()
            Ui.Run(Sub()
                       Assert.True(a.PanelWelcome.Visible)
                       Assert.Equal("Exit", a.btnCancel.Text)
                       Assert.False(IsRegistered)
                       Assert.False(Application.OpenForms.OfType(Of Inventory.SplashScreen)().Any())
                   End Sub)
        Finally
            Ui.Run(Sub() RemoveLicense())
        End Try
    End Sub

    <Fact>
    Public Sub TheFreeEditionStopsAtOneHundredCustomersWithDialogUR()
        Session.Start()
        Ui.Run(Sub()
                   Assert.True(Forms.MainForm.ToolBuyNow.Visible)
                   ' Fills the table to the limit through SQL, so the next customer saved from the
                   ' dialog would be the 101st.
                   For i As Integer = 1 To 100
                       ExecuteSQL("INSERT INTO customers(FirstName,LastName,CustomerName) VALUES ('F" & i & "','L','F" & i & " L')")
                   Next
               End Sub)
        Dim Shown As String = Nothing
        ' The handlers are nested. The DialogUR handler is registered inside the new-customer
        ' handler, before Save, because Save opens DialogUR modally. Buy Now there adds the
        ' website message before Close. Both handlers go through SettingsTests.Posted, and
        ' CheckPosted is called once the toolbar press returns.
        Ui.OnDialog(Of Inventory.DialogNewCustomer)(SettingsTests.Posted(Of Inventory.DialogNewCustomer)(Sub(d)
                Ui.OnDialog(Of Inventory.DialogUR)(SettingsTests.Posted(Of Inventory.DialogUR)(Sub(u)
                                                                                                 Shown = u.LblDescription.Text
                                                                                                 u.btnBuyNow.PerformClick()
                                                                                                 u.btnClose.PerformClick()
                                                                                             End Sub))
                d.txtFirstName.Text = "One"
                d.txtLastName.Text = "More"
                d.btnSave.PerformClick()
                ' Cancel closes the new-customer dialog after the refused save returns.
                d.btnCancel.PerformClick()
            End Sub))
        Ui.Run(Sub() Press(Forms.MainForm.ToolNewCustomer))
        SettingsTests.CheckPosted()
        Assert.Equal("Limited to 100 customers", Shown)
        Assert.Equal(WebsiteMessage, Ui.Messages.Last())
        Ui.Run(Sub()
                   SQLQuery("SELECT * FROM customers", "customers")
                   ' The table still holds 100 rows, so the 101st customer was not saved.
                   Assert.Equal(100, CInt(RecordCount("customers")))
               End Sub)
    End Sub

    <Fact>
    Public Sub BuyNowAndTheSupportLinksOpenTheWebsiteOrSayWhereItIs()
        Session.Start()
        ' Only messages added after this count is taken are counted, so messages from earlier
        ' tests can't change the total.
        Dim Before As Integer = Ui.Messages.Count
        Ui.Run(Sub()
                   Press(Forms.MainForm.MenuBuyNow)
                   Press(Forms.MainForm.ToolBuyNow)
               End Sub)
        Dim a As Inventory.FrmActivate = ShowActivation()
        Ui.Run(Sub()
                   a.btnBuyNow_1.PerformClick()
                   UserTests.ClickLink(a.LinkTechnicalSupport_1)
               End Sub)
        ' The test makes four clicks (the menu, the toolbar, the activation window's Buy Now and
        ' its support link), and each one adds one message.
        Assert.Equal(4, Ui.Messages.Skip(Before).Count(Function(m) m = WebsiteMessage))
    End Sub

    <Fact>
    Public Sub LiveUpdateSaysWhenUpdateExeIsMissing()
        Session.Start()
        Ui.Run(Sub() Press(Forms.MainForm.btnLiveUpdate))
        ' No update.exe is present when the tests run, so Live Update reports that the file is
        ' missing.
        Assert.Equal("The file 'update.exe' is not found. Re-installing the application may fix this problem.", Ui.Messages.Last())
    End Sub

End Class
