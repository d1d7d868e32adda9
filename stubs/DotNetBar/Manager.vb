' Stand-in for DevComponents DotNetBar (commercial control library): the DotNetBarManager that
' ties a form's dock sites and bars together, written from the program's callers. It writes and
' reads the bars' layout (which bars and buttons are shown) as a small XML file.

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' Knows the form's dock sites and so its bars. SaveLayout / LoadLayout keep which bars and which
    ''' customizable bar items are shown; UserCustomize is raised when the user shows or hides a
    ''' button through a toolbar's CustomizeItem. Bars cannot be dragged to another side here, so
    ''' BarDock and BarUndock are never raised.
    ''' </summary>
    Public Class DotNetBarManager
        Inherits System.ComponentModel.Component

        Private ReadOnly _AutoDispatchShortcuts As New ShortcutsCollection
        Private _TopDockSite As DockSite
        Private _BottomDockSite As DockSite
        Private _LeftDockSite As DockSite
        Private _RightDockSite As DockSite
        Private _ToolbarTopDockSite As DockSite
        Private _ToolbarBottomDockSite As DockSite
        Private _ToolbarLeftDockSite As DockSite
        Private _ToolbarRightDockSite As DockSite

        Public Event BarDock As EventHandler
        Public Event BarUndock As EventHandler
        Public Event UserCustomize As EventHandler

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyBase.New()
            Container.Add(Me)
        End Sub

        ''' <summary>
        ''' Shortcuts that go to the focused text input instead of a menu entry with the same key.
        ''' </summary>
        Public ReadOnly Property AutoDispatchShortcuts As ShortcutsCollection
            Get
                Return _AutoDispatchShortcuts
            End Get
        End Property

        Public Property DefinitionName As String = ""
        Public Property EnableFullSizeDock As Boolean
        Public Property ParentForm As System.Windows.Forms.Form
        Public Property Style As eDotNetBarStyle

        Public Property TopDockSite As DockSite
            Get
                Return _TopDockSite
            End Get
            Set(ByVal value As DockSite)
                _TopDockSite = Attach(value)
            End Set
        End Property

        Public Property BottomDockSite As DockSite
            Get
                Return _BottomDockSite
            End Get
            Set(ByVal value As DockSite)
                _BottomDockSite = Attach(value)
            End Set
        End Property

        Public Property LeftDockSite As DockSite
            Get
                Return _LeftDockSite
            End Get
            Set(ByVal value As DockSite)
                _LeftDockSite = Attach(value)
            End Set
        End Property

        Public Property RightDockSite As DockSite
            Get
                Return _RightDockSite
            End Get
            Set(ByVal value As DockSite)
                _RightDockSite = Attach(value)
            End Set
        End Property

        Public Property ToolbarTopDockSite As DockSite
            Get
                Return _ToolbarTopDockSite
            End Get
            Set(ByVal value As DockSite)
                _ToolbarTopDockSite = Attach(value)
            End Set
        End Property

        Public Property ToolbarBottomDockSite As DockSite
            Get
                Return _ToolbarBottomDockSite
            End Get
            Set(ByVal value As DockSite)
                _ToolbarBottomDockSite = Attach(value)
            End Set
        End Property

        Public Property ToolbarLeftDockSite As DockSite
            Get
                Return _ToolbarLeftDockSite
            End Get
            Set(ByVal value As DockSite)
                _ToolbarLeftDockSite = Attach(value)
            End Set
        End Property

        Public Property ToolbarRightDockSite As DockSite
            Get
                Return _ToolbarRightDockSite
            End Get
            Set(ByVal value As DockSite)
                _ToolbarRightDockSite = Attach(value)
            End Set
        End Property

        ''' <summary>Marks a dock site as managed by this manager, so its bars find it.</summary>
        Private Function Attach(ByVal Site As DockSite) As DockSite
            If Site IsNot Nothing Then Site.Manager = Me
            Return Site
        End Function

        ''' <summary>Every bar on the manager's dock sites.</summary>
        Private Function Bars() As List(Of Bar)
            Dim Result As New List(Of Bar)
            For Each Site As DockSite In New DockSite() {_ToolbarTopDockSite, _ToolbarBottomDockSite, _ToolbarLeftDockSite, _ToolbarRightDockSite, _TopDockSite, _BottomDockSite, _LeftDockSite, _RightDockSite}
                If Site IsNot Nothing Then
                    For Each c As System.Windows.Forms.Control In Site.Controls
                        If TypeOf c Is Bar AndAlso Not Result.Contains(CType(c, Bar)) Then Result.Add(CType(c, Bar))
                    Next
                End If
            Next
            Return Result
        End Function

        ''' <summary>
        ''' Writes every bar (by Name) with whether it is shown, and in it every customizable item
        ''' with whether it is shown.
        ''' </summary>
        Public Sub SaveLayout(ByVal FileName As String)
            Dim Doc As New System.Xml.XmlDocument
            Doc.AppendChild(Doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
            Dim Root As System.Xml.XmlElement = Doc.CreateElement("layout")
            Doc.AppendChild(Root)
            For Each b As Bar In Bars()
                Dim BarElement As System.Xml.XmlElement = Doc.CreateElement("bar")
                BarElement.SetAttribute("name", b.Name)
                BarElement.SetAttribute("visible", XmlConvertBoolean(b.Visible))
                For Each Item As BaseItem In b.Items
                    If Item.Customizable Then
                        Dim ItemElement As System.Xml.XmlElement = Doc.CreateElement("item")
                        ItemElement.SetAttribute("name", Item.Name)
                        ItemElement.SetAttribute("visible", XmlConvertBoolean(Item.Visible))
                        BarElement.AppendChild(ItemElement)
                    End If
                Next
                Root.AppendChild(BarElement)
            Next
            Doc.Save(FileName)
        End Sub

        ''' <summary>
        ''' Reads a file written by SaveLayout and shows or hides the bars and items it names. Bars
        ''' and items it does not name keep their state.
        ''' </summary>
        Public Sub LoadLayout(ByVal FileName As String)
            Dim Doc As New System.Xml.XmlDocument
            Doc.Load(FileName)
            Dim AllBars As List(Of Bar) = Bars()
            For Each BarElement As System.Xml.XmlElement In Doc.SelectNodes("/layout/bar")
                Dim b As Bar = AllBars.Find(Function(x) x.Name = BarElement.GetAttribute("name"))
                If b Is Nothing Then Continue For
                b.Visible = System.Xml.XmlConvert.ToBoolean(BarElement.GetAttribute("visible"))
                For Each ItemElement As System.Xml.XmlElement In BarElement.SelectNodes("item")
                    For Each Item As BaseItem In b.Items
                        If Item.Customizable AndAlso Item.Name = ItemElement.GetAttribute("name") Then
                            Item.Visible = System.Xml.XmlConvert.ToBoolean(ItemElement.GetAttribute("visible"))
                        End If
                    Next
                Next
            Next
        End Sub

        Private Shared Function XmlConvertBoolean(ByVal Value As Boolean) As String
            Return System.Xml.XmlConvert.ToString(Value)
        End Function

        ''' <summary>Raises UserCustomize for a bar whose buttons the user showed or hid.</summary>
        Friend Sub OnUserCustomize(ByVal Source As Bar)
            RaiseEvent UserCustomize(Source, EventArgs.Empty)
        End Sub
    End Class

End Namespace
