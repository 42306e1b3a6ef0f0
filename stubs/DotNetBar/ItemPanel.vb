' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' ItemPanel: a control that shows its Items (laid out by ItemLayout) and raises their Click.

Namespace DevComponents.DotNetBar

    Public Class ItemPanel
        Inherits Control

        ''' <summary>Raised after an item's own Click; sender is the item.</summary>
        Public Event ItemClick As EventHandler

        Private ReadOnly _items As SubItemsCollection
        Private ReadOnly _layout As ItemLayout
        Private _orientation As eOrientation

        Public Sub New()
            _items = New SubItemsCollection(Me)
            _layout = New ItemLayout(_items)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property LicenseKey As String = ""
        Public Property ResizeItemsToFit As Boolean = True

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public Property LayoutOrientation As eOrientation
            Get
                Return _orientation
            End Get
            Set(value As eOrientation)
                _orientation = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Gap between the edge and the items, and between top-level items.</summary>
        Friend Overridable ReadOnly Property ItemInset As Integer
            Get
                Return 3
            End Get
        End Property

        Friend Overridable ReadOnly Property TopSpacing As Integer
            Get
                Return 2
            End Get
        End Property

        ''' <summary>Where the items are laid out: the client area less ItemInset.</summary>
        Friend Overridable Function ItemArea() As Rectangle
            Dim r = ClientRectangle
            r.Inflate(-ItemInset, -ItemInset)
            Return r
        End Function

        Private Sub ArrangeItems()
            _layout.Arrange(ItemArea(), _orientation = eOrientation.Vertical, TopSpacing, Me)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ArrangeItems()
            _layout.Paint(e.Graphics, Me)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            ArrangeItems()
            _layout.ClickAt(e.Location, Me)
        End Sub

        Friend Sub RaiseItemClick(item As BaseItem)
            RaiseEvent ItemClick(item, EventArgs.Empty)
        End Sub
    End Class

End Namespace
