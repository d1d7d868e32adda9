' Stand-in for DevComponents DotNetBar (commercial control library): the bars (menu bar and
' toolbars) and the dock sites that hold them, written from the program's callers. A Bar shows its
' items on a Windows Forms MenuStrip (menu bar) or ToolStrip (toolbar) filling the bar.

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' A menu bar or a toolbar. Its items are built onto the strip once the designer has set them up
    ''' (EndInit), and again whenever items are added or removed later.
    ''' </summary>
    Public Class Bar
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize, IItemHost

        Private ReadOnly _Items As SubItemsCollection
        Private Strip As System.Windows.Forms.ToolStrip
        Private Initializing As Boolean
        Private _BarType As eBarType
        Private _MenuBar As Boolean
        Private _Stretch As Boolean
        Private _GrabHandleStyle As eGrabHandleStyle
        Private Filter As ShortcutFilter

        Public Sub New()
            _Items = New SubItemsCollection(Me)
            RebuildItems()
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _Items
            End Get
        End Property

        Public Property BarType As eBarType
            Get
                Return _BarType
            End Get
            Set(ByVal value As eBarType)
                _BarType = value
                RebuildItems()
            End Set
        End Property

        Public Property MenuBar As Boolean
            Get
                Return _MenuBar
            End Get
            Set(ByVal value As Boolean)
                _MenuBar = value
                RebuildItems()
            End Set
        End Property

        Public Property GrabHandleStyle As eGrabHandleStyle
            Get
                Return _GrabHandleStyle
            End Get
            Set(ByVal value As eGrabHandleStyle)
                _GrabHandleStyle = value
                RebuildItems()
            End Set
        End Property

        ''' <summary>A stretched bar that is not docked follows the width of its dock site.</summary>
        Public Property Stretch As Boolean
            Get
                Return _Stretch
            End Get
            Set(ByVal value As Boolean)
                _Stretch = value
                If value AndAlso Dock = System.Windows.Forms.DockStyle.None Then
                    Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
                End If
            End Set
        End Property

        Public Property DockSide As eDockSide
        Public Property DockLine As Integer
        Public Property Style As eDotNetBarStyle

        ''' <summary>True when the bar shows its items as a menu.</summary>
        Friend ReadOnly Property IsMenu As Boolean
            Get
                Return _MenuBar OrElse _BarType = eBarType.MenuBar
            End Get
        End Property

        ''' <summary>The DotNetBarManager of the dock site the bar is on, or Nothing.</summary>
        Friend ReadOnly Property Manager As DotNetBarManager
            Get
                Dim Site As DockSite = TryCast(Parent, DockSite)
                If Site Is Nothing Then Return Nothing
                Return Site.Manager
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Initializing = False
            RebuildItems()
        End Sub

        ''' <summary>
        ''' Puts a MenuStrip or a ToolStrip in the bar as its kind asks and builds every item on it.
        ''' Between BeginInit and EndInit nothing is built.
        ''' </summary>
        Friend Sub RebuildItems() Implements IItemHost.RebuildItems
            If Initializing Then Return
            Dim AsMenu As Boolean = IsMenu
            If Strip Is Nothing OrElse (TypeOf Strip Is System.Windows.Forms.MenuStrip) <> AsMenu Then
                If Strip IsNot Nothing Then
                    Strip.Items.Clear()
                    Controls.Remove(Strip)
                    Strip.Dispose()
                End If
                If AsMenu Then
                    Strip = New System.Windows.Forms.MenuStrip
                Else
                    Strip = New System.Windows.Forms.ToolStrip
                End If
                Strip.Dock = System.Windows.Forms.DockStyle.Fill
                Controls.Add(Strip)
            End If
            If Not AsMenu AndAlso _GrabHandleStyle <> eGrabHandleStyle.None Then
                Strip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
            Else
                Strip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
            End If
            Strip.SuspendLayout()
            Strip.Items.Clear()
            For Each Item As BaseItem In _Items
                Item.AddTo(Strip.Items, AsMenu)
            Next
            Strip.ResumeLayout()
        End Sub

        Friend Sub ItemChanged(ByVal Item As BaseItem) Implements IItemHost.ItemChanged
        End Sub

        ''' <summary>While the bar has a window it watches the program's key presses for its items' shortcuts.</summary>
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Filter Is Nothing Then
                Filter = New ShortcutFilter(Me)
                System.Windows.Forms.Application.AddMessageFilter(Filter)
            End If
        End Sub

        Protected Overrides Sub OnHandleDestroyed(ByVal e As EventArgs)
            If Filter IsNot Nothing Then
                System.Windows.Forms.Application.RemoveMessageFilter(Filter)
                Filter = Nothing
            End If
            MyBase.OnHandleDestroyed(e)
        End Sub

        ''' <summary>
        ''' Clicks the shown, enabled item whose shortcut is Keys, pressed in Target on the bar's
        ''' form. A key that the bar's DotNetBarManager lists among AutoDispatchShortcuts stays with
        ''' a focused text input (Ctrl+X on Exit must cut text there, not close the program).
        ''' </summary>
        Friend Function ProcessShortcut(ByVal Target As System.Windows.Forms.Control, ByVal Keys As System.Windows.Forms.Keys) As Boolean
            If Not Visible OrElse Not Enabled Then Return False
            Dim f As System.Windows.Forms.Form = FindForm()
            If f Is Nothing OrElse Target.FindForm() IsNot f Then Return False
            Dim Item As ButtonItem = FindShortcut(_Items, Keys)
            If Item Is Nothing Then Return False
            Dim m As DotNetBarManager = Manager
            If m IsNot Nothing AndAlso m.AutoDispatchShortcuts.ContainsKeys(Keys) Then
                If TypeOf Target Is System.Windows.Forms.TextBoxBase OrElse TypeOf Target Is System.Windows.Forms.ComboBox OrElse TypeOf Target Is System.Windows.Forms.UpDownBase Then Return False
            End If
            Item.OnStripItemClick()
            Return True
        End Function

        ''' <summary>The first shown, enabled item (inside shown, enabled menus) with the shortcut Keys.</summary>
        Private Shared Function FindShortcut(ByVal Items As SubItemsCollection, ByVal Keys As System.Windows.Forms.Keys) As ButtonItem
            For Each Item As BaseItem In Items
                If Item.Visible AndAlso Item.Enabled Then
                    Dim b As ButtonItem = TryCast(Item, ButtonItem)
                    If b IsNot Nothing AndAlso b.Shortcuts.ContainsKeys(Keys) Then Return b
                    Dim Found As ButtonItem = FindShortcut(Item.SubItems, Keys)
                    If Found IsNot Nothing Then Return Found
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>The user showed or hid a button through the bar's CustomizeItem.</summary>
        Friend Sub OnUserCustomize()
            Dim m As DotNetBarManager = Manager
            If m IsNot Nothing Then m.OnUserCustomize(Me)
        End Sub
    End Class

    ''' <summary>Hands every key press of the program to a Bar, which carries out its items' shortcuts.</summary>
    Friend Class ShortcutFilter
        Implements System.Windows.Forms.IMessageFilter

        Private Const WM_KEYDOWN As Integer = &H100
        Private Const WM_SYSKEYDOWN As Integer = &H104
        Private ReadOnly Owner As Bar

        Public Sub New(ByVal Owner As Bar)
            Me.Owner = Owner
        End Sub

        Public Function PreFilterMessage(ByRef m As System.Windows.Forms.Message) As Boolean Implements System.Windows.Forms.IMessageFilter.PreFilterMessage
            If m.Msg <> WM_KEYDOWN AndAlso m.Msg <> WM_SYSKEYDOWN Then Return False
            Dim Target As System.Windows.Forms.Control = System.Windows.Forms.Control.FromHandle(m.HWnd)
            If Target Is Nothing OrElse Owner.IsDisposed Then Return False
            Dim Keys As System.Windows.Forms.Keys = CType(m.WParam.ToInt32() And &HFFFF, System.Windows.Forms.Keys) Or System.Windows.Forms.Control.ModifierKeys
            Return Owner.ProcessShortcut(Target, Keys)
        End Function
    End Class

    ''' <summary>A side of the form where bars are docked; it simply holds them.</summary>
    Public Class DockSite
        Inherits System.Windows.Forms.Panel

        ''' <summary>The DotNetBarManager that names this site as one of its dock sites.</summary>
        Friend Manager As DotNetBarManager

        Public Property DocumentDockContainer As DocumentDockContainer
    End Class

    ''' <summary>The document area of a dock site; the program only creates it.</summary>
    Public Class DocumentDockContainer
    End Class

End Namespace
