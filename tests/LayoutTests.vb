' Checks the About screen and the toolbar's button customisation by clicking through the main
' window on the UI thread. It also checks that a hidden toolbar button comes back hidden after a
' restart, because the layout file is kept, and that Reset Layout removes that file. Strip and
' ToggleToolbarButton reach the ToolStrip items under the DotNetBar wrappers, so each click runs
' the handlers a user's click would run. The persistence test deletes the layout file before and
' after it runs, so no other test starts with a hidden button.
Imports System.IO
Imports Inventory.ModMain

''' <summary>
''' Jobs 14.1–14.4: Help ▸ About, the toolbar's "Add or Remove Buttons", the layout kept in
''' Data\layout.xml between sessions, and Tools ▸ Reset Layout.
''' </summary>
Public Class LayoutTests

    Private Shared ReadOnly LayoutFile As String = Path.Combine(Application.StartupPath, "Data", "layout.xml")

    ''' <summary>
    ''' Reads the non-public StripItem field of a DotNetBar item by reflection to get the
    ''' ToolStripItem that actually receives clicks; the call throws if that field is missing or
    ''' holds another type.
    ''' </summary>
    Private Shared Function Strip(ByVal Item As DevComponents.DotNetBar.BaseItem) As ToolStripItem
        Return CType(GetType(DevComponents.DotNetBar.BaseItem).GetField("StripItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Item), ToolStripItem)
    End Function

    ''' <summary>Opens the toolbar's "Add or Remove Buttons" menu and clicks the entry named Text.</summary>
    Private Shared Sub ToggleToolbarButton(ByVal Text As String)
        ' The first drop-down entry of the customise button is used as the list of toolbar
        ' buttons.
        Dim Options As ToolStripDropDownButton = CType(Strip(Forms.MainForm.CustomizeItem1), ToolStripDropDownButton)
        Dim Buttons As ToolStripMenuItem = CType(Options.DropDownItems(0), ToolStripMenuItem)
        ' The sub-menu lists the buttons as it opens.
        GetType(ToolStripDropDownItem).GetMethod("OnDropDownShow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Buttons, New Object() {EventArgs.Empty})
        ' First throws when no entry has exactly this text, so a renamed button fails the test
        ' here.
        Buttons.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = Text).PerformClick()
    End Sub

    <Fact>
    Public Sub AboutShowsTheLicenceAndCloses()
        Session.Start()
        Dim Licence As String = Nothing
        ' The handler is registered before the click because About opens modally and the click
        ' does not return until it closes; the handler reads the licence text and closes the
        ' screen itself.
        Ui.OnDialog(Of Inventory.SplashScreen)(Sub(s)
                                                   Assert.True(s.PanelAbout.Visible)
                                                   Assert.False(s.PanelLogin.Visible)
                                                   Licence = s.LblLicense.Text
                                                   s.btnClose.PerformClick()
                                               End Sub)
        Ui.Run(Sub() Strip(Forms.MainForm.MenuAbout).PerformClick())
        Assert.Equal("Unregistered Version", Licence)
        ' Closing About must give control back to the main window.
        Ui.Run(Sub() Assert.True(Forms.MainForm.Enabled))
    End Sub

    <Fact>
    Public Sub AHiddenToolbarButtonStaysHiddenInTheNextSessionUntilTheLayoutIsReset()
        ' Without a layout file the first session starts from the default layout, where New Vendor
        ' is shown.
        DeleteFile(LayoutFile)
        Try
            Session.Start()
            Ui.Run(Sub()
                       ToggleToolbarButton("New Vendor")
                       Assert.False(Forms.MainForm.ToolNewVendor.Visible)
                   End Sub)
            ' Hiding a button writes the layout file at once, before any restart.
            Assert.True(File.Exists(LayoutFile))
            ' KeepDatabase restarts on the same data, so only the saved layout can account for the
            ' hidden button.
            Session.Start(KeepDatabase:=True)
            Ui.Run(Sub()
                       Assert.False(Forms.MainForm.ToolNewVendor.Visible)
                       Assert.True(Forms.MainForm.ToolNewCustomer.Visible)
                       ' Shown again through the same menu.
                       ToggleToolbarButton("New Vendor")
                       Assert.True(Forms.MainForm.ToolNewVendor.Visible)
                       ' Hiding it again leaves the saved layout as it was, so the visible button
                       ' checked after the reset comes from the reset and not from a toggle.
                       ToggleToolbarButton("New Vendor")
                   End Sub)
            ' Tools > Reset Layout deletes the file and, with no users, comes back in as Administrator.
            Ui.Run(Sub() Strip(Forms.MainForm.btnResetLayout).PerformClick())
            Assert.Contains("Are you sure you want to reset the layout?", Ui.Messages)
            Assert.False(File.Exists(LayoutFile))
            ' The reset brings the main window back, so the test waits for a visible one before it
            ' reads the status bar.
            Ui.WaitFor(Function() Application.OpenForms.OfType(Of Inventory.MainForm)().Any(Function(f) f.Visible))
            Ui.Run(Sub()
                       Assert.Equal("Username: Administrator", Forms.MainForm.StatusUsername.Text)
                       Assert.True(Forms.MainForm.ToolNewVendor.Visible)
                   End Sub)
        Finally
            ' Deleting in Finally keeps a failed run from leaving a hidden button for later tests.
            DeleteFile(LayoutFile)
        End Try
    End Sub

End Class
