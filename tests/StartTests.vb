Imports Inventory.ModMain

''' <summary>Job 1: the start, through the licence window's Free Edition, into the main window.</summary>
Public Class StartTests

    <Fact>
    Public Sub FreeEditionGoesStraightInAsAdministratorWhileThereAreNoUsers()
        Session.Start()
        Ui.Run(Sub()
                   Assert.False(IsRegistered)
                   Assert.EndsWith(" - Free Edition", Forms.MainForm.Text)
                   Assert.Equal("Username: Administrator", Forms.MainForm.StatusUsername.Text)
                   Assert.True(Forms.MainForm.Enabled)
               End Sub)
    End Sub

End Class
