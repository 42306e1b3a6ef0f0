' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' DevComponents.DotNetBar.Controls: check box, text box, combo box, circular progress and the
' page slider, built on the WinForms controls.

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A WinForms check box.</summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Style As eDotNetBarStyle
    End Class

    ''' <summary>A WinForms text box.</summary>
    Public Class TextBoxX
        Inherits TextBox

        Public ReadOnly Property Border As New ElementStyle()
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property PreventEnterBeep As Boolean
    End Class

    ''' <summary>A WinForms combo box; when owner-drawn it draws its items' text itself.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim selected = (e.State And DrawItemState.Selected) = DrawItemState.Selected
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), If(e.Font, Font), e.Bounds,
                                      If(selected, SystemColors.HighlightText, ForeColor),
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>A ring that fills Value of Maximum, with ProgressText in the middle.</summary>
    Public Class CircularProgress
        Inherits Control

        Private _value As Integer
        Private _maximum As Integer = 100
        Private _progressText As String = ""
        Private _running As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property ProgressColor As Color = Color.DarkBlue
        Public Property ProgressTextColor As Color = Color.Empty
        Public Property ProgressTextFormat As String = "{0}%"
        Public Property ProgressTextVisible As Boolean
        Public Property Style As eDotNetBarStyle

        ''' <summary>
        ''' Only stores the flag and repaints. OnPaint never reads _running, so nothing spins here,
        ''' unlike DotNetBar, where a running CircularProgress animates.
        ''' </summary>
        Public Property IsRunning As Boolean
            Get
                Return _running
            End Get
            Set(value As Boolean)
                _running = value
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = Math.Max(0, value)
                If _value > _maximum Then _value = _maximum
                Invalidate()
            End Set
        End Property

        ''' <summary>Kept between 0 and Maximum.</summary>
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = Math.Max(0, Math.Min(value, _maximum))
                Invalidate()
            End Set
        End Property

        Public Property ProgressText As String
            Get
                Return _progressText
            End Get
            Set(value As String)
                _progressText = If(value, "")
                Invalidate()
            End Set
        End Property

        Private Function ShownText() As String
            If _progressText <> "" Then Return _progressText
            If String.IsNullOrEmpty(ProgressTextFormat) Then Return ""
            Dim pct = If(_maximum > 0, CInt(_value * 100L \ _maximum), 0)
            Try
                Return String.Format(ProgressTextFormat, pct)
            Catch ex As FormatException
                Return ""
            End Try
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim d = Math.Min(ClientSize.Width, ClientSize.Height) - 12
            If d < 4 Then Return
            Dim thick = Math.Max(3, d \ 12)
            Dim r As New Rectangle((ClientSize.Width - d) \ 2, (ClientSize.Height - d) \ 2, d, d)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using p As New Pen(Color.FromArgb(225, 225, 225), thick)
                e.Graphics.DrawEllipse(p, r)
            End Using
            If _maximum > 0 AndAlso _value > 0 Then
                Using p As New Pen(ProgressColor, thick)
                    e.Graphics.DrawArc(p, r, -90, CSng(360.0 * _value / _maximum))
                End Using
            End If
            If ProgressTextVisible Then
                ItemLayout.DrawText(e.Graphics, ShownText(), Font, r, If(ProgressTextColor.IsEmpty, ForeColor, ProgressTextColor),
                                    TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End If
        End Sub
    End Class

    ''' <summary>A page of a PageSlider: a panel.</summary>
    Public Class PageSliderPage
        Inherits Panel
    End Class

    ''' <summary>Shows only its SelectedPage (one of its PageSliderPage children), filling it.</summary>
    Public Class PageSlider
        Inherits Control

        Private _selected As PageSliderPage

        ''' <summary>
        ''' IndicatorVisible, NextPageVisibleMargin, PageSpacing and ScrollBarVisibility are only
        ''' stored. This stub shows the selected page alone, filling the control, with no page
        ''' indicator, no neighbouring page and no sliding, unlike DotNetBar's PageSlider.
        ''' </summary>
        Public Property IndicatorVisible As Boolean = True
        Public Property NextPageVisibleMargin As Integer
        Public Property PageSpacing As Integer
        Public Property ScrollBarVisibility As eScrollBarVisibility

        Public Property SelectedPage As PageSliderPage
            Get
                If _selected IsNot Nothing AndAlso Controls.Contains(_selected) Then Return _selected
                For Each c As Control In Controls
                    If TypeOf c Is PageSliderPage Then Return DirectCast(c, PageSliderPage)
                Next
                Return Nothing
            End Get
            Set(value As PageSliderPage)
                _selected = value
                UpdatePages()
            End Set
        End Property

        Private Sub UpdatePages()
            Dim shown = SelectedPage
            For Each c As Control In Controls
                If TypeOf c Is PageSliderPage AndAlso c IsNot shown Then c.Visible = False
            Next
            If shown IsNot Nothing Then
                shown.Visible = True
                shown.Bounds = DisplayRectangle
            End If
            PerformLayout()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is PageSliderPage Then UpdatePages()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim shown = SelectedPage
            If shown IsNot Nothing AndAlso shown.Bounds <> DisplayRectangle Then shown.Bounds = DisplayRectangle
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors
    ' The forms import this namespace without using a member of it.
    Friend NotInheritable Class NamespacePlaceholder
    End Class
End Namespace

Namespace DevComponents.Editors.DateTimeAdv
    ' The forms import this namespace without using a member of it.
    Friend NotInheritable Class NamespacePlaceholder
    End Class
End Namespace
