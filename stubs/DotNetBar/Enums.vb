' Stand-in for DevComponents DotNetBar (commercial control library): the enums the program names,
' written from the program's callers. Only the members the code uses; the numbers are our own,
' except where a note says they matter.

Namespace DevComponents.DotNetBar

    ''' <summary>Kind of a Bar (Bar.BarType).</summary>
    Public Enum eBarType
        Toolbar = 0
        MenuBar = 1
    End Enum

    ''' <summary>Sides of an item style's border; combined with Or.</summary>
    <Flags()>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    ''' <summary>Border line of a style or a side bar. None must be 0 (SideBar.BorderStyle).</summary>
    Public Enum eBorderType
        None = 0
        SingleLine = 1
    End Enum

    ''' <summary>Colour table of a ButtonX or ButtonItem.</summary>
    Public Enum eButtonColor
        BlueWithBackground = 0
        OrangeWithBackground = 1
        Orange = 2
        Office2007WithBackground = 3
    End Enum

    ''' <summary>What a ButtonItem shows.</summary>
    Public Enum eButtonStyle
        [Default] = 0
        ImageAndText = 1
    End Enum

    ''' <summary>Look and behaviour of a CheckBoxX: a check box, or one of a radio group.</summary>
    Public Enum eCheckBoxStyle
        CheckBox = 0
        RadioButton = 1
    End Enum

    ''' <summary>Part of the colour scheme a style colour follows.</summary>
    Public Enum eColorSchemePart
        None = 0
        BarBackground
        BarBackground2
        BarDockedBorder
        ItemBackground
        ItemBackground2
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    ''' <summary>Side a Bar is docked to.</summary>
    Public Enum eDockSide
        None = 0
        Left
        Right
        Top
        Bottom
        Document
    End Enum

    ''' <summary>Drawing style of the controls and bars.</summary>
    Public Enum eDotNetBarStyle
        OfficeXP = 0
        Office2003 = 1
        VS2005 = 2
        Office2007 = 3
        StyleManager = 4
    End Enum

    ''' <summary>Grab handle of a Bar.</summary>
    Public Enum eGrabHandleStyle
        None = 0
        Office2003 = 1
    End Enum

    ''' <summary>Layout direction of an ItemPanel.</summary>
    Public Enum eOrientation
        Horizontal = 0
        Vertical = 1
    End Enum

    ''' <summary>Keyboard shortcuts of ButtonItems and of DotNetBarManager.AutoDispatchShortcuts.</summary>
    Public Enum eShortcut
        None = 0
        F1
        F2
        F3
        F4
        F5
        F6
        F7
        F8
        F9
        ShiftF1
        ShiftF2
        ShiftF3
        ShiftF4
        CtrlF1
        CtrlF2
        CtrlA
        CtrlC
        CtrlF
        CtrlS
        CtrlV
        CtrlX
        CtrlY
        CtrlZ
        CtrlShiftP
        CtrlShiftS
        CtrlShiftX
        Del
        Ins
    End Enum

    ''' <summary>Appearance of a SideBar.</summary>
    Public Enum eSideBarAppearance
        Traditional = 0
        Flat = 1
    End Enum

    ''' <summary>Border line of an ElementStyle side.</summary>
    Public Enum eStyleBorderType
        None = 0
        Solid = 1
    End Enum

    ''' <summary>Text alignment of an ElementStyle.</summary>
    Public Enum eStyleTextAlignment
        Near = 0
        Center = 1
        Far = 2
    End Enum

    ''' <summary>Layout of a TabControl's tab strip.</summary>
    Public Enum eTabLayoutType
        AutoSize = 0
        FixedWithNavigationBox = 1
    End Enum

    ''' <summary>Side of a TabControl its tab strip sits on.</summary>
    Public Enum eTabStripAlignment
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    ''' <summary>Drawing style of a TabControl.</summary>
    Public Enum eTabStripStyle
        Flat = 0
        OneNote = 1
        Office2007Document = 2
    End Enum

End Namespace

Namespace DevComponents.Editors

    ''' <summary>Horizontal alignment of the text of an input control.</summary>
    Public Enum eHorizontalAlignment
        Left = 0
        Center = 1
        Right = 2
    End Enum

End Namespace
