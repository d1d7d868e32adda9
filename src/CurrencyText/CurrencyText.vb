' A text box whose Value setter, constructor and focus loss all reformat the text via ToCurrency;
' gaining focus calls CurrencyValue instead.
Namespace CurrencyText
Public Class CurrencyText
    Inherits DevComponents.DotNetBar.Controls.TextBoxX

    Property Value()
        Set(ByVal Value)
            Me.Text = Value

            Call ToCurrency(Me)
        End Set
        Get
            ' Val reads only the leading numeric part and returns 0 when nothing parses.
            Return Val(GetCurrencyValue(Me.Text))
        End Get
    End Property

    Sub InputGotFocus() Handles MyBase.GotFocus
        Call CurrencyValue(Me)
    End Sub
    Sub InputLostFocus() Handles MyBase.LostFocus
        Call ToCurrency(Me)
    End Sub

    Sub New()
        Call ToCurrency(Me)
    End Sub
End Class
End Namespace
