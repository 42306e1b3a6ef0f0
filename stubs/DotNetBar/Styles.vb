' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' Style objects that the designer fills in. They only hold the values.

Namespace DevComponents.DotNetBar

    ''' <summary>A colour given either directly or as a part of the colour scheme.</summary>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Look of a panel or a title (PanelEx.Style, ExpandablePanel.TitleStyle).</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public ReadOnly Property BackColor1 As New ColorEx()
        Public ReadOnly Property BackColor2 As New ColorEx()
        Public Property Border As eBorderType
        Public ReadOnly Property BorderColor As New ColorEx()
        Public ReadOnly Property ForeColor As New ColorEx()
        Public Property GradientAngle As Integer
    End Class

    ''' <summary>Background and border look of a control or an item.</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property BackColor As Color = Color.Empty
        Public Property BackgroundImage As Image
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderBottomColor As Color = Color.Empty
        Public Property BorderTopColor As Color = Color.Empty
        Public Property BorderLeftColor As Color = Color.Empty
        Public Property BorderRightColor As Color = Color.Empty
        Public Property BorderBottomWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderLightGradientAngle As Integer
        Public Property TextTrimming As eStyleTextTrimming
    End Class

End Namespace
