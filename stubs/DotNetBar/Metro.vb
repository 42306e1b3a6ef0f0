' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' The Metro types: the form, the shell (caption bar), the status bar, tiles and the tile panel.

Namespace DevComponents.DotNetBar.Metro

    ''' <summary>The forms' base: a WinForms form without a frame of its own; its MetroShell is its caption.</summary>
    Public Class MetroAppForm
        Inherits Form

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
        End Sub

        ''' <summary>Without the dialog frame (WS_EX_DLGMODALFRAME) that Mono gives a form whose ShowIcon is False.</summary>
        Protected Overrides ReadOnly Property CreateParams As CreateParams
            Get
                Dim cp = MyBase.CreateParams
                cp.ExStyle = cp.ExStyle And Not &H1
                Return cp
            End Get
        End Property
    End Class

    ''' <summary>Tiles: items drawn as coloured blocks with their TitleText.</summary>
    Public Class MetroTileItem
        Inherits BaseItem

        Private _titleText As String = ""
        Private _tileSize As New Size(150, 70)

        Public Property Image As Image
        Public Property ImageIndent As Point
        Public Property ImageTextAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color = Color.Empty
        Public Property SymbolSize As Single
        ''' <summary>
        ''' Only two TileColor values get their own colour in TileBackColor, and every other value
        ''' falls back to the same blue, whereas the library gives each eMetroTileColor its own
        ''' colour.
        ''' </summary>
        Public Property TileColor As eMetroTileColor = eMetroTileColor.Default
        Public ReadOnly Property TileStyle As New ElementStyle()
        Public Property TitleTextAlignment As ContentAlignment = ContentAlignment.BottomLeft
        Public Property TitleTextFont As Font

        Public Property TitleText As String
            Get
                Return _titleText
            End Get
            Set(value As String)
                _titleText = If(value, "")
                Changed()
            End Set
        End Property

        Public Property TileSize As Size
            Get
                Return _tileSize
            End Get
            Set(value As Size)
                _tileSize = value
                Changed()
            End Set
        End Property

        Friend Overrides ReadOnly Property StretchInColumn As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overrides Function MeasureItem(host As Control) As Size
            Return _tileSize
        End Function

        Private Function TileBackColor() As Color
            If Not Enabled Then Return Color.FromArgb(160, 160, 160)
            Select Case CInt(TileColor)
                Case 4 : Return Color.FromArgb(0, 138, 0)
                Case 11 : Return Color.FromArgb(0, 114, 198)
                Case Else : Return Color.FromArgb(43, 87, 154)
            End Select
        End Function

        ''' <summary>
        ''' Only the back colour and the title are drawn; Image, Symbol, SymbolColor and
        ''' ImageTextAlignment are held but never painted, unlike the library's tile, which draws
        ''' its image or symbol.
        ''' </summary>
        Friend Overrides Sub PaintItem(g As Graphics, host As Control)
            Using b As New SolidBrush(TileBackColor())
                g.FillRectangle(b, Bounds)
            End Using
            Dim r = Bounds
            r.Inflate(-6, -6)
            Dim title = If(_titleText <> "", _titleText, Text)
            ItemLayout.DrawText(g, title, If(TitleTextFont, host.Font), r, Color.White,
                                ItemLayout.AlignFlags(TitleTextAlignment) Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    ''' <summary>A tile panel: an ItemPanel (its tiles are items in its Items).</summary>
    Public Class MetroTilePanel
        Inherits ItemPanel

        Private _spacing As Integer = 2

        Public Property Style As eDotNetBarStyle

        Public Property ItemSpacing As Integer
            Get
                Return _spacing
            End Get
            Set(value As Integer)
                _spacing = value
                Invalidate()
            End Set
        End Property

        Friend Overrides ReadOnly Property ItemInset As Integer
            Get
                Return 8
            End Get
        End Property

        Friend Overrides ReadOnly Property TopSpacing As Integer
            Get
                Return _spacing
            End Get
        End Property
    End Class

    ''' <summary>Texts of the shell's quick access toolbar (kept, not shown).</summary>
    Public Class SystemCaptionItemText
        Public Property MaximizeRibbonText As String = ""
        Public Property MinimizeRibbonText As String = ""
        Public Property QatAddItemText As String = ""
        Public Property QatCustomizeMenuLabel As String = ""
        Public Property QatCustomizeText As String = ""
        Public Property QatDialogAddButton As String = ""
        Public Property QatDialogCancelButton As String = ""
        Public Property QatDialogCaption As String = ""
        Public Property QatDialogCategoriesLabel As String = ""
        Public Property QatDialogOkButton As String = ""
        Public Property QatDialogPlacementCheckbox As String = ""
        Public Property QatDialogRemoveButton As String = ""
        Public Property QatPlaceAboveRibbonText As String = ""
        Public Property QatPlaceBelowRibbonText As String = ""
        Public Property QatRemoveItemText As String = ""
    End Class

    ''' <summary>The caption bar at the top of a form: shows the form's title, then its Items, and at its right end
    ''' the close button of its form.</summary>
    Public Class MetroShell
        Inherits ItemPanel

        Private Const CloseSize As Integer = 30

        Public Property CaptionFont As Font
        Public Property CaptionHeight As Integer
        Public Property CaptionVisible As Boolean
        Public Property HelpButtonText As String
        Public Property HelpButtonVisible As Boolean = True
        Public Property KeyTipsFont As Font
        Public Property SettingsButtonVisible As Boolean = True
        Public Property ShowIcon As Boolean = True
        Public ReadOnly Property SystemText As New SystemCaptionItemText()
        Public Property TabStripFont As Font

        Private Function CaptionText() As String
            Dim f = FindForm()
            Return If(CaptionVisible AndAlso f IsNot Nothing, f.Text, "")
        End Function

        Private Function CaptionWidth(cf As Font) As Integer
            Dim t = CaptionText()
            If t = "" Then Return 0
            Return TextRenderer.MeasureText(t, cf).Width + 16
        End Function

        ''' <summary>The items stand in a row after the caption.</summary>
        Friend Overrides Function ItemArea() As Rectangle
            Dim x = 4 + CaptionWidth(If(CaptionFont, Font))
            Return New Rectangle(x, 2, Math.Max(0, Width - x - 4 - CloseSize), Math.Max(0, Height - 4))
        End Function

        Private Function CloseBounds() As Rectangle
            Return New Rectangle(Width - CloseSize, 0, CloseSize, Math.Min(Height, CloseSize))
        End Function

        ''' <summary>
        ''' Only the form's title and a close cross are drawn; HelpButtonVisible,
        ''' SettingsButtonVisible and ShowIcon are held but ignored, whereas the library's shell
        ''' shows or hides a help button, a settings button and the form icon by them.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim cf = If(CaptionFont, Font)
            ItemLayout.DrawText(e.Graphics, CaptionText(), cf, New Rectangle(8, 0, CaptionWidth(cf), Height), ForeColor,
                                TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            Dim r = CloseBounds()
            r.Inflate(-10, -10)
            Using p As New Pen(ForeColor, 2)
                e.Graphics.DrawLine(p, r.Left, r.Top, r.Right, r.Bottom)
                e.Graphics.DrawLine(p, r.Left, r.Bottom, r.Right, r.Top)
            End Using
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>A click on the close button closes the form (its FormClosing runs).</summary>
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            ' Only the close button is hit-tested here, unlike the library's shell, whose caption
            ' also carries minimize and maximize buttons.
            If e.Button = MouseButtons.Left AndAlso CloseBounds().Contains(e.Location) Then
                FindForm()?.Close()
                Return
            End If
            MyBase.OnMouseClick(e)
        End Sub
    End Class

    ''' <summary>A status bar that shows its Items in a row.</summary>
    Public Class MetroStatusBar
        Inherits ItemPanel

        Friend Overrides ReadOnly Property TopSpacing As Integer
            Get
                Return 8
            End Get
        End Property
    End Class

    ''' <summary>A tab item of the shell; Panel is its page.</summary>
    Public Class MetroTabItem
        Inherits BaseItem

        Private _checked As Boolean

        Public Property Panel As MetroTabPanel

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub PaintItem(g As Graphics, host As Control)
            Dim f = If(_checked, New Font(host.Font, FontStyle.Bold), host.Font)
            ItemLayout.DrawText(g, Text, f, Bounds, If(Enabled, host.ForeColor, SystemColors.GrayText),
                                TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            If _checked Then f.Dispose()
        End Sub
    End Class

    ''' <summary>The page of a MetroTabItem: a panel.</summary>
    Public Class MetroTabPanel
        Inherits Panel

        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle()
        Public ReadOnly Property StyleMouseDown As New ElementStyle()
        Public ReadOnly Property StyleMouseOver As New ElementStyle()
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables

    ''' <summary>The two colours the style manager builds its colours from (kept only).</summary>
    Public Structure MetroColorGeneratorParameters
        Public Sub New(canvasColor As Color, baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub

        Public Property CanvasColor As Color
        Public Property BaseColor As Color
    End Structure

End Namespace
