' Stand-in for DevComponents DotNetBar (commercial control library): the navigation pane with its
' panels and the item panel, written from the program's callers. Both show their ButtonItems as a
' vertical list of Windows Forms tool strip buttons, the checked one highlighted.

Namespace DevComponents.DotNetBar

    ''' <summary>A vertical list of item buttons, used by ItemPanel, NavigationPane and SideBar.</summary>
    Friend Class ItemList
        Inherits System.Windows.Forms.ToolStrip

        Public Sub New()
            MyBase.New()
            GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
            LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
            CanOverflow = False
            Dock = System.Windows.Forms.DockStyle.Fill
            Renderer = New ItemListRenderer
        End Sub

        ''' <summary>Builds the list again from Items.</summary>
        Friend Sub Build(ByVal Items As SubItemsCollection)
            SuspendLayout()
            Me.Items.Clear()
            For Each Item As BaseItem In Items
                Item.AddTo(Me.Items, False)
            Next
            ResumeLayout()
        End Sub

        ''' <summary>Lines an item's image and text up on the left, as a list does.</summary>
        Friend Shared Sub Arrange(ByVal Item As BaseItem)
            Dim t As System.Windows.Forms.ToolStripItem = Item.StripItem
            If t Is Nothing Then Return
            t.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            t.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            t.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
            t.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        End Sub
    End Class

    ''' <summary>Paints a list or tab strip in its BackColor and marks checked buttons clearly.</summary>
    Friend Class ItemListRenderer
        Inherits System.Windows.Forms.ToolStripProfessionalRenderer

        Protected Overrides Sub OnRenderToolStripBackground(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
            Using b As New System.Drawing.SolidBrush(e.ToolStrip.BackColor)
                e.Graphics.FillRectangle(b, e.AffectedBounds)
            End Using
        End Sub

        Protected Overrides Sub OnRenderToolStripBorder(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        End Sub

        Protected Overrides Sub OnRenderButtonBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            Dim Button As System.Windows.Forms.ToolStripButton = TryCast(e.Item, System.Windows.Forms.ToolStripButton)
            If Button IsNot Nothing AndAlso Button.Checked Then
                Dim r As New System.Drawing.Rectangle(0, 0, e.Item.Width - 1, e.Item.Height - 1)
                Using b As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(255, 213, 140))
                    e.Graphics.FillRectangle(b, r)
                End Using
                Using p As New System.Drawing.Pen(System.Drawing.Color.FromArgb(194, 138, 48))
                    e.Graphics.DrawRectangle(p, r)
                End Using
            Else
                MyBase.OnRenderButtonBackground(e)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A panel showing ButtonItems one under the other (or side by side); checking and clicking
    ''' work as on any ButtonItem. Enabled = False greys the whole list.
    ''' </summary>
    Public Class ItemPanel
        Inherits System.Windows.Forms.Panel
        Implements IItemHost

        Private ReadOnly _Items As SubItemsCollection
        Private ReadOnly _BackgroundStyle As New ElementStyle
        Private ReadOnly List As New ItemList
        Private _LayoutOrientation As eOrientation = eOrientation.Horizontal

        Public Sub New()
            _Items = New SubItemsCollection(Me)
            List.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
            List.Font = Font
            Controls.Add(List)
        End Sub

        ''' <summary>The buttons use the panel's font.</summary>
        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            List.Font = Font
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _Items
            End Get
        End Property

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return _BackgroundStyle
            End Get
        End Property

        Public Property LayoutOrientation As eOrientation
            Get
                Return _LayoutOrientation
            End Get
            Set(ByVal value As eOrientation)
                _LayoutOrientation = value
                If value = eOrientation.Vertical Then
                    List.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
                Else
                    List.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
                End If
            End Set
        End Property

        ''' <summary>The background colour of BackgroundStyle is taken once the panel is created.</summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Not _BackgroundStyle.BackColor.IsEmpty Then List.BackColor = _BackgroundStyle.BackColor
        End Sub

        Friend Sub RebuildItems() Implements IItemHost.RebuildItems
            List.Build(_Items)
        End Sub

        Friend Sub ItemChanged(ByVal Item As BaseItem) Implements IItemHost.ItemChanged
            ItemList.Arrange(Item)
        End Sub
    End Class

    ''' <summary>
    ''' The Outlook-style pane on the left of the main window: a title at the top, one button per item
    ''' at the bottom, and between them the NavigationPanePanel whose ParentItem is the checked
    ''' button. Checking a button, by a click or from code, shows its panel and puts its text in the
    ''' title.
    ''' </summary>
    Public Class NavigationPane
        Inherits System.Windows.Forms.Panel
        Implements IItemHost

        Private ReadOnly _Items As SubItemsCollection
        Private ReadOnly _TitlePanel As New PanelEx
        Private ReadOnly Buttons As New ItemList

        Public Sub New()
            _Items = New SubItemsCollection(Me)
            _TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
            _TitlePanel.Height = 24
            Buttons.Dock = System.Windows.Forms.DockStyle.Bottom
            Buttons.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
            Buttons.AutoSize = False
            Buttons.Font = Font
            Controls.Add(_TitlePanel)
            Controls.Add(Buttons)
        End Sub

        ''' <summary>The buttons use the pane's font.</summary>
        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            Buttons.Font = Font
            FitButtons()
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _Items
            End Get
        End Property

        Public ReadOnly Property TitlePanel As PanelEx
            Get
                Return _TitlePanel
            End Get
        End Property

        Public Property NavigationBarHeight As Integer
        Public Property ItemPaddingTop As Integer
        Public Property ItemPaddingBottom As Integer

        ''' <summary>
        ''' Panels are docked to fill what the title and the buttons leave, so those two are kept
        ''' behind every panel added (docking goes from the back).
        ''' </summary>
        Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot _TitlePanel AndAlso e.Control IsNot Buttons Then
                _TitlePanel.SendToBack()
                Buttons.SendToBack()
                ShowCheckedPanel()
            End If
        End Sub

        ''' <summary>Shows only the panel of the checked button and puts its text in the title.</summary>
        Friend Sub ShowCheckedPanel()
            Dim CheckedItem As ButtonItem = Nothing
            For Each Item As BaseItem In _Items
                Dim b As ButtonItem = TryCast(Item, ButtonItem)
                If b IsNot Nothing AndAlso b.Checked Then
                    CheckedItem = b
                    Exit For
                End If
            Next
            For Each c As System.Windows.Forms.Control In Controls
                Dim p As NavigationPanePanel = TryCast(c, NavigationPanePanel)
                If p IsNot Nothing Then p.Visible = CheckedItem IsNot Nothing AndAlso p.ParentItem Is CheckedItem
            Next
            If CheckedItem IsNot Nothing Then _TitlePanel.Text = CheckedItem.Text
        End Sub

        Friend Sub RebuildItems() Implements IItemHost.RebuildItems
            Buttons.Build(_Items)
            FitButtons()
            ShowCheckedPanel()
        End Sub

        Friend Sub ItemChanged(ByVal Item As BaseItem) Implements IItemHost.ItemChanged
            If Item.StripItem IsNot Nothing Then
                ItemList.Arrange(Item)
                Item.StripItem.Padding = New System.Windows.Forms.Padding(4, 4 + ItemPaddingTop, 4, 4 + ItemPaddingBottom)
            End If
            FitButtons()
            ShowCheckedPanel()
        End Sub

        ''' <summary>Makes the button area as high as the buttons shown.</summary>
        Private Sub FitButtons()
            Dim h As Integer = Buttons.Padding.Vertical + 2
            For Each t As System.Windows.Forms.ToolStripItem In Buttons.Items
                If t.Available Then h += t.GetPreferredSize(System.Drawing.Size.Empty).Height + t.Margin.Vertical
            Next
            Buttons.Height = h
        End Sub
    End Class

    ''' <summary>The panel a NavigationPane shows while the button ParentItem is checked.</summary>
    Public Class NavigationPanePanel
        Inherits System.Windows.Forms.Panel

        Private _ParentItem As BaseItem
        Private ReadOnly _Style As New ItemStyle

        Public Property ParentItem As BaseItem
            Get
                Return _ParentItem
            End Get
            Set(ByVal value As BaseItem)
                _ParentItem = value
                Dim Pane As NavigationPane = TryCast(Parent, NavigationPane)
                If Pane IsNot Nothing Then Pane.ShowCheckedPanel()
            End Set
        End Property

        Public ReadOnly Property Style As ItemStyle
            Get
                Return _Style
            End Get
        End Property
    End Class

End Namespace
