' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' The enums of FarPoint.Win.Spread and FarPoint.Win.Spread.Model that the program names.

Namespace FarPoint.Win.Spread

    Public Enum CellHorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum CellVerticalAlignment
        General = 0
        Center = 1
    End Enum

    Public Enum GridLines
        Both = 0
    End Enum

    Public Enum NonEmptyItemFlag
        Data = 1
    End Enum

    Public Enum OperationMode
        ExtendedSelect = 0
    End Enum

    ''' <summary>Portrait prints upright; any other value (numeric 2) prints landscape.</summary>
    Public Enum PrintOrientation
        Portrait = 1
    End Enum

    Public Enum PrintType
        All = 0
    End Enum

    Public Enum ResetOption
        Current = 0
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded = 0
        Never = 1
    End Enum

    Public Enum TabStripButtonPolicy
        Never = 0
    End Enum

End Namespace

Namespace FarPoint.Win.Spread.Model

    Public Enum ReferenceStyle
        [Default] = 0
        A1 = 1
        R1C1 = 2
    End Enum

    Public Enum SelectionPolicy
        MultiRange = 0
    End Enum

    Public Enum SelectionUnit
        Row = 0
    End Enum

    Public Enum SortIndicator
        Ascending = 0
    End Enum

End Namespace
