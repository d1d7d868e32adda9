' Stand-in for DevComponents DotNetBar (commercial control library): the side bar and its panels,
' written from the program's callers. All panels are shown open: each one's title, then its
' ButtonItems as clickable, checkable buttons of a vertical Windows Forms tool strip.

Namespace DevComponents.DotNetBar

    ''' <summary>A bar of titled panels of buttons (the sections of the Options dialog).</summary>
    Public Class SideBar
        Inherits System.Windows.Forms.Panel
        Implements IItemHost

        Private ReadOnly _Panels As SubItemsCollection
        Private ReadOnly List As New ItemList

        Public Sub New()
            _Panels = New SubItemsCollection(Me)
            List.BackColor = System.Drawing.SystemColors.Window
            List.Font = Font
            Controls.Add(List)
        End Sub

        ''' <summary>The buttons use the side bar's font.</summary>
        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            List.Font = Font
        End Sub

        Public ReadOnly Property Panels As SubItemsCollection
            Get
                Return _Panels
            End Get
        End Property

        ''' <summary>
        ''' Only stored in this stub: setting it neither opens this panel nor closes the others,
        ''' because every panel is shown open, unlike DotNetBar, where the expanded panel is the one
        ''' shown open.
        ''' </summary>
        Public Property ExpandedPanel As SideBarPanelItem
        Public Property Appearance As eSideBarAppearance
        Public Property Style As eDotNetBarStyle
        Public Property UsingSystemColors As Boolean
        Public Shadows Property BorderStyle As eBorderType

        Friend Sub RebuildItems() Implements IItemHost.RebuildItems
            List.Build(_Panels)
        End Sub

        Friend Sub ItemChanged(ByVal Item As BaseItem) Implements IItemHost.ItemChanged
            If Not TypeOf Item Is SideBarPanelItem Then ItemList.Arrange(Item)
        End Sub
    End Class

    ''' <summary>A titled panel of a SideBar; its SubItems are the panel's buttons.</summary>
    Public Class SideBarPanelItem
        Inherits BaseItem

        Private _Image As System.Drawing.Image
        ''' <summary>
        ''' Of these styles, this class reads only HeaderStyle.Font, which goes to the panel title;
        ''' the background and hot and side header styles are kept but not drawn, whereas DotNetBar
        ''' paints panels and headers with them.
        ''' </summary>
        Private ReadOnly _BackgroundStyle As New ItemStyle
        Private ReadOnly _HeaderStyle As New ItemStyle
        Private ReadOnly _HeaderHotStyle As New ItemStyle
        Private ReadOnly _HeaderSideStyle As New ItemStyle
        Private ReadOnly _HeaderSideHotStyle As New ItemStyle

        Public Property Image As System.Drawing.Image
            Get
                Return _Image
            End Get
            Set(ByVal value As System.Drawing.Image)
                _Image = value
                UpdateStripItem()
            End Set
        End Property

        Public ReadOnly Property BackgroundStyle As ItemStyle
            Get
                Return _BackgroundStyle
            End Get
        End Property

        Public ReadOnly Property HeaderStyle As ItemStyle
            Get
                Return _HeaderStyle
            End Get
        End Property

        Public ReadOnly Property HeaderHotStyle As ItemStyle
            Get
                Return _HeaderHotStyle
            End Get
        End Property

        Public ReadOnly Property HeaderSideStyle As ItemStyle
            Get
                Return _HeaderSideStyle
            End Get
        End Property

        Public ReadOnly Property HeaderSideHotStyle As ItemStyle
            Get
                Return _HeaderSideHotStyle
            End Get
        End Property

        ''' <summary>Adds the panel's title (after a separator when panels come before it) and its buttons.</summary>
        Friend Overrides Sub AddTo(ByVal Items As System.Windows.Forms.ToolStripItemCollection, ByVal AsMenuItem As Boolean)
            GroupSeparator = Nothing
            If Items.Count > 0 Then
                GroupSeparator = New System.Windows.Forms.ToolStripSeparator
                Items.Add(GroupSeparator)
            End If
            Dim Title As New System.Windows.Forms.ToolStripLabel
            Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Title.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Title.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
            Title.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
            StripItem = Title
            Items.Add(Title)
            UpdateStripItem()
            For Each s As BaseItem In SubItems
                s.AddTo(Items, False)
            Next
        End Sub

        Friend Overrides Sub UpdateStripItem()
            If StripItem IsNot Nothing Then
                StripItem.Image = _Image
                If _HeaderStyle.Font IsNot Nothing Then
                    StripItem.Font = _HeaderStyle.Font
                ElseIf Not StripItem.Font.Bold Then
                    StripItem.Font = New System.Drawing.Font(StripItem.Font, System.Drawing.FontStyle.Bold)
                End If
            End If
            MyBase.UpdateStripItem()
        End Sub
    End Class

End Namespace
