' Stands in for DevComponents DotNetBar: the enumerations the program names.
Namespace DevComponents.DotNetBar

    Public Enum eBarType
        Toolbar
        StatusBar
        Menu
    End Enum

    <Flags>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = 15
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        RaisedFlex
    End Enum

    Public Enum eButtonColor
        Office2007WithBackground
        Blue
        BlueOrb
        BlueWithBackground
        Flat
        Office2003
        OrangeWithBackground
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
        TextOnlyAlways
    End Enum

    Public Enum eButtonTextAlignment
        Center
        Left
        Right
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        BarStripeColor
        BarText
        ItemPressedBackground
        ItemPressedBackground2
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eCornerType
        [Default]
        Square
        Rounded
    End Enum

    Public Enum eDockSide
        None
        Left
        Right
        Top
        Bottom
        Document
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        VS2005
        Office2007
        Windows7
        Metro
        StyleManagerControlled
    End Enum

    Public Enum eGrabHandleStyle
        None
        Caption
        ResizeHandle
    End Enum

    Public Enum eHorizontalItemsAlignment
        Left
        Center
        Far
    End Enum

    Public Enum eImagePosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
        VisibleIfRecentlyUsed
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum ePopupAnimation
        ManagerControlled
        SystemDefault
        SlideDown
    End Enum

    Public Enum ePopupSide
        [Default]
        Left
        Right
        Top
        Bottom
    End Enum

    ''' <summary>
    ''' Only None and F2 are defined here, whereas DotNetBar's eShortcut names many more keys and
    ''' key combinations, so any other shortcut fails to compile against this stub.
    ''' </summary>
    Public Enum eShortcut
        None
        F2
    End Enum

    Public Enum eSplitterStyle
        Office2003
        Office2007
    End Enum

    Public Enum eStyle
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2007VistaGlass
        Office2010Silver
        Office2010Blue
        Office2010Black
        Windows7Blue
        VisualStudio2010Blue
        Metro
    End Enum

    Public Enum eStyleBorderType
        None
        [Single]
        Solid
        Etched
        ThickGroove
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
        MultiLineFixed
        MultiLineWithNavigationBox
        MultilineNoNavigationBox
    End Enum

    Public Enum eTabStripStyle
        Office2007Document
        Office2007Dock
        Office2007Form
        OneNote
        SimulatedTheme
        VS2005Dock
        Metro
    End Enum

    Public Enum eTooltipColor
        [Default]
        Office2007
        White
        Yellow
    End Enum

End Namespace
