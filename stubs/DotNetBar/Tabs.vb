' Stand-in for DevComponents DotNetBar (commercial control library): the tab control with its tabs
' and tab panels, written from the program's callers. It is a panel (not the Windows Forms
' TabControl, which takes only TabPages): a strip of tab buttons, and the attached panel of the
' selected tab shown below or above it.

Namespace DevComponents.DotNetBar

    ''' <summary>The tabs of a TabControl, in header order.</summary>
    Public Class TabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of TabItem)

        Private ReadOnly Owner As TabControl

        Friend Sub New(ByVal Owner As TabControl)
            Me.Owner = Owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As TabItem)
            MyBase.InsertItem(index, item)
            Owner.TabAdded(item, index)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As TabItem)
            Owner.TabRemoved(Me(index))
            MyBase.SetItem(index, item)
            Owner.TabAdded(item, index)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim Tab As TabItem = Me(index)
            MyBase.RemoveItem(index)
            Owner.TabRemoved(Tab)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim Tabs As New List(Of TabItem)(Me)
            MyBase.ClearItems()
            For Each Tab As TabItem In Tabs
                Owner.TabRemoved(Tab)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Tabs over panels. Only the selected tab's AttachedControl is visible; a hidden tab loses its
    ''' header, and if it was selected the first visible tab is selected instead. SelectedTabIndex
    ''' set before the tabs exist is applied when they are added. SelectedTabChanged is raised for
    ''' every change of tab after the designer's set-up (EndInit).
    ''' </summary>
    Public Class TabControl
        Inherits System.Windows.Forms.Panel
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly _Tabs As TabsCollection
        Private ReadOnly _ColorScheme As New TabColorScheme
        Private ReadOnly Strip As New System.Windows.Forms.ToolStrip
        Private _SelectedTab As TabItem
        Private PendingIndex As Integer = 0
        Private Initializing As Boolean
        Private _TabAlignment As eTabStripAlignment = eTabStripAlignment.Top
        Private _SelectedTabFont As System.Drawing.Font

        Public Event SelectedTabChanged(ByVal sender As Object, ByVal e As TabStripTabChangedEventArgs)

        Public Sub New()
            _Tabs = New TabsCollection(Me)
            Strip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
            Strip.CanOverflow = False
            Strip.Dock = System.Windows.Forms.DockStyle.Top
            Strip.Renderer = New ItemListRenderer
            Strip.Font = Font
            Controls.Add(Strip)
        End Sub

        ''' <summary>The tab headers use the control's font.</summary>
        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            Strip.Font = Font
            ShowSelectedTab()
        End Sub

        Public ReadOnly Property Tabs As TabsCollection
            Get
                Return _Tabs
            End Get
        End Property

        Public ReadOnly Property ColorScheme As TabColorScheme
            Get
                Return _ColorScheme
            End Get
        End Property

        Public ReadOnly Property SelectedTab As TabItem
            Get
                Return _SelectedTab
            End Get
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                If _SelectedTab Is Nothing Then Return -1
                Return _Tabs.IndexOf(_SelectedTab)
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < _Tabs.Count Then
                    SelectTab(_Tabs(value))
                Else
                    PendingIndex = value
                End If
            End Set
        End Property

        ''' <summary>The tab strip goes at the bottom for Bottom, else at the top.</summary>
        Public Property TabAlignment As eTabStripAlignment
            Get
                Return _TabAlignment
            End Get
            Set(ByVal value As eTabStripAlignment)
                _TabAlignment = value
                If value = eTabStripAlignment.Bottom Then
                    Strip.Dock = System.Windows.Forms.DockStyle.Bottom
                Else
                    Strip.Dock = System.Windows.Forms.DockStyle.Top
                End If
            End Set
        End Property

        Public Property SelectedTabFont As System.Drawing.Font
            Get
                Return _SelectedTabFont
            End Get
            Set(ByVal value As System.Drawing.Font)
                _SelectedTabFont = value
                ShowSelectedTab()
            End Set
        End Property

        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType
        Public Property CanReorderTabs As Boolean

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Initializing = False
            ShowSelectedTab()
        End Sub

        ''' <summary>The tab panels fill what the strip leaves, so the strip is kept at the back (docked first).</summary>
        Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot Strip Then
                Strip.SendToBack()
                ShowSelectedTab()
            End If
        End Sub

        Friend Sub TabAdded(ByVal Tab As TabItem, ByVal Index As Integer)
            Tab.Owner = Me
            Strip.Items.Insert(Index, Tab.Button)
            If _SelectedTab Is Nothing Then
                If PendingIndex >= 0 AndAlso PendingIndex < _Tabs.Count Then
                    SelectTab(_Tabs(PendingIndex))
                ElseIf Tab.Visible Then
                    SelectTab(Tab)
                End If
            End If
            ShowSelectedTab()
        End Sub

        Friend Sub TabRemoved(ByVal Tab As TabItem)
            Tab.Owner = Nothing
            Strip.Items.Remove(Tab.Button)
            If Tab Is _SelectedTab Then SelectTab(FirstVisibleTab())
        End Sub

        ''' <summary>A tab was hidden or shown.</summary>
        Friend Sub TabVisibleChanged(ByVal Tab As TabItem)
            If Not Tab.Visible AndAlso Tab Is _SelectedTab Then
                SelectTab(FirstVisibleTab())
            ElseIf Tab.Visible AndAlso _SelectedTab Is Nothing Then
                SelectTab(Tab)
            End If
        End Sub

        Private Function FirstVisibleTab() As TabItem
            For Each t As TabItem In _Tabs
                If t.Visible Then Return t
            Next
            Return Nothing
        End Function

        ''' <summary>Makes Tab the selected tab and raises SelectedTabChanged when it changed.</summary>
        Friend Sub SelectTab(ByVal Tab As TabItem)
            If Tab Is _SelectedTab Then Return
            _SelectedTab = Tab
            ShowSelectedTab()
            If Not Initializing Then RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs)
        End Sub

        ''' <summary>Marks the selected tab's button and shows only its attached panel.</summary>
        Friend Sub ShowSelectedTab()
            For Each t As TabItem In _Tabs
                Dim IsSelected As Boolean = t Is _SelectedTab
                t.Button.Checked = IsSelected
                If IsSelected AndAlso _SelectedTabFont IsNot Nothing Then
                    t.Button.Font = _SelectedTabFont
                Else
                    t.Button.Font = Strip.Font
                End If
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = IsSelected
            Next
        End Sub
    End Class

    ''' <summary>A tab of a TabControl: a header (Text) and the panel it shows (AttachedControl).</summary>
    Public Class TabItem
        Inherits System.ComponentModel.Component

        Private _Text As String = ""
        Private _Visible As Boolean = True
        Private _AttachedControl As System.Windows.Forms.Control

        ''' <summary>The TabControl whose Tabs hold this tab.</summary>
        Friend Owner As TabControl
        ''' <summary>The tab's header button on the owner's strip.</summary>
        Friend ReadOnly Button As New System.Windows.Forms.ToolStripButton

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyBase.New()
            Container.Add(Me)
            Button.AutoToolTip = False
            AddHandler Button.Click, AddressOf Button_Click
        End Sub

        Public Property Name As String

        Public Property Text As String
            Get
                Return _Text
            End Get
            Set(ByVal value As String)
                _Text = value
                Button.Text = value
            End Set
        End Property

        Public Property AttachedControl As System.Windows.Forms.Control
            Get
                Return _AttachedControl
            End Get
            Set(ByVal value As System.Windows.Forms.Control)
                _AttachedControl = value
                If Owner IsNot Nothing Then Owner.ShowSelectedTab()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(ByVal value As Boolean)
                _Visible = value
                Button.Available = value
                If Owner IsNot Nothing Then Owner.TabVisibleChanged(Me)
            End Set
        End Property

        Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Owner IsNot Nothing Then Owner.SelectTab(Me)
        End Sub
    End Class

    ''' <summary>A panel shown by a TabControl while its TabItem is selected; painted with its Style.</summary>
    Public Class TabControlPanel
        Inherits System.Windows.Forms.Panel

        Private ReadOnly _Style As New ItemStyle

        Public Sub New()
            SetStyle(System.Windows.Forms.ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property TabItem As TabItem

        Public ReadOnly Property Style As ItemStyle
            Get
                Return _Style
            End Get
        End Property

        Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
            If Not PaintStyle(e.Graphics, ClientRectangle, _Style) Then MyBase.OnPaintBackground(e)
        End Sub
    End Class

    ''' <summary>Tells a SelectedTabChanged handler that the tab changed.</summary>
    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace
