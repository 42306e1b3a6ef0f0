' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' ButtonX and LabelX: the WinForms button and label with the extra properties the forms set.

Namespace DevComponents.DotNetBar

    ''' <summary>A WinForms button that draws its Text centred on its colour. TextColor, when given, is the text colour.</summary>
    Public Class ButtonX
        Inherits Button

        Private _textColor As Color = Color.Empty
        Private _basePainting As Boolean

        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color = Color.Empty

        Public Property TextColor As Color
            Get
                Return _textColor
            End Get
            Set(value As Color)
                _textColor = value
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property

        ''' <summary>Empty while the base paints: Mono's Button leaves out a text that is taller than the button
        ''' less its border (pnlGood's small buttons), so OnPaint draws it on the whole button.</summary>
        Public Overrides Property Text As String
            Get
                Return If(_basePainting, "", MyBase.Text)
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            _basePainting = True
            Try
                MyBase.OnPaint(e)
            Finally
                _basePainting = False
            End Try
            ItemLayout.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                ItemLayout.AlignFlags(TextAlign) Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    ''' <summary>A WinForms label (text centred vertically) that accepts a transparent BackColor.</summary>
    Public Class LabelX
        Inherits Label

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
    End Class

End Namespace
