' Stand-in for the enumerations of DevComponents.DotNetBar (commercial WinForms control library, not available here).
' Only the members that the program's designers and code use are declared; the values are this stand-in's own.
Namespace DevComponents.DotNetBar

    Public Enum eStyleBorderType
        None
        Solid
        Etched
        RaisedInner
        RationalSolid
        Thick
    End Enum

    Public Enum eCornerType
        Square
        Rounded
        Diagonal
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
        Office2000
        Office2007
        Office2010
        Office2010Black
        Office2010BlackGlass
        Office2010BlackMist
        Office2010BlueGlass
        Office2010BlueTint
        Office2016Black
        OfficeMobile2014
        Metro
        ControlAlert
    End Enum

    Public Enum eButtonColor
        Flat
        BlueOrb
        BlueWithBackground
        DarkGray
        Magenta
        Office2007WithBackground
        OrangeWithBackground
        White
    End Enum

    ' 0 means "no scheme part".
    Public Enum eColorSchemePart
        BarItemDisabledText = 1
        ButtonPopupText
        ItemDesignTimeBorder
        ItemText
        MarqueeBorderColor1
        PanelBackground2
        PanelText
        TabItemTextSelected
        WindowText
    End Enum

    ' 0 (unnamed) is the default: image before the text.
    Public Enum eImagePosition
        Right = 1
        Top = 2
    End Enum

    ' 0 (unnamed) is the default: centred text.
    Public Enum eButtonTextAlignment
        Right = 1
        Far = 2
    End Enum

    ' 0 (unnamed) is the default alignment.
    Public Enum eStyleTextAlignment
        Center = 1
    End Enum

    ' 0 (unnamed) is the default: no hot tracking change.
    Public Enum eHotTrackingStyle
        Image = 1
    End Enum

    ' 0 (unnamed) is the default: no border.
    Public Enum eBorderType
        SingleLine = 1
        RaisedInner
        ThinDashDot
    End Enum

    Public Enum eBorderSide
        None
    End Enum

End Namespace

Namespace DevComponents.DotNetBar.Keyboard

    Public Enum TouchKeyboardStyle
        Floating
        OnScreenKeyboard
    End Enum

End Namespace
