Namespace CurrencyText
Partial Class CurrencyText
    Inherits DevComponents.DotNetBar.Controls.TextBoxX

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'CurrencyText
        '
        Me.ResumeLayout(False)
        Call ToCurrency(Me)

    End Sub

End Class
End Namespace
