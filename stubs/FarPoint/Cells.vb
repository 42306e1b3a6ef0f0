' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Cells: a cell store that hands out the same Cell object for a position every time, and ranges
' whose setters apply to each cell in them.

Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Public Class Cell
        Private ReadOnly _owner As Cells
        Private ReadOnly _row As Integer
        Private ReadOnly _col As Integer
        Private ReadOnly _row2 As Integer
        Private ReadOnly _col2 As Integer
        Private ReadOnly _isRange As Boolean

        Private _value As Object
        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _cellType As ICellType
        Private _font As Font
        Private _hAlign As CellHorizontalAlignment?
        Private _vAlign As CellVerticalAlignment?
        Private _parseFormatInfo As IFormatProvider
        Private _parseFormatString As String = ""
        Private _rowSpan As Integer = 1
        Private _columnSpan As Integer = 1
        Private _styleName As String = ""

        Friend Sub New(owner As Cells, row As Integer, column As Integer)
            _owner = owner
            _row = row
            _col = column
            _row2 = row
            _col2 = column
        End Sub

        Friend Sub New(owner As Cells, row As Integer, column As Integer, row2 As Integer, column2 As Integer)
            _owner = owner
            _row = row
            _col = column
            _row2 = row2
            _col2 = column2
            _isRange = True
        End Sub

        Friend ReadOnly Property RowIndex As Integer
            Get
                Return _row
            End Get
        End Property

        Friend ReadOnly Property ColumnIndex As Integer
            Get
                Return _col
            End Get
        End Property

        ' The cell that a range's getters read: its top-left cell.
        Private ReadOnly Property Anchor As Cell
            Get
                If _isRange Then Return _owner.Get(_row, _col)
                Return Me
            End Get
        End Property

        Private Sub Apply(action As Action(Of Cell))
            If _isRange Then
                For r As Integer = _row To _row2
                    For c As Integer = _col To _col2
                        action(_owner.Get(r, c))
                    Next
                Next
            Else
                action(Me)
            End If
            _owner.Changed()
        End Sub

        Public Property BackColor As Color
            Get
                Return Anchor._backColor
            End Get
            Set(value As Color)
                Apply(Sub(x) x._backColor = value)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return Anchor._foreColor
            End Get
            Set(value As Color)
                Apply(Sub(x) x._foreColor = value)
            End Set
        End Property

        Public Property CellType As ICellType
            Get
                Return Anchor._cellType
            End Get
            Set(value As ICellType)
                Apply(Sub(x)
                          x._cellType = value
                          If x.IsCheckBox() AndAlso IsData(x._value) Then x._value = ToBool(x._value)
                      End Sub)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return Anchor._font
            End Get
            Set(value As Font)
                Apply(Sub(x) x._font = value)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return Anchor._hAlign.GetValueOrDefault(CellHorizontalAlignment.General)
            End Get
            Set(value As CellHorizontalAlignment)
                Apply(Sub(x) x._hAlign = value)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return Anchor._vAlign.GetValueOrDefault(CellVerticalAlignment.General)
            End Get
            Set(value As CellVerticalAlignment)
                Apply(Sub(x) x._vAlign = value)
            End Set
        End Property

        Public Property ParseFormatInfo As IFormatProvider
            Get
                Return Anchor._parseFormatInfo
            End Get
            Set(value As IFormatProvider)
                Apply(Sub(x) x._parseFormatInfo = value)
            End Set
        End Property

        Public Property ParseFormatString As String
            Get
                Return Anchor._parseFormatString
            End Get
            Set(value As String)
                Apply(Sub(x) x._parseFormatString = If(value, ""))
            End Set
        End Property

        ''' <summary>The cell's value. A check box cell holds True or False.</summary>
        Public Property Value As Object
            Get
                Dim a As Cell = Anchor
                If a.IsCheckBox() Then Return ToBool(a._value)
                Return a._value
            End Get
            Set(value As Object)
                Apply(Sub(x)
                          If x.IsCheckBox() AndAlso IsData(value) Then
                              x._value = ToBool(value)
                          Else
                              x._value = value
                          End If
                      End Sub)
            End Set
        End Property

        ''' <summary>The value as text; setting it sets the value to that text.</summary>
        Public Property Text As String
            Get
                Return FormatValue(Value)
            End Get
            Set(value As String)
                ' The text is kept as the value as it is, or turned into a Boolean for a check box
                ' cell; ParseFormatInfo and ParseFormatString play no part here, whereas Spread
                ' parses text set on a cell by way of its cell type and those parse settings.
                Apply(Sub(x)
                          If x.IsCheckBox() Then
                              x._value = ToBool(value)
                          Else
                              x._value = value
                          End If
                      End Sub)
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Return Anchor._rowSpan
            End Get
            Set(value As Integer)
                Apply(Sub(x)
                          x._rowSpan = Math.Max(1, value)
                          x._owner.NoteSpan(x)
                      End Sub)
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Return Anchor._columnSpan
            End Get
            Set(value As Integer)
                Apply(Sub(x)
                          x._columnSpan = Math.Max(1, value)
                          x._owner.NoteSpan(x)
                      End Sub)
            End Set
        End Property

        Public Property StyleName As String
            Get
                Return Anchor._styleName
            End Get
            Set(value As String)
                Apply(Sub(x) x._styleName = If(value, ""))
            End Set
        End Property

        ' ---- internal access for the sheet, the painter and the serializer ----

        Friend ReadOnly Property RawValue As Object
            Get
                Return _value
            End Get
        End Property

        Friend Sub SetRawValue(v As Object)
            _value = v
        End Sub

        Friend ReadOnly Property OwnCellType As ICellType
            Get
                Return _cellType
            End Get
        End Property

        Friend ReadOnly Property OwnHAlign As CellHorizontalAlignment?
            Get
                Return _hAlign
            End Get
        End Property

        Friend ReadOnly Property OwnVAlign As CellVerticalAlignment?
            Get
                Return _vAlign
            End Get
        End Property

        Friend ReadOnly Property HasData As Boolean
            Get
                Return IsData(_value)
            End Get
        End Property

        Friend Function IsCheckBox() As Boolean
            Return TypeOf ResolvedCellType() Is CheckBoxCellType
        End Function

        Friend Function ResolvedCellType() As ICellType
            If _owner.IsHeader OrElse _owner.Sheet Is Nothing Then Return _cellType
            Return _owner.Sheet.ResolveCellType(_row, _col, Me)
        End Function

        Friend Shared Function IsData(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            If TypeOf v Is String AndAlso CStr(v).Length = 0 Then Return False
            Return True
        End Function

        Friend Shared Function ToBool(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            If TypeOf v Is String Then
                Dim s As String = CStr(v).Trim()
                If s.Length = 0 Then Return False
                Dim b As Boolean
                If Boolean.TryParse(s, b) Then Return b
                Dim d As Double
                If Double.TryParse(s, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then Return d <> 0
                Return False
            End If
            Try
                Return Convert.ToDouble(v, Globalization.CultureInfo.InvariantCulture) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Function

        Friend Shared Function FormatValue(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is String Then Return CStr(v)
            If TypeOf v Is Boolean Then Return If(CBool(v), "True", "False")
            If TypeOf v Is Char Then Return CStr(v)
            If TypeOf v Is Date OrElse TypeOf v Is Byte OrElse TypeOf v Is SByte OrElse TypeOf v Is Short OrElse
               TypeOf v Is UShort OrElse TypeOf v Is Integer OrElse TypeOf v Is UInteger OrElse TypeOf v Is Long OrElse
               TypeOf v Is ULong OrElse TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                Return CStr(v)
            End If
            Return v.ToString()
        End Function

        Friend Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Byte OrElse TypeOf v Is SByte OrElse TypeOf v Is Short OrElse TypeOf v Is UShort OrElse
                   TypeOf v Is Integer OrElse TypeOf v Is UInteger OrElse TypeOf v Is Long OrElse TypeOf v Is ULong OrElse
                   TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal
        End Function
    End Class

    Public Class Cells
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly IsHeader As Boolean
        Private ReadOnly _map As New Dictionary(Of Long, Cell)
        Private ReadOnly _byRow As New Dictionary(Of Integer, List(Of Cell))
        Private ReadOnly _byColumn As New Dictionary(Of Integer, List(Of Cell))
        Private ReadOnly _spanning As New HashSet(Of Cell)

        Friend Sub New(sheet As SheetView, isHeader As Boolean)
            Me.Sheet = sheet
            Me.IsHeader = isHeader
        End Sub

        Private Shared Function Key(row As Integer, column As Integer) As Long
            Return (CLng(row) << 32) Or CLng(CUInt(column))
        End Function

        ''' <summary>The cell at row, column; the same object every time.</summary>
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return [Get](row, column)
            End Get
        End Property

        ''' <summary>A range from row, column to row2, column2; its setters apply to each cell.</summary>
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                If row < 0 OrElse column < 0 Then Throw New ArgumentOutOfRangeException(If(row < 0, "row", "column"))
                Return New Cell(Me, row, column, row2, column2)
            End Get
        End Property

        Public Function [Get](row As Integer, column As Integer) As Cell
            If row < 0 Then Throw New ArgumentOutOfRangeException(NameOf(row))
            If column < 0 Then Throw New ArgumentOutOfRangeException(NameOf(column))
            Dim k As Long = Key(row, column)
            Dim c As Cell = Nothing
            If Not _map.TryGetValue(k, c) Then
                c = New Cell(Me, row, column)
                _map(k) = c
                AddTo(_byRow, row, c)
                AddTo(_byColumn, column, c)
            End If
            Return c
        End Function

        Private Shared Sub AddTo(index As Dictionary(Of Integer, List(Of Cell)), key As Integer, c As Cell)
            Dim l As List(Of Cell) = Nothing
            If Not index.TryGetValue(key, l) Then
                l = New List(Of Cell)
                index(key) = l
            End If
            l.Add(c)
        End Sub

        ''' <summary>The addressed cells of one row.</summary>
        Friend Function InRow(row As Integer) As IList(Of Cell)
            Dim l As List(Of Cell) = Nothing
            If _byRow.TryGetValue(row, l) Then Return l
            Return Array.Empty(Of Cell)()
        End Function

        ''' <summary>The addressed cells of one column.</summary>
        Friend Function InColumn(column As Integer) As IList(Of Cell)
            Dim l As List(Of Cell) = Nothing
            If _byColumn.TryGetValue(column, l) Then Return l
            Return Array.Empty(Of Cell)()
        End Function

        ''' <summary>The cells that span more than one row or column.</summary>
        Friend ReadOnly Property Spanning As ICollection(Of Cell)
            Get
                Return _spanning
            End Get
        End Property

        Friend Sub NoteSpan(c As Cell)
            If c.RowSpan > 1 OrElse c.ColumnSpan > 1 Then _spanning.Add(c) Else _spanning.Remove(c)
        End Sub

        Private Sub RemoveWhere(pred As Func(Of Cell, Boolean))
            Dim gone As List(Of KeyValuePair(Of Long, Cell)) = _map.Where(Function(p) pred(p.Value)).ToList()
            If gone.Count = 0 Then Return
            For Each p As KeyValuePair(Of Long, Cell) In gone
                _map.Remove(p.Key)
                _byRow(p.Value.RowIndex).Remove(p.Value)
                _byColumn(p.Value.ColumnIndex).Remove(p.Value)
                _spanning.Remove(p.Value)
            Next
        End Sub

        ''' <summary>The cell if one was ever addressed, without creating it.</summary>
        Friend Function Find(row As Integer, column As Integer) As Cell
            If row < 0 OrElse column < 0 Then Return Nothing
            Dim c As Cell = Nothing
            _map.TryGetValue(Key(row, column), c)
            Return c
        End Function

        Friend ReadOnly Property All As ICollection(Of Cell)
            Get
                Return _map.Values
            End Get
        End Property

        Friend Sub TrimRows(count As Integer)
            RemoveWhere(Function(c) c.RowIndex >= count)
        End Sub

        Friend Sub TrimColumns(count As Integer)
            RemoveWhere(Function(c) c.ColumnIndex >= count)
        End Sub

        Friend Sub Changed()
            If Sheet IsNot Nothing Then Sheet.NotifyChanged()
        End Sub
    End Class

End Namespace
