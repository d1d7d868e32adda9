' Stand-in for DevComponents DotNetBar (commercial control library): the style objects that the
' controls, panels and bars carry, written from the program's callers. They only hold what the
' designers set; every nested object exists from the start because the designers chain into it
' (X.Style.BackColor1.Color = ...).

Imports System.Collections.ObjectModel
Imports System.Drawing

Namespace DevComponents.DotNetBar

    ''' <summary>A colour of an ItemStyle: a fixed colour or a part of the colour scheme.</summary>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart = eColorSchemePart.None
    End Class

    ''' <summary>Style of a panel or of a side bar header (PanelEx.Style, TabControlPanel.Style, SideBarPanelItem.HeaderStyle ...).</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property Border As eBorderType = eBorderType.None
        Public Property BorderSide As eBorderSide = eBorderSide.Left Or eBorderSide.Right Or eBorderSide.Top Or eBorderSide.Bottom
        Public Property GradientAngle As Integer
        Public Property MarginLeft As Integer
        Public Property Font As Font
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
    End Class

    ''' <summary>Style of a control's background or border (TextBoxX.Border, AdvTree.BackgroundStyle ...).</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property Name As String = ""
        Public Property TextColor As Color = Color.Empty
        Public Property TextAlignment As eStyleTextAlignment = eStyleTextAlignment.Near
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property BackColor2SchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property BackColorGradientAngle As Integer
        Public Property BorderTop As eStyleBorderType = eStyleBorderType.None
        Public Property BorderBottom As eStyleBorderType = eStyleBorderType.None
        Public Property BorderLeft As eStyleBorderType = eStyleBorderType.None
        Public Property BorderRight As eStyleBorderType = eStyleBorderType.None
        Public Property BorderTopColorSchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
    End Class

    ''' <summary>One stop of a tab colour gradient.</summary>
    Public Class BackgroundColorBlend
        Public Property Color As Color
        Public Property Position As Single

        Public Sub New(ByVal Color As Color, ByVal Position As Single)
            Me.Color = Color
            Me.Position = Position
        End Sub
    End Class

    ''' <summary>The stops of a tab colour gradient.</summary>
    Public Class BackgroundColorBlendCollection
        Inherits Collection(Of BackgroundColorBlend)

        Public Sub AddRange(ByVal Blends As BackgroundColorBlend())
            For Each b As BackgroundColorBlend In Blends
                Add(b)
            Next
        End Sub
    End Class

    ''' <summary>Colours of a TabControl (TabControl.ColorScheme).</summary>
    Public Class TabColorScheme
        Public Property TabBackground As Color = Color.Empty
        Public Property TabBackground2 As Color = Color.Empty
        Public Property TabItemBackground As Color = Color.Empty
        Public Property TabItemBackground2 As Color = Color.Empty
        Public Property TabItemBorderLight As Color = Color.Empty
        Public Property TabPanelBackground2 As Color = Color.Empty
        Public ReadOnly Property TabItemBackgroundColorBlend As New BackgroundColorBlendCollection
        Public ReadOnly Property TabItemHotBackgroundColorBlend As New BackgroundColorBlendCollection
        Public ReadOnly Property TabItemSelectedBackgroundColorBlend As New BackgroundColorBlendCollection
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>Settings of a button inside an input control (TextBoxX.ButtonCustom, DateTimeInput.ButtonDropDown).</summary>
    Public Class InputButtonSettings
        Private _Visible As Boolean
        Private _Image As Image

        ''' <summary>Raised when Visible or Image changes, so that the owner shows the button.</summary>
        Public Event Changed As EventHandler

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(ByVal value As Boolean)
                _Visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _Image
            End Get
            Set(ByVal value As Image)
                _Image = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>Settings of a DateTimeInput's drop-down calendar (DateTimeInput.MonthCalendar).</summary>
    Public Class MonthCalendarItem
        Public Property AnnuallyMarkedDates As Date() = New Date(-1) {}
        Public Property MarkedDates As Date() = New Date(-1) {}
        Public Property MonthlyMarkedDates As Date() = New Date(-1) {}
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
        Public Property FirstDayOfWeek As DayOfWeek = DayOfWeek.Sunday
        Public ReadOnly Property CommandsBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
    End Class

End Namespace
