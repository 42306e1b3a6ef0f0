' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' SuperTabControl: a row (or rows) of tab headers, one per visible SuperTabItem, over the panel
' (SuperTabControlPanel, the item's AttachedControl) of the selected tab.

Namespace DevComponents.DotNetBar

    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tabs As SubItemsCollection
        Private ReadOnly _strip As SuperTabStrip
        Private _selectedIndex As Integer
        Private _stripHeight As Integer = 24
        Private _initializing As Boolean
        Private _tabFont As Font
        Private _selectedTabFont As Font

        Public Sub New()
            _tabs = New SubItemsCollection(Me)
            _strip = New SuperTabStrip(Me)
            Controls.Add(_strip)
        End Sub

        Public ReadOnly Property ControlBox As New SuperTabControlBox()
        Public Property ReorderTabsEnabled As Boolean
        ''' <summary>
        ''' TabLayoutType, TabStyle, ReorderTabsEnabled and ControlBox are held but never read here,
        ''' so every header gets the same look, with no close button and no reordering by drag,
        ''' unlike the library, which follows these settings.
        ''' </summary>
        Public Property TabLayoutType As eSuperTabLayoutType
        Public Property TabStyle As eSuperTabStyle

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _tabs
            End Get
        End Property

        Public Property TabFont As Font
            Get
                Return If(_tabFont, Font)
            End Get
            Set(value As Font)
                _tabFont = value
                UpdateTabs()
            End Set
        End Property

        Public Property SelectedTabFont As Font
            Get
                Return If(_selectedTabFont, TabFont)
            End Get
            Set(value As Font)
                _selectedTabFont = value
                UpdateTabs()
            End Set
        End Property

        ''' <summary>Index in Tabs of the selected tab. If that tab is hidden, the first visible one shows.</summary>
        Public Property SelectedTabIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(value As Integer)
                ' No SelectedTabChanging or SelectedTabChanged event is raised when the selection
                ' changes, unlike the library's control.
                _selectedIndex = value
                UpdateTabs()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            UpdateTabs()
        End Sub

        ''' <summary>The tab whose panel is shown: the selected one if visible, else the first visible.</summary>
        Friend Function ShownTab() As SuperTabItem
            If _selectedIndex >= 0 AndAlso _selectedIndex < _tabs.Count Then
                Dim t = TryCast(_tabs.Item(_selectedIndex), SuperTabItem)
                If t IsNot Nothing AndAlso t.Visible Then Return t
            End If
            For Each it As BaseItem In _tabs
                Dim t = TryCast(it, SuperTabItem)
                If t IsNot Nothing AndAlso t.Visible Then Return t
            Next
            Return Nothing
        End Function

        ''' <summary>Shows the panel of the shown tab, hides the other tabs' panels, redraws the headers.</summary>
        Friend Sub UpdateTabs()
            If _initializing Then Return
            Dim shown = ShownTab()
            For Each it As BaseItem In _tabs
                Dim t = TryCast(it, SuperTabItem)
                If t IsNot Nothing AndAlso t.AttachedControl IsNot Nothing AndAlso t IsNot shown Then t.AttachedControl.Visible = False
            Next
            If shown IsNot Nothing AndAlso shown.AttachedControl IsNot Nothing Then shown.AttachedControl.Visible = True
            PerformLayout()
            _strip.Invalidate()
        End Sub

        ''' <summary>The header rectangles of the visible tabs, in rows that wrap at the control's width.</summary>
        Friend Function TabRectangles() As List(Of KeyValuePair(Of SuperTabItem, Rectangle))
            Dim result As New List(Of KeyValuePair(Of SuperTabItem, Rectangle))
            Dim rowH = Math.Max(TabFont.Height, SelectedTabFont.Height) + 8
            Dim x = 0, y = 0
            For Each it As BaseItem In _tabs
                Dim t = TryCast(it, SuperTabItem)
                If t Is Nothing OrElse Not t.Visible Then Continue For
                Dim w = TextRenderer.MeasureText(If(t.Text = "", " ", t.Text), SelectedTabFont).Width + 16
                ' Headers always wrap into a new row at the control's width, whatever
                ' TabLayoutType says, whereas in the library only its multi-line layouts wrap.
                If x > 0 AndAlso x + w > Width Then
                    x = 0
                    y += rowH
                End If
                result.Add(New KeyValuePair(Of SuperTabItem, Rectangle)(t, New Rectangle(x, y, w, rowH)))
                x += w
            Next
            Return result
        End Function

        Private Function ComputeStripHeight() As Integer
            Dim rowH = Math.Max(TabFont.Height, SelectedTabFont.Height) + 8
            Dim h = rowH
            For Each kv In TabRectangles()
                h = Math.Max(h, kv.Value.Bottom)
            Next
            Return h + 2
        End Function

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, _stripHeight, ClientSize.Width, Math.Max(0, ClientSize.Height - _stripHeight))
            End Get
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            _stripHeight = ComputeStripHeight()
            MyBase.OnLayout(e)
            _strip.SetBounds(0, 0, ClientSize.Width, _stripHeight)
        End Sub

        Friend Sub TabClicked(t As SuperTabItem)
            If t.Enabled Then SelectedTabIndex = _tabs.IndexOfItem(t)
        End Sub
    End Class

    ''' <summary>The header strip of a SuperTabControl (a child control kept on top).</summary>
    Friend Class SuperTabStrip
        Inherits Control

        Private ReadOnly _owner As SuperTabControl

        Friend Sub New(owner As SuperTabControl)
            _owner = owner
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.FromArgb(240, 240, 240)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim shown = _owner.ShownTab()
            For Each kv In _owner.TabRectangles()
                Dim t = kv.Key
                Dim r = kv.Value
                Dim selected = t Is shown
                Using b As New SolidBrush(If(selected, Color.White, Color.FromArgb(218, 226, 240)))
                    e.Graphics.FillRectangle(b, r)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                ItemLayout.DrawText(e.Graphics, t.Text, If(selected, _owner.SelectedTabFont, _owner.TabFont), r,
                                    If(t.Enabled, _owner.ForeColor, SystemColors.GrayText),
                                    TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            Next
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height - 1, Width, Height - 1)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            For Each kv In _owner.TabRectangles()
                If kv.Value.Contains(e.Location) Then
                    _owner.TabClicked(kv.Key)
                    Return
                End If
            Next
        End Sub
    End Class

    ''' <summary>The page of a SuperTabItem: a panel.</summary>
    Public Class SuperTabControlPanel
        Inherits Panel

        Public Property TabItem As SuperTabItem
    End Class

End Namespace
