' Stand-in for the enumerations of the DevComponents DotNetBar suite: the values that the forms name.
Namespace DevComponents.DotNetBar
    ''' <summary>
    ''' These enums declare only some of DotNetBar's members. The library's eDotNetBarStyle, for
    ''' one, also has Office2000, OfficeXP and Office2003 ahead of VS2005, so the numbers the
    ''' members here get by default are not the library's.
    ''' </summary>
    Public Enum eDotNetBarStyle
        VS2005
        Office2007
        Office2010
        Windows7
        Colorful
        StyleManagerControlled
    End Enum

    Public Enum eStyle
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2007VistaGlass
        Office2010Silver
        Windows7Blue
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        Etched
    End Enum

    Public Enum eBorderSide
        None = 0
        Left = 1
        Bottom = 8
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        BarBackground
        BarBackground2
        BarDockedBorder
        BarDockedText
        ContainerBackground
        ItemText
        ItemPressedBackground
        ItemPressedBackground2
        MenuText
    End Enum

    Public Enum eButtonColor
        Blue
        BlueWithBackground
        BlueOrb
        Flat
        Magenta
        MagentaWithBackground
        Office2007WithBackground
        Office2010WithBackground
        Orange
        OrangeWithBackground
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum eButtonTextAlignment
        Center
        Left
    End Enum

    Public Enum eImagePosition
        Left
        Top
        Bottom
    End Enum

    Public Enum eProgressItemType
        Standard
        Marquee
    End Enum

    Public Enum eProgressBarItemColor
        Normal
        Paused
        [Error]
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
    End Enum

    Public Enum eHorizontalItemsAlignment
        Left
        Center
    End Enum

    Public Enum eHotTrackingStyle
        [Default]
        Image
    End Enum

    Public Enum eGrabHandleStyle
        None
        ResizeHandle
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
    End Enum

    Public Enum eStyleBackgroundImage
        [Default]
        TopLeft
    End Enum

    Public Enum eBackgroundImagePosition
        Stretch
        Center
        TopLeft
    End Enum

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eRibbonTabColor
        [Default]
        Blue
        Magenta
    End Enum

    Public Enum eRibbonTabGroupColor
        [Default]
        Green
        Magenta
        Orange
    End Enum

    Public Enum eTabStripStyle
        Office2007Document
    End Enum

    Public Enum eTabStripAlignment
        Top
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
    End Enum

    Public Enum eTooltipColor
        [Default]
        Office2003
    End Enum

    Public Enum eAlertAnimation
        None
        BottomToTop
        RightToLeft
    End Enum

    Public Enum eBallonStyle
        Balloon
        Office2007Alert
    End Enum
End Namespace

Namespace DevComponents.DotNetBar.Validator
    Public Enum eHighlightColor
        None
        Red
        Blue
        Green
        Orange
        Yellow
    End Enum
End Namespace

Namespace DevComponents.DotNetBar.Rendering
    Public Enum eOffice2007ColorScheme
        Blue
        VistaGlass
    End Enum
End Namespace
