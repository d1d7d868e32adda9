' Stand-in for DevComponents DotNetBar (commercial control library): the items that bars, item
' panels, the navigation pane and the side bar show (BaseItem, ButtonItem, CustomizeItem) and their
' collections, written from the program's callers. Each item keeps its own state and shows it on one
' Windows Forms tool strip item, built by its host and kept in step by the property setters.

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' A control that shows items on a tool strip: a Bar, an ItemPanel, the NavigationPane or a
    ''' SideBar.
    ''' </summary>
    Friend Interface IItemHost
        ''' <summary>Builds the tool strip again from the items (an item was added or removed).</summary>
        Sub RebuildItems()
        ''' <summary>An item's text, check mark, visibility or such changed.</summary>
        Sub ItemChanged(ByVal Item As BaseItem)
    End Interface

    ''' <summary>
    ''' The items of a host or the sub-items of an item. Adding or removing one tells the host, which
    ''' builds its strip again.
    ''' </summary>
    Public Class SubItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseItem)

        ''' <summary>The BaseItem or the IItemHost the items belong to.</summary>
        Friend ReadOnly Owner As Object

        Friend Sub New(ByVal Owner As Object)
            Me.Owner = Owner
        End Sub

        Public Sub AddRange(ByVal Items As BaseItem())
            For Each Item As BaseItem In Items
                Add(Item)
            Next
        End Sub

        ''' <summary>The host that shows these items, or Nothing while the owner is not on one.</summary>
        Friend ReadOnly Property Host As IItemHost
            Get
                If TypeOf Owner Is BaseItem Then Return CType(Owner, BaseItem).Host
                Return TryCast(Owner, IItemHost)
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Collection = Me
            Changed()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As BaseItem)
            Me(index).Collection = Nothing
            MyBase.SetItem(index, item)
            item.Collection = Me
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).Collection = Nothing
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each Item As BaseItem In Me
                Item.Collection = Nothing
            Next
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            Dim h As IItemHost = Host
            If h IsNot Nothing Then h.RebuildItems()
        End Sub
    End Class

    ''' <summary>The keyboard shortcuts of a ButtonItem or of DotNetBarManager.AutoDispatchShortcuts.</summary>
    Public Class ShortcutsCollection
        Inherits System.Collections.ObjectModel.Collection(Of eShortcut)

        ''' <summary>Raised when a shortcut is added or removed.</summary>
        Friend Event Changed As EventHandler

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As eShortcut)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As eShortcut)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>True when one of the shortcuts is the key combination Keys.</summary>
        Friend Function ContainsKeys(ByVal Keys As System.Windows.Forms.Keys) As Boolean
            For Each s As eShortcut In Me
                If ShortcutKeys(s) = Keys Then Return True
            Next
            Return False
        End Function

        ''' <summary>How a menu shows a key combination, e.g. Ctrl+Shift+X.</summary>
        Friend Shared Function ShortcutText(ByVal Keys As System.Windows.Forms.Keys) As String
            Dim Text As String = ""
            If (Keys And System.Windows.Forms.Keys.Control) <> 0 Then Text &= "Ctrl+"
            If (Keys And System.Windows.Forms.Keys.Shift) <> 0 Then Text &= "Shift+"
            Return Text & (Keys And System.Windows.Forms.Keys.KeyCode).ToString()
        End Function

        ''' <summary>The Windows Forms key combination of a shortcut.</summary>
        Friend Shared Function ShortcutKeys(ByVal Shortcut As eShortcut) As System.Windows.Forms.Keys
            Const Ctrl As System.Windows.Forms.Keys = System.Windows.Forms.Keys.Control
            Const Shift As System.Windows.Forms.Keys = System.Windows.Forms.Keys.Shift
            Select Case Shortcut
                Case eShortcut.F1 : Return System.Windows.Forms.Keys.F1
                Case eShortcut.F2 : Return System.Windows.Forms.Keys.F2
                Case eShortcut.F3 : Return System.Windows.Forms.Keys.F3
                Case eShortcut.F4 : Return System.Windows.Forms.Keys.F4
                Case eShortcut.F5 : Return System.Windows.Forms.Keys.F5
                Case eShortcut.F6 : Return System.Windows.Forms.Keys.F6
                Case eShortcut.F7 : Return System.Windows.Forms.Keys.F7
                Case eShortcut.F8 : Return System.Windows.Forms.Keys.F8
                Case eShortcut.F9 : Return System.Windows.Forms.Keys.F9
                Case eShortcut.ShiftF1 : Return Shift Or System.Windows.Forms.Keys.F1
                Case eShortcut.ShiftF2 : Return Shift Or System.Windows.Forms.Keys.F2
                Case eShortcut.ShiftF3 : Return Shift Or System.Windows.Forms.Keys.F3
                Case eShortcut.ShiftF4 : Return Shift Or System.Windows.Forms.Keys.F4
                Case eShortcut.CtrlF1 : Return Ctrl Or System.Windows.Forms.Keys.F1
                Case eShortcut.CtrlF2 : Return Ctrl Or System.Windows.Forms.Keys.F2
                Case eShortcut.CtrlA : Return Ctrl Or System.Windows.Forms.Keys.A
                Case eShortcut.CtrlC : Return Ctrl Or System.Windows.Forms.Keys.C
                Case eShortcut.CtrlF : Return Ctrl Or System.Windows.Forms.Keys.F
                Case eShortcut.CtrlS : Return Ctrl Or System.Windows.Forms.Keys.S
                Case eShortcut.CtrlV : Return Ctrl Or System.Windows.Forms.Keys.V
                Case eShortcut.CtrlX : Return Ctrl Or System.Windows.Forms.Keys.X
                Case eShortcut.CtrlY : Return Ctrl Or System.Windows.Forms.Keys.Y
                Case eShortcut.CtrlZ : Return Ctrl Or System.Windows.Forms.Keys.Z
                Case eShortcut.CtrlShiftP : Return Ctrl Or Shift Or System.Windows.Forms.Keys.P
                Case eShortcut.CtrlShiftS : Return Ctrl Or Shift Or System.Windows.Forms.Keys.S
                Case eShortcut.CtrlShiftX : Return Ctrl Or Shift Or System.Windows.Forms.Keys.X
                Case eShortcut.Del : Return System.Windows.Forms.Keys.Delete
                Case eShortcut.Ins : Return System.Windows.Forms.Keys.Insert
            End Select
            Return System.Windows.Forms.Keys.None
        End Function
    End Class

    ''' <summary>
    ''' An item of a bar, a menu, an item panel, the navigation pane or a side bar. It keeps its state
    ''' itself; StripItem is the tool strip item that shows it once its host has built one.
    ''' </summary>
    Public Class BaseItem
        Inherits System.ComponentModel.Component

        Private _Text As String = ""
        Private _Visible As Boolean = True
        Private _Enabled As Boolean = True
        Private _Tooltip As String = ""
        Private ReadOnly _SubItems As SubItemsCollection

        ''' <summary>The collection the item is in (set by the collection).</summary>
        Friend Collection As SubItemsCollection
        ''' <summary>The tool strip item that shows this item now; Nothing until a host builds it.</summary>
        Friend StripItem As System.Windows.Forms.ToolStripItem
        ''' <summary>The separator shown before the item when it begins a group.</summary>
        Friend GroupSeparator As System.Windows.Forms.ToolStripSeparator

        Public Event Click As EventHandler

        Public Sub New()
            _SubItems = New SubItemsCollection(Me)
        End Sub

        Public Property Name As String

        Public Property Text As String
            Get
                Return _Text
            End Get
            Set(ByVal value As String)
                _Text = value
                UpdateStripItem()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(ByVal value As Boolean)
                _Visible = value
                UpdateStripItem()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _Enabled
            End Get
            Set(ByVal value As Boolean)
                _Enabled = value
                UpdateStripItem()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _Tooltip
            End Get
            Set(ByVal value As String)
                _Tooltip = value
                UpdateStripItem()
            End Set
        End Property

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                Return _SubItems
            End Get
        End Property

        ''' <summary>The host the item is shown on (through its parent items), or Nothing.</summary>
        Friend ReadOnly Property Host As IItemHost
            Get
                If Collection Is Nothing Then Return Nothing
                Return Collection.Host
            End Get
        End Property

        ''' <summary>True when the item begins a group, so a separator goes before it.</summary>
        Friend Overridable ReadOnly Property StartsGroup As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>True when the user may show or hide the item through a CustomizeItem.</summary>
        Friend Overridable ReadOnly Property Customizable As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Makes the tool strip item that shows this item (and its sub-items) and adds it to Items.
        ''' AsMenuItem is True on a menu bar and inside drop-down menus.
        ''' </summary>
        Friend Overridable Sub AddTo(ByVal Items As System.Windows.Forms.ToolStripItemCollection, ByVal AsMenuItem As Boolean)
            GroupSeparator = Nothing
            If StartsGroup AndAlso Items.Count > 0 Then
                GroupSeparator = New System.Windows.Forms.ToolStripSeparator
                Items.Add(GroupSeparator)
            End If
            Dim t As System.Windows.Forms.ToolStripItem = CreateStripItem(AsMenuItem)
            If TypeOf t Is System.Windows.Forms.ToolStripDropDownItem Then
                For Each s As BaseItem In SubItems
                    s.AddTo(CType(t, System.Windows.Forms.ToolStripDropDownItem).DropDownItems, True)
                Next
            End If
            ' Only a Tooltip that is set is shown, not the text again.
            t.AutoToolTip = False
            AddHandler t.Click, AddressOf StripItem_Click
            StripItem = t
            ' The state is set before the item joins the strip, so the strip lays it out once.
            UpdateStripItem()
            Items.Add(t)
            Dim h As IItemHost = Host
            If h IsNot Nothing Then h.ItemChanged(Me)
        End Sub

        ''' <summary>The kind of tool strip item that shows this item.</summary>
        Friend Overridable Function CreateStripItem(ByVal AsMenuItem As Boolean) As System.Windows.Forms.ToolStripItem
            If AsMenuItem Then Return New System.Windows.Forms.ToolStripMenuItem
            Dim t As System.Windows.Forms.ToolStripItem
            If SubItems.Count > 0 Then
                t = New System.Windows.Forms.ToolStripDropDownButton
            Else
                t = New System.Windows.Forms.ToolStripButton
            End If
            ' Bar buttons show their images at full size, as the bars' heights expect.
            t.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
            Return t
        End Function

        ''' <summary>Shows the item's state on its tool strip item and tells the host.</summary>
        Friend Overridable Sub UpdateStripItem()
            If StripItem IsNot Nothing Then
                StripItem.Text = _Text
                StripItem.Enabled = _Enabled
                StripItem.Available = _Visible
                StripItem.ToolTipText = _Tooltip
            End If
            If GroupSeparator IsNot Nothing Then GroupSeparator.Available = _Visible
            Dim h As IItemHost = Host
            If h IsNot Nothing Then h.ItemChanged(Me)
        End Sub

        Private Sub StripItem_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' A strip item left over from an earlier build of the host no longer speaks for the item.
            If sender Is StripItem Then OnStripItemClick()
        End Sub

        ''' <summary>The user clicked the item's tool strip item (or pressed its shortcut).</summary>
        Friend Overridable Sub OnStripItemClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' A button, a menu entry or a menu with sub-items. Checked, Enabled, Visible, Text, Image and the
    ''' shortcut follow every change onto the shown item; buttons of one OptionGroup uncheck each other.
    ''' </summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private _Checked As Boolean
        Private _BeginGroup As Boolean
        Private _Image As System.Drawing.Image
        Private _FontBold As Boolean
        Private _ForeColor As System.Drawing.Color = System.Drawing.Color.Empty
        Private ReadOnly _Shortcuts As New ShortcutsCollection

        Public Sub New()
            MyBase.New()
            AddHandler _Shortcuts.Changed, AddressOf Shortcuts_Changed
        End Sub

        ''' <summary>
        ''' Checking an item of an OptionGroup unchecks the other items of the same group beside it.
        ''' </summary>
        Public Property Checked As Boolean
            Get
                Return _Checked
            End Get
            Set(ByVal value As Boolean)
                _Checked = value
                If value AndAlso OptionGroup <> "" AndAlso Collection IsNot Nothing Then
                    For Each Other As BaseItem In Collection
                        Dim b As ButtonItem = TryCast(Other, ButtonItem)
                        If b IsNot Nothing AndAlso b IsNot Me AndAlso b.Checked AndAlso b.OptionGroup = OptionGroup Then
                            b.Checked = False
                        End If
                    Next
                End If
                UpdateStripItem()
            End Set
        End Property

        Public Property OptionGroup As String = ""

        Public Property BeginGroup As Boolean
            Get
                Return _BeginGroup
            End Get
            Set(ByVal value As Boolean)
                _BeginGroup = value
                Dim h As IItemHost = Host
                If h IsNot Nothing Then h.RebuildItems()
            End Set
        End Property

        Public Property Image As System.Drawing.Image
            Get
                Return _Image
            End Get
            Set(ByVal value As System.Drawing.Image)
                _Image = value
                UpdateStripItem()
            End Set
        End Property

        Public ReadOnly Property Shortcuts As ShortcutsCollection
            Get
                Return _Shortcuts
            End Get
        End Property

        Public Property ButtonStyle As eButtonStyle
        Public Property ImagePaddingHorizontal As Integer
        Public Property AutoExpandOnClick As Boolean
        Public Property CanCustomize As Boolean = True
        Public Property HotForeColor As System.Drawing.Color
        Public Property ColorTable As eButtonColor

        Public Property FontBold As Boolean
            Get
                Return _FontBold
            End Get
            Set(ByVal value As Boolean)
                _FontBold = value
                UpdateStripItem()
            End Set
        End Property

        Public Property ForeColor As System.Drawing.Color
            Get
                Return _ForeColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                _ForeColor = value
                UpdateStripItem()
            End Set
        End Property

        Friend Overrides ReadOnly Property StartsGroup As Boolean
            Get
                Return _BeginGroup
            End Get
        End Property

        Friend Overrides ReadOnly Property Customizable As Boolean
            Get
                Return CanCustomize
            End Get
        End Property

        Friend Overrides Sub UpdateStripItem()
            If StripItem IsNot Nothing Then
                StripItem.Image = _Image
                StripItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
                If _FontBold AndAlso Not StripItem.Font.Bold Then
                    StripItem.Font = New System.Drawing.Font(StripItem.Font, System.Drawing.FontStyle.Bold)
                End If
                If Not _ForeColor.IsEmpty Then StripItem.ForeColor = _ForeColor
                If TypeOf StripItem Is System.Windows.Forms.ToolStripMenuItem Then
                    Dim m As System.Windows.Forms.ToolStripMenuItem = CType(StripItem, System.Windows.Forms.ToolStripMenuItem)
                    m.Checked = _Checked
                    ' The menu only shows the shortcut; the Bar carries it out (Bar.ProcessShortcut).
                    If _Shortcuts.Count > 0 Then
                        m.ShortcutKeyDisplayString = ShortcutsCollection.ShortcutText(ShortcutsCollection.ShortcutKeys(_Shortcuts(0)))
                    Else
                        m.ShortcutKeyDisplayString = Nothing
                    End If
                ElseIf TypeOf StripItem Is System.Windows.Forms.ToolStripButton Then
                    CType(StripItem, System.Windows.Forms.ToolStripButton).Checked = _Checked
                End If
            End If
            MyBase.UpdateStripItem()
        End Sub

        ''' <summary>A click on a button of an OptionGroup checks it before the Click event.</summary>
        Friend Overrides Sub OnStripItemClick()
            If OptionGroup <> "" Then Checked = True
            MyBase.OnStripItemClick()
        End Sub

        Private Sub Shortcuts_Changed(ByVal sender As Object, ByVal e As EventArgs)
            UpdateStripItem()
        End Sub
    End Class

    ''' <summary>
    ''' The "Add or Remove Buttons" entry at the end of a toolbar: a drop-down whose sub-menu lists the
    ''' bar's customizable buttons with a check mark each. Clicking one shows or hides that button and
    ''' raises the DotNetBarManager's UserCustomize event.
    ''' </summary>
    Public Class CustomizeItem
        Inherits BaseItem

        Friend Overrides Sub AddTo(ByVal Items As System.Windows.Forms.ToolStripItemCollection, ByVal AsMenuItem As Boolean)
            Dim Options As New System.Windows.Forms.ToolStripDropDownButton
            Options.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
            Options.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
            Options.AutoToolTip = False
            Dim Buttons As New System.Windows.Forms.ToolStripMenuItem
            Buttons.DropDownItems.Add(New System.Windows.Forms.ToolStripMenuItem)
            Options.DropDownItems.Add(Buttons)
            AddHandler Buttons.DropDownOpening, AddressOf Buttons_DropDownOpening
            StripItem = Options
            GroupSeparator = Nothing
            Items.Add(Options)
            UpdateStripItem()
        End Sub

        Friend Overrides Sub UpdateStripItem()
            If StripItem IsNot Nothing Then
                Dim Options As System.Windows.Forms.ToolStripDropDownButton = CType(StripItem, System.Windows.Forms.ToolStripDropDownButton)
                Options.ToolTipText = Tooltip
                Options.Available = Visible
                Options.Enabled = Enabled
                Options.DropDownItems(0).Text = Text
            End If
        End Sub

        ''' <summary>Lists the bar's customizable items, checked when shown, each time the menu opens.</summary>
        Private Sub Buttons_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs)
            Dim Buttons As System.Windows.Forms.ToolStripMenuItem = CType(sender, System.Windows.Forms.ToolStripMenuItem)
            Buttons.DropDownItems.Clear()
            If Collection Is Nothing Then Return
            For Each Item As BaseItem In Collection
                If Item IsNot Me AndAlso Item.Customizable Then
                    Dim Entry As New System.Windows.Forms.ToolStripMenuItem(Item.Text)
                    Entry.Checked = Item.Visible
                    Entry.Tag = Item
                    Dim b As ButtonItem = TryCast(Item, ButtonItem)
                    If b IsNot Nothing Then Entry.Image = b.Image
                    AddHandler Entry.Click, AddressOf Entry_Click
                    Buttons.DropDownItems.Add(Entry)
                End If
            Next
        End Sub

        Private Sub Entry_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim Item As BaseItem = CType(CType(sender, System.Windows.Forms.ToolStripMenuItem).Tag, BaseItem)
            Item.Visible = Not Item.Visible
            Dim b As Bar = TryCast(Host, Bar)
            If b IsNot Nothing Then b.OnUserCustomize()
        End Sub
    End Class

End Namespace
