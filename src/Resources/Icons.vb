Namespace My.Resources

    ''' <summary>
    ''' The pictures kept in Resources\Icons.resx (embedded as Inventory.Icons.resources).
    ''' </summary>
    Friend Module Icons

        Private ReadOnly IconsResources As New Global.System.Resources.ResourceManager("Inventory.Icons", GetType(Icons).Assembly)

        ''' <summary>
        ''' The print picture (48x48) that DialogFindSalesInvoice.PrintInvoice puts in the title panel.
        ''' </summary>
        Friend ReadOnly Property print48() As System.Drawing.Bitmap
            Get
                Return CType(IconsResources.GetObject("print48"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
