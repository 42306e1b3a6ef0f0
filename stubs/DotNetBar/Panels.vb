' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' PanelEx (a panel that shows its Text) and ExpandablePanel (a panel with a title bar).

Namespace DevComponents.DotNetBar

    ''' <summary>A panel; its Text is drawn in the middle (left/centre/right by Style.Alignment).</summary>
    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property CanvasColor As Color = Color.Empty
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color = Color.Empty
        Public ReadOnly Property Style As New ItemStyle()

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        ''' <summary>
        ''' Style's colours, border and gradient, along with CanvasColor and DisabledBackColor, are
        ''' held but never painted here, unlike the library's PanelEx, which draws its background
        ''' and border from them.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = DisplayRectangle
            r.Inflate(-2, -2)
            ItemLayout.DrawText(e.Graphics, ItemLayout.StripMarkup(Text), Font, r, ForeColor,
                                ItemLayout.HorizontalFlags(Style.Alignment) Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    ''' <summary>A panel with a title bar showing TitleText; the children sit below the title.</summary>
    Public Class ExpandablePanel
        Inherits PanelEx

        Private Const TitleHeight As Integer = 26
        Private _titleText As String = ""

        Public Property HideControlsWhenCollapsed As Boolean
        Public ReadOnly Property TitleStyle As New ItemStyle()

        Public Property TitleText As String
            Get
                Return _titleText
            End Get
            Set(value As String)
                _titleText = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Return New Rectangle(r.X, r.Y + TitleHeight, r.Width, Math.Max(0, r.Height - TitleHeight))
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, 0, ClientSize.Width, TitleHeight)
            Using b As New SolidBrush(Color.FromArgb(221, 231, 245))
                e.Graphics.FillRectangle(b, r)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Math.Max(0, r.Width - 1), r.Height - 1)
            ' Markup is stripped, and a <b> anywhere in the text makes the whole title bold,
            ' whereas the library renders its text markup span by span.
            Dim bold = _titleText.IndexOf("<b>", StringComparison.OrdinalIgnoreCase) >= 0
            Using f As New Font(Font, If(bold, FontStyle.Bold, FontStyle.Regular))
                ItemLayout.DrawText(e.Graphics, ItemLayout.StripMarkup(_titleText), f, r, ForeColor,
                                    ItemLayout.HorizontalFlags(TitleStyle.Alignment) Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End Using
        End Sub
    End Class

    ''' <summary>Holds the application-wide look settings (kept only).</summary>
    Public Class StyleManager
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ManagerColorTint As Color = Color.Empty
        Public Property ManagerStyle As eStyle
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class

End Namespace
