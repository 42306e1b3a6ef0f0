' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Namespace FarPoint.Win: the shared enums and the Picture holder.

Namespace FarPoint.Win

    Public Enum HorizontalAlignment
        General = 0
        Left = 1
    End Enum

    Public Enum VerticalAlignment
        Top = 0
        Center = 1
        Bottom = 2
    End Enum

    Public Enum RenderStyle
        Normal = 0
    End Enum

    Public Enum VisualStyles
        Auto = 0
        [On] = 1
        Off = 2
    End Enum

    ''' <summary>A background picture setting of a cell type. Stored only.</summary>
    Public Class Picture
        Private ReadOnly _image As Image
        Private ReadOnly _style As RenderStyle
        Private ReadOnly _transparentColor As Color
        Private ReadOnly _tolerance As Integer
        Private ReadOnly _align As HorizontalAlignment
        Private ReadOnly _valign As VerticalAlignment

        Public Sub New(image As Image, style As RenderStyle, transparentColor As Color, transparencyTolerance As Integer,
                       align As HorizontalAlignment, valign As VerticalAlignment)
            _image = image
            _style = style
            _transparentColor = transparentColor
            _tolerance = transparencyTolerance
            _align = align
            _valign = valign
        End Sub
    End Class

End Namespace
