' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Cell types: a text cell (its settings are stored only) and a check box cell, which the grid draws
' as a box and toggles on a click.

Namespace FarPoint.Win.Spread.CellType

    Public Interface ICellType
    End Interface

    Public Interface ICellRenderer
    End Interface

    Public Class TextCellType
        Implements ICellType, ICellRenderer

        Public Property BackgroundImage As FarPoint.Win.Picture
        Public Property MaxLength As Integer = 255
        Public Property Multiline As Boolean
        Public Property PasswordChar As Char
        Public Property [Static] As Boolean
        Public Property WordWrap As Boolean
    End Class

    Public Class CheckBoxCellType
        Implements ICellType, ICellRenderer

        ''' <summary>Text drawn beside the box.</summary>
        Public Property Caption As String = ""
    End Class

End Namespace
