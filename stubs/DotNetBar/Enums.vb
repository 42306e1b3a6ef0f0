' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' The enumerations the forms name or cast to: the named values they use, and the numbers the
' designer casts to (CType(n, ...)) as ValueN members where no named value has that number.

Namespace DevComponents.DotNetBar

    Public Enum eBorderType
        SingleLine = 1
        DoubleLine = 2
    End Enum

    Public Enum eButtonColor
        BlueWithBackground = 1
        Magenta = 2
        MagentaWithBackground = 3
        Office2007WithBackground = 4
        OrangeWithBackground = 5
    End Enum

    Public Enum eColorSchemePart
        BarBackground = 1
        BarBackground2 = 2
        BarDockedBorder = 3
        BarDockedText = 4
        ItemText = 5
        PanelBackground = 6
        PanelBorder = 7
        PanelText = 8
        Value40 = 40
        Value51 = 51
        Value52 = 52
        Value53 = 53
        Value54 = 54
    End Enum

    Public Enum eCornerType
        Square = 1
    End Enum

    Public Enum eDotNetBarStyle
        Office2000 = 0
        OfficeXP = 1
        Office2003 = 2
        Office2010 = 3
        Metro = 4
        StyleManagerControlled = 5
        Value7 = 7
        Value9 = 9
    End Enum

    Public Enum eHorizontalItemsAlignment
        Center = 1
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways = 1
        VisibleIfRecentlyUsed = 2
    End Enum

    Public Enum eOrientation
        Vertical = 1
    End Enum

    Public Enum eStyle
        Metro = 1
        Value12 = 12
    End Enum

    Public Enum eStyleBorderType
        Solid = 1
    End Enum

    Public Enum eStyleTextTrimming
        Value2 = 2
    End Enum

    Public Enum eSuperTabLayoutType
        MultiLine = 1
    End Enum

    Public Enum eSuperTabStyle
        VisualStudio2008Dock = 1
    End Enum

    Public Enum eTitlePosition
        Value1 = 1
    End Enum

    Public Enum eVerticalItemsAlignment
        Bottom = 1
    End Enum

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Enum eScrollBarVisibility
        Value0 = 0
    End Enum

End Namespace

Namespace DevComponents.DotNetBar.Metro

    Public Enum eMetroTileColor
        [Default] = 0
        Value4 = 4
        Value11 = 11
    End Enum

End Namespace
