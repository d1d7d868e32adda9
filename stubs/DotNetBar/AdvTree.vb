' Stand-in for DevComponents DotNetBar (commercial control library): the tree of
' DevComponents.AdvTree (AdvTree, Node, ColumnHeader, NodeConnector), written from the program's
' callers. The tree is a Windows Forms TreeView with check boxes; a Node is a TreeNode that also
' holds the three-state CheckState the permission dialog reads and writes.

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.AdvTree

    ''' <summary>A tree with a check box on each node.</summary>
    Public Class AdvTree
        Inherits TreeView
        Implements ISupportInitialize

        Public Sub New()
            MyBase.New()
            CheckBoxes = True
        End Sub

        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property Columns As New ColumnHeaderCollection
        Public ReadOnly Property Styles As New ElementStyleCollection
        Public Property NodeStyle As DevComponents.DotNetBar.ElementStyle
        Public Property NodesConnector As NodeConnector
        Public Property SuspendPaint As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>The nodes were configured before they were added: expand those marked Expanded.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyExpanded(Nodes)
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyExpanded(Nodes)
        End Sub

        Private Sub ApplyExpanded(ByVal List As TreeNodeCollection)
            For Each n As TreeNode In List
                Dim an As Node = TryCast(n, Node)
                If an IsNot Nothing Then
                    If an.Expanded Then n.Expand() Else n.Collapse()
                End If
                ApplyExpanded(n.Nodes)
            Next
        End Sub

        ''' <summary>A click on a node's box sets its CheckState to Checked or Unchecked.</summary>
        Protected Overrides Sub OnAfterCheck(ByVal e As TreeViewEventArgs)
            Dim an As Node = TryCast(e.Node, Node)
            If an IsNot Nothing AndAlso e.Action <> TreeViewAction.Unknown Then
                an.CheckState = If(e.Node.Checked, CheckState.Checked, CheckState.Unchecked)
            End If
            MyBase.OnAfterCheck(e)
        End Sub
    End Class

    ''' <summary>
    ''' A tree node. CheckState holds the Windows Forms CheckState (Unchecked 0, Checked 1,
    ''' Indeterminate 2); an Indeterminate node shows a ticked box.
    ''' </summary>
    Public Class Node
        Inherits TreeNode

        Private _CheckState As CheckState = System.Windows.Forms.CheckState.Unchecked
        Private _Expanded As Boolean

        Public Property CheckBoxVisible As Boolean
        Public Property HostedControl As Control

        Public Property CheckState As CheckState
            Get
                If Not Checked Then Return System.Windows.Forms.CheckState.Unchecked
                If _CheckState = System.Windows.Forms.CheckState.Indeterminate Then Return System.Windows.Forms.CheckState.Indeterminate
                Return System.Windows.Forms.CheckState.Checked
            End Get
            Set(ByVal value As CheckState)
                _CheckState = value
                Checked = (value <> System.Windows.Forms.CheckState.Unchecked)
            End Set
        End Property

        ''' <summary>Whether the node shows its children; applied once the node is in a tree.</summary>
        Public Property Expanded As Boolean
            Get
                Return _Expanded
            End Get
            Set(ByVal value As Boolean)
                _Expanded = value
                If TreeView IsNot Nothing Then
                    If value Then Expand() Else Collapse()
                End If
            End Set
        End Property
    End Class

    ''' <summary>Width of a tree column.</summary>
    Public Class ColumnWidth
        Public Property Absolute As Integer
    End Class

    ''' <summary>A column of the tree (its caption and width).</summary>
    Public Class ColumnHeader
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Width As New ColumnWidth
    End Class

    ''' <summary>The tree's columns.</summary>
    Public Class ColumnHeaderCollection
        Inherits Collection(Of ColumnHeader)
    End Class

    ''' <summary>The styles the tree's nodes may use.</summary>
    Public Class ElementStyleCollection
        Inherits Collection(Of DevComponents.DotNetBar.ElementStyle)
    End Class

    ''' <summary>The lines between the tree's nodes.</summary>
    Public Class NodeConnector
        Public Property LineColor As Color = SystemColors.ControlText
    End Class

End Namespace
