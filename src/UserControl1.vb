''' <summary>
''' Declares class UserControl1 with an empty body, adding nothing here.
''' </summary>
Class UserControl1

End Class
