' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' FpSpread: a WinForms control that draws its active sheet (column captions, cells, row numbers),
' scrolls when the sheet is larger than the control, shows a sheet tab strip when it holds more than
' one visible sheet, and raises the click events. SafePrint sends a sheet to the printer stand-in.
' A cell's text can be edited in place in a text box (see "in-place editing" below for which cells).

Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>
    ''' Sheets are kept in SheetViewCollection, which makes the control the Owner of each added
    ''' sheet and calls SheetsChanged, so the active index is clamped and the control repaints.
    ''' FpSpread caches no geometry: every paint, hit test and edit start rebuilds a ViewLayout from
    ''' the active sheet, the client size and the scroll offsets _topRow and _leftCol, and clamps
    ''' those offsets as it goes. Painting then writes the layout into the scroll bars with _syncing
    ''' set, so their ValueChanged handler ignores those writes and only user scrolling moves the
    ''' view. Clicks go through HitTest, which returns the anchor cell of any span. The cell being
    ''' edited in place is held in _editSheet, _editRow and _editCol until EndEdit clears them.
    ''' </summary>
    Public Class SheetViewCollection
        Private ReadOnly _owner As FpSpread
        Private ReadOnly _list As New List(Of SheetView)

        Friend Sub New(owner As FpSpread)
            _owner = owner
        End Sub

        Public Function Add(sheet As SheetView) As Integer
            If sheet Is Nothing Then Throw New ArgumentNullException(NameOf(sheet))
            sheet.Owner = _owner
            _list.Add(sheet)
            _owner.SheetsChanged()
            Return _list.Count - 1
        End Function

        Public Sub AddRange(sheets As SheetView())
            If sheets Is Nothing Then Return
            For Each s As SheetView In sheets
                Add(s)
            Next
        End Sub

        Public Sub RemoveAt(index As Integer)
            Dim s As SheetView = _list(index)
            _list.RemoveAt(index)
            If s.Owner Is _owner Then s.Owner = Nothing
            _owner.SheetsChanged()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return _list(index)
            End Get
        End Property

        Friend Function IndexOf(sheet As SheetView) As Integer
            Return _list.IndexOf(sheet)
        End Function
    End Class

    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Public Event CellClick As CellClickEventHandler
        Public Event CellDoubleClick As CellClickEventHandler
        Public Event SheetTabClick As SheetTabClickEventHandler
        Public Event ButtonClicked As EditorNotifyEventHandler

        Private ReadOnly _sheets As SheetViewCollection
        Private ReadOnly _namedStyles As New NamedStyleCollection()
        Private ReadOnly _tabStrip As New TabStrip()
        Private ReadOnly _vbar As New VScrollBar()
        Private ReadOnly _hbar As New HScrollBar()
        Private _activeIndex As Integer
        Private _topRow As Integer
        Private _leftCol As Integer
        Private _syncing As Boolean
        Private _hPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Private _vPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Private _tabStripRatio As Double = 0.5
        Private _editor As CellEditor
        Private _editSheet As SheetView
        Private _editRow As Integer = -1
        Private _editCol As Integer = -1
        Private _editOriginal As String

        Public Sub New()
            _sheets = New SheetViewCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
            _vbar.Visible = False
            _hbar.Visible = False
            AddHandler _vbar.ValueChanged, AddressOf OnScrollBarValueChanged
            AddHandler _hbar.ValueChanged, AddressOf OnScrollBarValueChanged
            Controls.Add(_vbar)
            Controls.Add(_hbar)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            SheetsChanged()
        End Sub

        ' ---- sheets ----

        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As SheetView
            Get
                If _sheets.Count = 0 Then Return Nothing
                Return _sheets(Math.Max(0, Math.Min(_activeIndex, _sheets.Count - 1)))
            End Get
        End Property

        Public Property ActiveSheetIndex As Integer
            Get
                Return _activeIndex
            End Get
            Set(value As Integer)
                If _sheets.Count > 0 Then value = Math.Max(0, Math.Min(value, _sheets.Count - 1)) Else value = Math.Max(0, value)
                If value <> _activeIndex Then
                    EndEdit(True)
                    _activeIndex = value
                    _topRow = 0
                    _leftCol = 0
                End If
                LayoutChanged()
            End Set
        End Property

        Public ReadOnly Property NamedStyles As NamedStyleCollection
            Get
                Return _namedStyles
            End Get
        End Property

        ' ---- stored settings ----

        Public Property EditModeReplace As Boolean
        Public Property RetainSelectionBlock As Boolean = True
        Public Property TabStripInsertTab As Boolean = True
        Public Property TextTipAppearance As TipAppearance = New TipAppearance()

        Public ReadOnly Property TabStrip As TabStrip
            Get
                Return _tabStrip
            End Get
        End Property

        Public Property TabStripRatio As Double
            Get
                Return _tabStripRatio
            End Get
            Set(value As Double)
                _tabStripRatio = Math.Max(0, Math.Min(1, value))
                LayoutChanged()
            End Set
        End Property

        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _hPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _hPolicy = value
                LayoutChanged()
            End Set
        End Property

        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _vPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _vPolicy = value
                LayoutChanged()
            End Set
        End Property

        ' ---- printing ----

        ''' <summary>Prints sheet sheetIndex of spread with its PrintInfo to the printer stand-in.</summary>
        Public Sub SafePrint(spread As FpSpread, sheetIndex As Integer)
            Dim target As FpSpread = If(spread, Me)
            SheetPrinter.Print(target.Sheets(sheetIndex))
        End Sub

        ' ---- events ----

        Protected Overridable Sub OnCellClick(e As CellClickEventArgs)
            RaiseEvent CellClick(Me, e)
        End Sub

        Protected Overridable Sub OnCellDoubleClick(e As CellClickEventArgs)
            RaiseEvent CellDoubleClick(Me, e)
        End Sub

        Protected Overridable Sub OnSheetTabClick(e As SheetTabClickEventArgs)
            RaiseEvent SheetTabClick(Me, e)
        End Sub

        Protected Overridable Sub OnButtonClicked(e As EditorNotifyEventArgs)
            RaiseEvent ButtonClicked(Me, e)
        End Sub

        ' ---- change notices from the model ----

        Friend Sub SheetsChanged()
            If _sheets.Count > 0 AndAlso _activeIndex > _sheets.Count - 1 Then _activeIndex = _sheets.Count - 1
            LayoutChanged()
        End Sub

        Friend Sub SheetChanged(sheet As SheetView)
            LayoutChanged()
        End Sub

        Private Sub LayoutChanged()
            If IsDisposed Then Return
            Invalidate()
        End Sub

        ' ---- layout ----

        Private Class ViewLayout
            Friend Sheet As SheetView
            Friend DataRect As Rectangle
            Friend HeaderRect As Rectangle
            Friend RowHeaderRect As Rectangle
            Friend CornerRect As Rectangle
            Friend TabRect As Rectangle
            Friend Rows As New Band()
            Friend Cols As New Band()
            Friend HeaderRows As New Band()
            Friend Tabs As New List(Of KeyValuePair(Of Integer, RectangleF))
            Friend NeedV As Boolean
            Friend NeedH As Boolean
            Friend MaxTop As Integer
            Friend MaxLeft As Integer
            Friend PageRows As Integer
            Friend PageCols As Integer
        End Class

        Private Function VisibleSheetCount() As Integer
            Dim n As Integer = 0
            For i As Integer = 0 To _sheets.Count - 1
                If _sheets(i).Visible Then n += 1
            Next
            Return n
        End Function

        Private Function ComputeLayout() As ViewLayout
            Dim L As New ViewLayout()
            Dim sheet As SheetView = ActiveSheet
            L.Sheet = sheet
            Dim cw As Integer = ClientSize.Width
            Dim ch As Integer = ClientSize.Height
            Dim barH As Integer = SystemInformation.HorizontalScrollBarHeight
            Dim barW As Integer = SystemInformation.VerticalScrollBarWidth
            Dim tabs As Boolean = VisibleSheetCount() > 1
            If sheet Is Nothing Then
                L.DataRect = New Rectangle(0, 0, cw, ch)
                Return L
            End If

            Dim rhW As Integer = If(sheet.RowHeader.Visible, CInt(sheet.RowHeader.Columns.WidthOf(0)), 0)
            Dim chH As Integer = 0
            If sheet.ColumnHeader.Visible Then
                For hr As Integer = 0 To sheet.ColumnHeader.RowCount - 1
                    If sheet.ColumnHeader.Rows.IsVisible(hr) Then chH += CInt(sheet.ColumnHeader.Rows.HeightOf(hr))
                Next
            End If
            Dim totalW As Single = 0
            For c As Integer = 0 To sheet.ColumnCount - 1
                If sheet.Columns.IsVisible(c) Then totalW += sheet.Columns.WidthOf(c)
            Next
            Dim totalH As Single = 0
            For r As Integer = 0 To sheet.RowCount - 1
                If sheet.Rows.IsVisible(r) Then totalH += sheet.Rows.HeightOf(r)
            Next

            Dim bottom As Integer = If(tabs, barH, 0)
            L.NeedV = _vPolicy = ScrollBarPolicy.AsNeeded AndAlso chH + totalH > ch - bottom
            L.NeedH = _hPolicy = ScrollBarPolicy.AsNeeded AndAlso rhW + totalW > cw - If(L.NeedV, barW, 0)
            If L.NeedH Then bottom = barH
            If Not L.NeedV AndAlso _vPolicy = ScrollBarPolicy.AsNeeded AndAlso chH + totalH > ch - bottom Then L.NeedV = True
            Dim right As Integer = If(L.NeedV, barW, 0)

            L.DataRect = New Rectangle(rhW, chH, Math.Max(0, cw - rhW - right), Math.Max(0, ch - chH - bottom))
            L.HeaderRect = New Rectangle(rhW, 0, L.DataRect.Width, chH)
            L.RowHeaderRect = New Rectangle(0, chH, rhW, L.DataRect.Height)
            L.CornerRect = New Rectangle(0, 0, rhW, chH)
            Dim tabW As Integer = If(tabs, If(L.NeedH, CInt(cw * _tabStripRatio), cw - right), 0)
            L.TabRect = New Rectangle(0, ch - bottom, tabW, bottom)

            ' The last top row / left column that still fills the view.
            L.MaxTop = LastStart(sheet.RowCount, Function(i) sheet.Rows.IsVisible(i), Function(i) sheet.Rows.HeightOf(i), L.DataRect.Height, L.PageRows)
            L.MaxLeft = LastStart(sheet.ColumnCount, Function(i) sheet.Columns.IsVisible(i), Function(i) sheet.Columns.WidthOf(i), L.DataRect.Width, L.PageCols)
            If Not L.NeedV Then _topRow = 0
            If Not L.NeedH Then _leftCol = 0
            _topRow = Math.Max(0, Math.Min(_topRow, L.MaxTop))
            _leftCol = Math.Max(0, Math.Min(_leftCol, L.MaxLeft))

            Dim x As Single = L.DataRect.Left
            For c As Integer = _leftCol To sheet.ColumnCount - 1
                If x >= L.DataRect.Right Then Exit For
                If Not sheet.Columns.IsVisible(c) Then Continue For
                Dim w As Single = sheet.Columns.WidthOf(c)
                L.Cols.Add(c, x, w)
                x += w
            Next
            Dim y As Single = L.DataRect.Top
            For r As Integer = _topRow To sheet.RowCount - 1
                If y >= L.DataRect.Bottom Then Exit For
                If Not sheet.Rows.IsVisible(r) Then Continue For
                Dim h As Single = sheet.Rows.HeightOf(r)
                L.Rows.Add(r, y, h)
                y += h
            Next
            If sheet.ColumnHeader.Visible Then
                Dim hy As Single = 0
                For hr As Integer = 0 To sheet.ColumnHeader.RowCount - 1
                    If Not sheet.ColumnHeader.Rows.IsVisible(hr) Then Continue For
                    Dim h As Single = sheet.ColumnHeader.Rows.HeightOf(hr)
                    L.HeaderRows.Add(hr, hy, h)
                    hy += h
                Next
            End If
            If tabs Then
                Dim tx As Single = L.TabRect.Left + 2
                Dim f As Font = FontTools.Make(Font.Name, Font.SizeInPoints, FontStyle.Bold)
                For i As Integer = 0 To _sheets.Count - 1
                    If Not _sheets(i).Visible Then Continue For
                    Dim w As Single = TextTools.Measure(_sheets(i).SheetName, f, 0).Width + 16
                    L.Tabs.Add(New KeyValuePair(Of Integer, RectangleF)(i, New RectangleF(tx, L.TabRect.Top, w, L.TabRect.Height - 1)))
                    tx += w
                Next
            End If
            Return L
        End Function

        Private Shared Function LastStart(count As Integer, visible As Func(Of Integer, Boolean), size As Func(Of Integer, Single),
                                          room As Integer, ByRef pageCount As Integer) As Integer
            Dim used As Single = 0
            Dim start As Integer = count
            pageCount = 0
            For i As Integer = count - 1 To 0 Step -1
                If Not visible(i) Then
                    start = i
                    Continue For
                End If
                Dim s As Single = size(i)
                If used + s > room AndAlso pageCount > 0 Then Exit For
                used += s
                start = i
                pageCount += 1
            Next
            Return Math.Max(0, Math.Min(start, count - 1))
        End Function

        Private Sub SyncScrollBars(L As ViewLayout)
            _syncing = True
            Try
                Dim cw As Integer = ClientSize.Width
                Dim ch As Integer = ClientSize.Height
                Dim barH As Integer = SystemInformation.HorizontalScrollBarHeight
                Dim barW As Integer = SystemInformation.VerticalScrollBarWidth
                If L.NeedV Then
                    Dim vb As New Rectangle(cw - barW, 0, barW, ch - If(L.NeedH OrElse L.Tabs.Count > 0, barH, 0))
                    If _vbar.Bounds <> vb Then _vbar.Bounds = vb
                    _vbar.Minimum = 0
                    _vbar.LargeChange = Math.Max(1, L.PageRows)
                    _vbar.SmallChange = 1
                    _vbar.Maximum = L.MaxTop + _vbar.LargeChange - 1
                    If _vbar.Value <> _topRow Then _vbar.Value = _topRow
                End If
                If _vbar.Visible <> L.NeedV Then _vbar.Visible = L.NeedV
                If L.NeedH Then
                    Dim hb As New Rectangle(L.TabRect.Width, ch - barH, cw - L.TabRect.Width - If(L.NeedV, barW, 0), barH)
                    If _hbar.Bounds <> hb Then _hbar.Bounds = hb
                    _hbar.Minimum = 0
                    _hbar.LargeChange = Math.Max(1, L.PageCols)
                    _hbar.SmallChange = 1
                    _hbar.Maximum = L.MaxLeft + _hbar.LargeChange - 1
                    If _hbar.Value <> _leftCol Then _hbar.Value = _leftCol
                End If
                If _hbar.Visible <> L.NeedH Then _hbar.Visible = L.NeedH
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub OnScrollBarValueChanged(sender As Object, e As EventArgs)
            If _syncing Then Return
            If sender Is _vbar Then _topRow = _vbar.Value Else _leftCol = _hbar.Value
            Invalidate()
        End Sub

        ' ---- painting ----

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim L As ViewLayout = ComputeLayout()
            Dim sheet As SheetView = L.Sheet
            Dim gray As Color = If(sheet IsNot Nothing AndAlso Not sheet.GrayAreaBackColor.IsEmpty, sheet.GrayAreaBackColor, Color.FromArgb(171, 171, 171))
            g.Clear(gray)
            If sheet Is Nothing Then Return
            SyncScrollBars(L)
            Dim ctl As Color = Color.FromArgb(240, 240, 240)

            ' cells
            Dim st As Drawing2D.GraphicsState = g.Save()
            g.SetClip(L.DataRect)
            SheetRenderer.DrawCells(g, sheet, L.Rows, L.Cols, False, 1.0F, Color.White)
            If _editSheet IsNot Nothing Then
                Dim cellRect As Rectangle
                If _editSheet Is sheet AndAlso EditCellRect(L, cellRect) Then
                    PlaceEditor(L, cellRect)
                    Using b As New SolidBrush(_editor.BackColor)
                        g.FillRectangle(b, cellRect)
                    End Using
                Else
                    ' The cell scrolled out of view, or the sheet changed under the editor.
                    EndEdit(True)
                End If
            End If
            DrawActiveCell(g, sheet, L)
            g.Restore(st)

            ' column captions
            If L.HeaderRect.Height > 0 AndAlso L.HeaderRect.Width > 0 Then
                st = g.Save()
                g.SetClip(L.HeaderRect)
                SheetRenderer.DrawCells(g, sheet, L.HeaderRows, L.Cols, True, 1.0F, ctl)
                g.Restore(st)
            End If

            ' row numbers and corner
            If L.RowHeaderRect.Width > 0 Then
                st = g.Save()
                g.SetClip(L.RowHeaderRect)
                Dim back As Color = If(sheet.RowHeader.DefaultStyle.BackColor.IsEmpty, ctl, sheet.RowHeader.DefaultStyle.BackColor)
                Dim f As Font = FontTools.Usable(Font)
                For p As Integer = 0 To L.Rows.Count - 1
                    Dim rect As New RectangleF(0, L.Rows.Starts(p), L.RowHeaderRect.Width, L.Rows.Sizes(p))
                    Using b As New SolidBrush(back)
                        g.FillRectangle(b, rect)
                    End Using
                    g.DrawRectangle(Pens.DarkGray, rect.X, rect.Y, rect.Width - 1, rect.Height)
                    SheetRenderer.DrawText(g, CStr(L.Rows.Indices(p) + 1), f, Color.Black, rect, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False)
                Next
                g.Restore(st)
            End If
            If L.CornerRect.Width > 0 AndAlso L.CornerRect.Height > 0 Then
                Dim back As Color = If(sheet.SheetCornerStyle.BackColor.IsEmpty, ctl, sheet.SheetCornerStyle.BackColor)
                Using b As New SolidBrush(back)
                    g.FillRectangle(b, L.CornerRect)
                End Using
                g.DrawRectangle(Pens.DarkGray, 0, 0, L.CornerRect.Width - 1, L.CornerRect.Height - 1)
            End If

            ' sheet tabs
            If L.Tabs.Count > 0 Then
                Using b As New SolidBrush(ctl)
                    g.FillRectangle(b, L.TabRect)
                End Using
                Dim f As Font = FontTools.Usable(Font)
                For Each t As KeyValuePair(Of Integer, RectangleF) In L.Tabs
                    Dim active As Boolean = t.Key = _activeIndex
                    Using b As New SolidBrush(If(active, Color.White, Color.FromArgb(220, 220, 220)))
                        g.FillRectangle(b, t.Value)
                    End Using
                    g.DrawRectangle(Pens.Gray, t.Value.X, t.Value.Y, t.Value.Width, t.Value.Height)
                    Dim tf As Font = If(active, FontTools.Make(f.Name, f.SizeInPoints, FontStyle.Bold), f)
                    SheetRenderer.DrawText(g, _sheets(t.Key).SheetName, tf, Color.Black, t.Value, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False)
                Next
            End If
        End Sub

        Private Sub DrawActiveCell(g As Graphics, sheet As SheetView, L As ViewLayout)
            Dim spans As Dictionary(Of Long, Cell) = SheetRenderer.BuildSpans(sheet.Cells, sheet.RowCount, sheet.ColumnCount)
            Dim ar, ac, rs, cs As Integer
            SheetRenderer.AnchorOf(spans, sheet.ActiveRowIndex, sheet.ActiveColumnIndex, ar, ac, rs, cs)
            Dim x1, x2, y1, y2 As Single
            If Not L.Cols.Extent(ac, cs, x1, x2) OrElse Not L.Rows.Extent(ar, rs, y1, y2) Then Return
            Using p As New Pen(Color.FromArgb(40, 40, 40), 2)
                g.DrawRectangle(p, x1 + 1, y1 + 1, x2 - x1 - 2, y2 - y1 - 2)
            End Using
        End Sub

        ' ---- mouse ----

        Private Enum HitKind
            None
            Cell
            ColumnHeader
            RowHeader
            Tab
        End Enum

        Private Function HitTest(pt As Point, ByRef row As Integer, ByRef column As Integer) As HitKind
            Dim L As ViewLayout = ComputeLayout()
            Dim sheet As SheetView = L.Sheet
            row = -1 : column = -1
            For Each t As KeyValuePair(Of Integer, RectangleF) In L.Tabs
                If t.Value.Contains(pt) Then
                    row = t.Key
                    Return HitKind.Tab
                End If
            Next
            If sheet Is Nothing Then Return HitKind.None
            Dim ar, ac, rs, cs As Integer
            If L.DataRect.Contains(pt) Then
                Dim r As Integer = L.Rows.Hit(pt.Y)
                Dim c As Integer = L.Cols.Hit(pt.X)
                If r < 0 OrElse c < 0 Then Return HitKind.None
                SheetRenderer.AnchorOf(SheetRenderer.BuildSpans(sheet.Cells, sheet.RowCount, sheet.ColumnCount), r, c, ar, ac, rs, cs)
                row = ar : column = ac
                Return HitKind.Cell
            End If
            If L.HeaderRect.Contains(pt) Then
                Dim r As Integer = L.HeaderRows.Hit(pt.Y)
                Dim c As Integer = L.Cols.Hit(pt.X)
                If r < 0 OrElse c < 0 Then Return HitKind.None
                SheetRenderer.AnchorOf(SheetRenderer.BuildSpans(sheet.ColumnHeader.Cells, sheet.ColumnHeader.RowCount, sheet.ColumnCount), r, c, ar, ac, rs, cs)
                row = ar : column = ac
                Return HitKind.ColumnHeader
            End If
            If L.RowHeaderRect.Contains(pt) Then
                Dim r As Integer = L.Rows.Hit(pt.Y)
                If r < 0 Then Return HitKind.None
                row = r : column = 0
                Return HitKind.RowHeader
            End If
            Return HitKind.None
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If _editSheet IsNot Nothing Then
                ' A click in the edited cell (beside its text box) keeps editing; anywhere else commits.
                Dim r, c As Integer
                If HitTest(e.Location, r, c) = HitKind.Cell AndAlso r = _editRow AndAlso c = _editCol Then
                    _editor.Focus()
                    Return
                End If
                EndEdit(True)
            End If
            If CanFocus Then Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim r, c As Integer
            Select Case HitTest(e.Location, r, c)
                Case HitKind.Tab
                    ActiveSheetIndex = r
                    OnSheetTabClick(New SheetTabClickEventArgs(r))
                Case HitKind.Cell
                    Dim sheet As SheetView = ActiveSheet
                    sheet.ActiveRowIndex = r
                    sheet.ActiveColumnIndex = c
                    OnCellClick(New CellClickEventArgs(r, c))
                    If e.Button = MouseButtons.Left AndAlso TypeOf sheet.ResolveCellType(r, c) Is CheckBoxCellType Then
                        Dim cl As Cell = sheet.Cells.Get(r, c)
                        cl.Value = Not Cell.ToBool(cl.Value)
                        OnButtonClicked(New EditorNotifyEventArgs(r, c))
                    End If
                Case HitKind.ColumnHeader
                    OnCellClick(New CellClickEventArgs(r, c, True, False))
                Case HitKind.RowHeader
                    OnCellClick(New CellClickEventArgs(r, c, False, True))
            End Select
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim r, c As Integer
            Select Case HitTest(e.Location, r, c)
                Case HitKind.Cell
                    OnCellDoubleClick(New CellClickEventArgs(r, c))
                    If e.Button = MouseButtons.Left Then BeginEdit(r, c, Nothing)
                Case HitKind.ColumnHeader
                    OnCellDoubleClick(New CellClickEventArgs(r, c, True, False))
                Case HitKind.RowHeader
                    OnCellDoubleClick(New CellClickEventArgs(r, c, False, True))
            End Select
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Not _vbar.Visible Then Return
            Dim v As Integer = _vbar.Value - Math.Sign(e.Delta) * 3
            v = Math.Max(_vbar.Minimum, Math.Min(v, _vbar.Maximum - _vbar.LargeChange + 1))
            _vbar.Value = v
        End Sub

        ' ---- keyboard ----

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.KeyData <> Keys.F2 Then Return
            Dim r, c As Integer
            If ActiveCellOf(r, c) Then BeginEdit(r, c, Nothing)
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            Dim r, c As Integer
            If ActiveCellOf(r, c) AndAlso BeginEdit(r, c, CStr(e.KeyChar)) Then e.Handled = True
        End Sub

        ''' <summary>The active cell of the active sheet (the spanning cell over it, if any).</summary>
        Private Function ActiveCellOf(ByRef row As Integer, ByRef column As Integer) As Boolean
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Return False
            Dim rs, cs As Integer
            SheetRenderer.AnchorOf(SheetRenderer.BuildSpans(sheet.Cells, sheet.RowCount, sheet.ColumnCount),
                                   sheet.ActiveRowIndex, sheet.ActiveColumnIndex, row, column, rs, cs)
            Return True
        End Function

        ' ---- in-place editing ----
        ' A data cell of the active sheet can be edited when all of these hold:
        '  - no handler is attached to CellDoubleClick (a grid that handles the double-click uses it as
        '    its action, e.g. opening a form for the row, and stays read-only);
        '  - the cell lies inside RowCount x ColumnCount and its row and column are visible;
        '  - its column is not Locked;
        '  - its cell type (own, column's or named style's) is not a CheckBoxCellType (a click toggles
        '    those) and not a TextCellType with Static set.
        ' Editing starts on a double-click, on F2 (both keep the text) or on typing a character (which
        ' replaces the text when EditModeReplace is set and is added to its end otherwise). Enter, a
        ' click elsewhere or the text box losing focus commits the text into the cell; Escape cancels.

        Private Function CanEdit(sheet As SheetView, row As Integer, column As Integer) As Boolean
            If sheet Is Nothing OrElse CellDoubleClickEvent IsNot Nothing Then Return False
            If row < 0 OrElse column < 0 OrElse row >= sheet.RowCount OrElse column >= sheet.ColumnCount Then Return False
            If Not sheet.Rows.IsVisible(row) OrElse Not sheet.Columns.IsVisible(column) Then Return False
            Dim col As Column = sheet.Columns.Find(column)
            If col IsNot Nothing AndAlso col.Locked Then Return False
            Dim ct As ICellType = sheet.ResolveCellType(row, column)
            If TypeOf ct Is CheckBoxCellType Then Return False
            Dim t As TextCellType = TryCast(ct, TextCellType)
            If t IsNot Nothing AndAlso t.Static Then Return False
            Return True
        End Function

        ''' <summary>Opens the text box over row, column of the active sheet. typed is Nothing to keep the
        ''' cell's text, or the character the user typed. Returns False when the cell is not editable.</summary>
        Private Function BeginEdit(row As Integer, column As Integer, typed As String) As Boolean
            Dim sheet As SheetView = ActiveSheet
            If Not CanEdit(sheet, row, column) Then Return False
            EndEdit(True)
            If _editor Is Nothing Then
                _editor = New CellEditor(Me)
                _editor.Visible = False
                Controls.Add(_editor)
            End If

            Dim cl As Cell = sheet.Cells.Find(row, column)
            Dim original As String = If(cl Is Nothing, "", cl.Text)
            Dim t As TextCellType = TryCast(sheet.ResolveCellType(row, column), TextCellType)
            Dim maxLen As Integer = If(t IsNot Nothing AndAlso t.MaxLength > 0, t.MaxLength, 32767)
            Dim text As String = original
            If typed IsNot Nothing Then
                If EditModeReplace Then
                    text = typed
                ElseIf original.Length < maxLen Then
                    text = original & typed
                End If
            End If

            _editor.Multiline = t IsNot Nothing AndAlso t.Multiline
            _editor.WordWrap = _editor.Multiline AndAlso t.WordWrap
            _editor.AcceptsReturn = False
            _editor.PasswordChar = If(t IsNot Nothing, t.PasswordChar, ChrW(0))
            _editor.MaxLength = maxLen
            _editor.Font = FontTools.Usable(sheet.ResolveFont(row, column))
            Dim back As Color = sheet.ResolveBackColor(row, column)
            _editor.BackColor = If(back.IsEmpty OrElse back.A < 255, Color.White, back)
            Dim fore As Color = sheet.ResolveForeColor(row, column)
            _editor.ForeColor = If(fore.IsEmpty, Color.Black, fore)
            Dim ha As CellHorizontalAlignment = sheet.ResolveHAlign(row, column)
            If ha = CellHorizontalAlignment.General Then
                ha = If(cl IsNot Nothing AndAlso Cell.IsNumber(cl.RawValue), CellHorizontalAlignment.Right, CellHorizontalAlignment.Left)
            End If
            _editor.TextAlign = If(ha = CellHorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment.Center,
                                If(ha = CellHorizontalAlignment.Right, System.Windows.Forms.HorizontalAlignment.Right,
                                   System.Windows.Forms.HorizontalAlignment.Left))
            _editor.Text = text

            _editSheet = sheet
            _editRow = row
            _editCol = column
            _editOriginal = original
            Dim L As ViewLayout = ComputeLayout()
            Dim cellRect As Rectangle
            If Not EditCellRect(L, cellRect) Then
                ' Not in view (e.g. the active cell was scrolled away): nothing to edit on.
                _editSheet = Nothing
                _editRow = -1
                _editCol = -1
                _editOriginal = Nothing
                Return False
            End If
            PlaceEditor(L, cellRect)
            _editor.Visible = True
            _editor.Focus()
            _editor.SelectionStart = _editor.TextLength
            _editor.SelectionLength = 0
            Invalidate()
            Return True
        End Function

        ''' <summary>Closes the text box; with commit True a changed text becomes the cell's Text (and Value).</summary>
        Private Sub EndEdit(commit As Boolean)
            If _editSheet Is Nothing Then Return
            Dim sheet As SheetView = _editSheet
            Dim r As Integer = _editRow
            Dim c As Integer = _editCol
            Dim text As String = _editor.Text
            Dim changed As Boolean = commit AndAlso Not String.Equals(text, _editOriginal, StringComparison.Ordinal)
            _editSheet = Nothing
            _editRow = -1
            _editCol = -1
            _editOriginal = Nothing
            If _editor.ContainsFocus AndAlso CanFocus Then Focus()
            _editor.Visible = False
            If changed AndAlso r < sheet.RowCount AndAlso c < sheet.ColumnCount Then sheet.Cells.Get(r, c).Text = text
            Invalidate()
        End Sub

        ''' <summary>The on-screen rectangle of the edited cell, clipped to the data area.</summary>
        Private Function EditCellRect(L As ViewLayout, ByRef rect As Rectangle) As Boolean
            Dim sheet As SheetView = L.Sheet
            If sheet Is Nothing OrElse _editSheet IsNot sheet Then Return False
            If _editRow >= sheet.RowCount OrElse _editCol >= sheet.ColumnCount Then Return False
            Dim ar, ac, rs, cs As Integer
            SheetRenderer.AnchorOf(SheetRenderer.BuildSpans(sheet.Cells, sheet.RowCount, sheet.ColumnCount), _editRow, _editCol, ar, ac, rs, cs)
            Dim x1, x2, y1, y2 As Single
            If Not L.Cols.Extent(ac, cs, x1, x2) OrElse Not L.Rows.Extent(ar, rs, y1, y2) Then Return False
            rect = Rectangle.Intersect(Rectangle.Round(New RectangleF(x1, y1, x2 - x1, y2 - y1)), L.DataRect)
            Return rect.Width > 6 AndAlso rect.Height > 4
        End Function

        ''' <summary>Puts the text box inside the cell's border: the full cell when multi-line, else one
        ''' line high and centred vertically.</summary>
        Private Sub PlaceEditor(L As ViewLayout, cellRect As Rectangle)
            Dim inner As Rectangle = Rectangle.Inflate(cellRect, -3, -2)
            If inner.Width < 1 OrElse inner.Height < 1 Then inner = cellRect
            Dim b As Rectangle = inner
            If Not _editor.Multiline Then
                Dim h As Integer = Math.Min(inner.Height, _editor.PreferredHeight)
                b = New Rectangle(inner.X, inner.Y + (inner.Height - h) \ 2, inner.Width, h)
            End If
            If _editor.Bounds <> b Then _editor.Bounds = b
        End Sub

        ''' <summary>The in-place text box. Enter commits, Escape cancels, losing focus commits, and in a
        ''' multi-line cell Shift+Enter or Ctrl+Enter types a line break.</summary>
        Private Class CellEditor
            Inherits TextBox

            Private ReadOnly _grid As FpSpread

            Friend Sub New(grid As FpSpread)
                _grid = grid
                BorderStyle = BorderStyle.None
                TabStop = False
            End Sub

            Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
                Select Case keyData
                    Case Keys.Enter
                        _grid.EndEdit(True)
                        Return True
                    Case Keys.Escape
                        _grid.EndEdit(False)
                        Return True
                    Case Keys.Enter Or Keys.Shift, Keys.Enter Or Keys.Control
                        If Multiline Then
                            SelectedText = vbCrLf
                            Return True
                        End If
                End Select
                Return MyBase.ProcessCmdKey(msg, keyData)
            End Function

            ' The same keys when they arrive without ProcessCmdKey (Mono skips it for keys pumped by
            ' Application.DoEvents).
            Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
                MyBase.OnKeyDown(e)
                If e.Handled Then Return
                Select Case e.KeyData
                    Case Keys.Enter
                        _grid.EndEdit(True)
                    Case Keys.Escape
                        _grid.EndEdit(False)
                    Case Keys.Enter Or Keys.Shift, Keys.Enter Or Keys.Control
                        If Not Multiline Then Return
                        SelectedText = vbCrLf
                    Case Else
                        Return
                End Select
                e.Handled = True
                e.SuppressKeyPress = True
            End Sub

            Protected Overrides Sub OnLostFocus(e As EventArgs)
                MyBase.OnLostFocus(e)
                _grid.EndEdit(True)
            End Sub
        End Class

    End Class

End Namespace
