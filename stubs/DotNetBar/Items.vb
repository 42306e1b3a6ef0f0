' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' Items: light objects (not controls) that an item control (ItemPanel, MetroTilePanel, MetroShell,
' MetroStatusBar) lays out, paints and clicks, and the tab items of SuperTabControl.

Namespace DevComponents.DotNetBar

    ''' <summary>Base of every item: name, text, visibility, enabled state, sub-items, Click.</summary>
    Public Class BaseItem
        Inherits Component

        Public Event Click As EventHandler

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private ReadOnly _subItems As SubItemsCollection

        ' Where the item lives: the item whose SubItems hold it, or the control whose Items hold it.
        Friend ParentItem As BaseItem
        Friend OwnerControl As Control
        ' Where the item was last laid out, in the host control's client coordinates.
        Friend Bounds As Rectangle

        Public Sub New()
            _subItems = New SubItemsCollection(Me)
        End Sub

        Public Property Name As String = ""

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        Public Property GlobalItem As Boolean = True
        Public Property MenuVisibility As eMenuVisibility = eMenuVisibility.VisibleAlways

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                Return _subItems
            End Get
        End Property

        ''' <summary>Raises Click as a mouse click on the item would (nothing when disabled).</summary>
        Public Sub PerformClick()
            If _enabled Then RaiseClick()
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Sub RaiseClick()
            OnClick(EventArgs.Empty)
            Dim panel = TryCast(HostControl(), ItemPanel)
            If panel IsNot Nothing Then panel.RaiseItemClick(Me)
        End Sub

        ''' <summary>The control that shows this item (through its parents), or Nothing.</summary>
        Friend Function HostControl() As Control
            Dim it As BaseItem = Me
            While it.ParentItem IsNot Nothing
                it = it.ParentItem
            End While
            Return it.OwnerControl
        End Function

        ''' <summary>Tells the showing control that the item changed, so it is drawn again.</summary>
        Friend Sub Changed()
            Dim host = HostControl()
            If host Is Nothing OrElse host.IsDisposed Then Return
            If host.IsHandleCreated AndAlso host.InvokeRequired Then
                host.BeginInvoke(New MethodInvoker(AddressOf Changed))
                Return
            End If
            Dim tabs = TryCast(host, SuperTabControl)
            If tabs IsNot Nothing Then
                tabs.UpdateTabs()
            Else
                host.Invalidate()
            End If
        End Sub

        ' ---- drawing and layout, used by ItemLayout ----

        ''' <summary>Items that take the full width of a vertical column (tiles keep their size).</summary>
        Friend Overridable ReadOnly Property StretchInColumn As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overridable Function MeasureItem(host As Control) As Size
            Dim s = TextRenderer.MeasureText(If(_text = "", " ", _text), host.Font)
            Return New Size(s.Width + 8, Math.Max(s.Height + 6, 20))
        End Function

        Friend Overridable Sub PaintItem(g As Graphics, host As Control)
            ItemLayout.DrawText(g, _text, host.Font, Bounds, If(_enabled, host.ForeColor, SystemColors.GrayText),
                                TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
        End Sub

        ''' <summary>A left click on the item in its host control.</summary>
        Friend Overridable Sub MouseClicked(host As Control)
            RaiseClick()
        End Sub
    End Class

    ''' <summary>The Items / SubItems / Tabs list of a control or an item.</summary>
    Public Class SubItemsCollection
        Inherits CollectionBase

        Private ReadOnly _ownerItem As BaseItem
        Private ReadOnly _ownerControl As Control

        Friend Sub New(ownerItem As BaseItem)
            _ownerItem = ownerItem
        End Sub

        Friend Sub New(ownerControl As Control)
            _ownerControl = ownerControl
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each it In items
                List.Add(it)
            Next
        End Sub

        Friend ReadOnly Property Item(index As Integer) As BaseItem
            Get
                Return DirectCast(InnerList(index), BaseItem)
            End Get
        End Property

        Friend Function IndexOfItem(it As BaseItem) As Integer
            Return InnerList.IndexOf(it)
        End Function

        Protected Overrides Sub OnValidate(value As Object)
            If Not TypeOf value Is BaseItem Then Throw New ArgumentException("Only items can be added.")
        End Sub

        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            Dim it = DirectCast(value, BaseItem)
            it.ParentItem = _ownerItem
            it.OwnerControl = _ownerControl
            it.Changed()
        End Sub

        Protected Overrides Sub OnRemoveComplete(index As Integer, value As Object)
            Dim it = DirectCast(value, BaseItem)
            it.ParentItem = Nothing
            it.OwnerControl = Nothing
            NotifyOwner()
        End Sub

        Protected Overrides Sub OnClear()
            For Each it As BaseItem In InnerList
                it.ParentItem = Nothing
                it.OwnerControl = Nothing
            Next
        End Sub

        Protected Overrides Sub OnClearComplete()
            NotifyOwner()
        End Sub

        Private Sub NotifyOwner()
            If _ownerItem IsNot Nothing Then
                _ownerItem.Changed()
            ElseIf _ownerControl IsNot Nothing Then
                Dim tabs = TryCast(_ownerControl, SuperTabControl)
                If tabs IsNot Nothing Then tabs.UpdateTabs() Else _ownerControl.Invalidate()
            End If
        End Sub
    End Class

    ''' <summary>A push button item. With sub-items, a click also opens them as a menu.</summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private _menu As ContextMenuStrip

        Friend Overrides Function MeasureItem(host As Control) As Size
            Dim s = TextRenderer.MeasureText(If(Text = "", " ", Text), host.Font)
            Return New Size(s.Width + 16, Math.Max(s.Height + 10, 24))
        End Function

        Friend Overrides Sub PaintItem(g As Graphics, host As Control)
            Dim r = Bounds
            Using b As New SolidBrush(If(Enabled, Color.FromArgb(232, 239, 250), Color.FromArgb(244, 244, 244)))
                g.FillRectangle(b, r)
            End Using
            g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
            Dim tr = New Rectangle(r.X + 6, r.Y, Math.Max(0, r.Width - 12), r.Height)
            ItemLayout.DrawText(g, Text, host.Font, tr, If(Enabled, host.ForeColor, SystemColors.GrayText),
                                TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            If HasVisibleSubItems() Then
                ItemLayout.DrawText(g, ChrW(&H25B8), host.Font, New Rectangle(r.Right - 14, r.Y, 12, r.Height),
                                    If(Enabled, host.ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End If
        End Sub

        Private Function HasVisibleSubItems() As Boolean
            For Each s As BaseItem In SubItems
                If s.Visible Then Return True
            Next
            Return False
        End Function

        ''' <summary>
        ''' Click is raised before the menu opens. The menu is one level deep: sub-items of a
        ''' sub-item are not added, unlike DotNetBar, which opens nested popups for them.
        ''' </summary>
        Friend Overrides Sub MouseClicked(host As Control)
            RaiseClick()
            If Not HasVisibleSubItems() Then Return
            If _menu Is Nothing Then _menu = New ContextMenuStrip()
            While _menu.Items.Count > 0
                _menu.Items(0).Dispose()
            End While
            For Each s As BaseItem In SubItems
                If Not s.Visible Then Continue For
                Dim target = s
                Dim mi As New ToolStripMenuItem(s.Text)
                mi.Enabled = s.Enabled
                AddHandler mi.Click, Sub(sender As Object, e As EventArgs) target.RaiseClick()
                _menu.Items.Add(mi)
            Next
            _menu.Show(host, New Point(Bounds.Left, Bounds.Bottom))
        End Sub
    End Class

    ''' <summary>A text label item.</summary>
    Public Class LabelItem
        Inherits BaseItem

        Public Property ForeColor As Color = Color.Empty
        ''' <summary>
        ''' Symbol is only stored and PaintItem draws Text alone, whereas DotNetBar draws the symbol
        ''' glyph beside the text.
        ''' </summary>
        Public Property Symbol As String = ""

        Friend Overrides Sub PaintItem(g As Graphics, host As Control)
            Dim c = If(Not Enabled, SystemColors.GrayText, If(ForeColor.IsEmpty, host.ForeColor, ForeColor))
            ItemLayout.DrawText(g, Text, host.Font, Bounds, c,
                                TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
        End Sub
    End Class

    ''' <summary>Groups items in a row or (LayoutOrientation = Vertical) a column.</summary>
    Public Class ItemContainer
        Inherits BaseItem

        Private _orientation As eOrientation
        Private _spacing As Integer = 1

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public ReadOnly Property TitleStyle As New ElementStyle()
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment
        Public Property VerticalItemAlignment As eVerticalItemsAlignment
        Public Property MultiLine As Boolean
        Public Property ResizeItemsToFit As Boolean = True
        Public Property TitlePosition As eTitlePosition

        Public Property ItemSpacing As Integer
            Get
                Return _spacing
            End Get
            Set(value As Integer)
                _spacing = value
                Changed()
            End Set
        End Property

        Public Property LayoutOrientation As eOrientation
            Get
                Return _orientation
            End Get
            Set(value As eOrientation)
                _orientation = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Draws no background, border or title, since BackgroundStyle and TitleStyle are only
        ''' stored. DotNetBar paints a container by its BackgroundStyle.
        ''' </summary>
        Friend Overrides Sub PaintItem(g As Graphics, host As Control)
        End Sub
    End Class

    ''' <summary>An item that would hold a control; it takes no room here.</summary>
    Public Class ControlContainerItem
        Inherits BaseItem

        Public Property AllowItemResize As Boolean = True

        ''' <summary>
        ''' Measures as zero and paints nothing, so this item never shows a control, unlike
        ''' DotNetBar, whose ControlContainerItem hosts one inside the item's bounds.
        ''' </summary>
        Friend Overrides Function MeasureItem(host As Control) As Size
            Return Size.Empty
        End Function

        Friend Overrides Sub PaintItem(g As Graphics, host As Control)
        End Sub
    End Class

    ''' <summary>A tab of a SuperTabControl; AttachedControl is the panel shown when it is selected.</summary>
    Public Class SuperTabItem
        Inherits BaseItem

        Private _attached As Control

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(value As Control)
                _attached = value
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>The close and menu boxes of a SuperTabControl (kept, not shown).</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem

        Public ReadOnly Property CloseBox As New BaseItem()
        Public ReadOnly Property MenuBox As New BaseItem()
    End Class

End Namespace
