' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Rows and columns of a sheet and of its headers and footer, the header objects and the
' alternating row colours.

Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Friend Enum AxisKind
        Data
        ColumnHeader
        RowHeader
        Footer
    End Enum

    Public Class Row
        Private ReadOnly _owner As Rows
        Friend ReadOnly Index As Integer
        Private _height As Single = -1

        Friend Sub New(owner As Rows, index As Integer)
            _owner = owner
            Me.Index = index
        End Sub

        Public Property Height As Single
            Get
                If _height >= 0 Then Return _height
                If Index >= 0 Then Return _owner.Default.Height
                Return 20
            End Get
            Set(value As Single)
                _height = Math.Max(0, value)
                _owner.Changed()
            End Set
        End Property

        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _visible As Boolean = True

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                _owner.Changed()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                _owner.Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                _owner.Changed()
            End Set
        End Property

        Public Property VisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Auto

        ''' <summary>The height that fits the text and font of the row's cells.</summary>
        Public Function GetPreferredHeight() As Single
            If _owner.Kind = AxisKind.Data AndAlso Index >= 0 AndAlso _owner.Sheet IsNot Nothing Then
                Return _owner.Sheet.PreferredRowHeight(Index)
            End If
            Return Height
        End Function
    End Class

    ''' <summary>The rows or columns of one part of a sheet, each made on first use and then kept.</summary>
    Public MustInherit Class AxisCollection(Of T As Class)
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly Kind As AxisKind
        Private ReadOnly _default As T
        Private ReadOnly _map As New Dictionary(Of Integer, T)

        Friend Sub New(sheet As SheetView, kind As AxisKind)
            Me.Sheet = sheet
            Me.Kind = kind
            _default = Create(-1)
        End Sub

        Friend MustOverride Function Create(index As Integer) As T

        Public ReadOnly Property [Default] As T
            Get
                Return _default
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return [Get](index)
            End Get
        End Property

        Public Function [Get](index As Integer) As T
            If index < 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
            Dim x As T = Nothing
            If Not _map.TryGetValue(index, x) Then
                x = Create(index)
                _map(index) = x
            End If
            Return x
        End Function

        Friend Function Find(index As Integer) As T
            Dim x As T = Nothing
            _map.TryGetValue(index, x)
            Return x
        End Function

        Friend Sub Trim(count As Integer)
            For Each k As Integer In _map.Keys.Where(Function(i) i >= count).ToList()
                _map.Remove(k)
            Next
        End Sub

        Friend ReadOnly Property All As ICollection(Of T)
            Get
                Return _map.Values
            End Get
        End Property

        Friend Sub Changed()
            If Sheet IsNot Nothing Then Sheet.NotifyChanged()
        End Sub
    End Class

    Public Class Rows
        Inherits AxisCollection(Of Row)

        Friend Sub New(sheet As SheetView, kind As AxisKind)
            MyBase.New(sheet, kind)
        End Sub

        Friend Overrides Function Create(index As Integer) As Row
            Return New Row(Me, index)
        End Function

        Friend Function HeightOf(index As Integer) As Single
            Dim r As Row = Find(index)
            If r Is Nothing Then Return [Default].Height
            Return r.Height
        End Function

        Friend Function IsVisible(index As Integer) As Boolean
            Dim r As Row = Find(index)
            Return r Is Nothing OrElse r.Visible
        End Function
    End Class

    Public Class Column
        Private ReadOnly _owner As Columns
        Friend ReadOnly Index As Integer
        Private _width As Single = -1
        Private _hAlign As CellHorizontalAlignment?
        Private _vAlign As CellVerticalAlignment?

        Friend Sub New(owner As Columns, index As Integer)
            _owner = owner
            Me.Index = index
        End Sub

        ''' <summary>
        ''' Unlike Width and Visible, setting CellType, Font, StyleName or the alignments below only
        ''' stores the value and sends the sheet no change notice, whereas Spread redraws cells when
        ''' their column's cell type, font or style changes.
        ''' </summary>
        Public Property CellType As ICellType
        Public Property Font As Font
        Public Property Locked As Boolean
        Public Property StyleName As String = ""
        Public Property SortIndicator As SortIndicator = SortIndicator.Ascending
        Public Property VisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Public Property Resizable As Boolean = True

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return _hAlign.GetValueOrDefault(CellHorizontalAlignment.General)
            End Get
            Set(value As CellHorizontalAlignment)
                _hAlign = value
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return _vAlign.GetValueOrDefault(CellVerticalAlignment.General)
            End Get
            Set(value As CellVerticalAlignment)
                _vAlign = value
            End Set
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

        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                _owner.Changed()
            End Set
        End Property

        Public Property Width As Single
            Get
                If _width >= 0 Then Return _width
                If Index >= 0 Then Return _owner.Default.Width
                Return If(_owner.Kind = AxisKind.RowHeader, 35, 60)
            End Get
            Set(value As Single)
                _width = Math.Max(0, value)
                _owner.Changed()
            End Set
        End Property

        ''' <summary>The caption in the column header's bottom row.</summary>
        Public Property Label As String
            Get
                Dim sheet As SheetView = _owner.Sheet
                If sheet Is Nothing OrElse Index < 0 OrElse _owner.Kind <> AxisKind.Data Then Return ""
                Return sheet.ColumnLabel(Index)
            End Get
            Set(value As String)
                Dim sheet As SheetView = _owner.Sheet
                If sheet Is Nothing OrElse Index < 0 OrElse _owner.Kind <> AxisKind.Data Then Return
                sheet.ColumnHeader.Cells.Get(Math.Max(0, sheet.ColumnHeader.RowCount - 1), Index).Value = value
            End Set
        End Property

        ''' <summary>The width that fits the text and font of the column's cells.</summary>
        Public Function GetPreferredWidth() As Integer
            If _owner.Kind = AxisKind.Data AndAlso Index >= 0 AndAlso _owner.Sheet IsNot Nothing Then
                Return _owner.Sheet.PreferredColumnWidth(Index)
            End If
            Return CInt(Math.Ceiling(Width))
        End Function
    End Class

    Public Class Columns
        Inherits AxisCollection(Of Column)

        Friend Sub New(sheet As SheetView, kind As AxisKind)
            MyBase.New(sheet, kind)
        End Sub

        Friend Overrides Function Create(index As Integer) As Column
            Return New Column(Me, index)
        End Function

        Friend Function WidthOf(index As Integer) As Single
            Dim c As Column = Find(index)
            If c Is Nothing Then Return [Default].Width
            Return c.Width
        End Function

        Friend Function IsVisible(index As Integer) As Boolean
            Dim c As Column = Find(index)
            Return c Is Nothing OrElse c.Visible
        End Function
    End Class

    Public Class ColumnHeader
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _cells As Cells
        Private ReadOnly _rows As Rows
        Private ReadOnly _defaultStyle As New StyleInfo
        Private _rowCount As Integer = 1
        Private _visible As Boolean = True

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
            _cells = New Cells(sheet, True)
            _rows = New Rows(sheet, AxisKind.ColumnHeader)
        End Sub

        Public ReadOnly Property Cells As Cells
            Get
                Return _cells
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return _sheet.Columns
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return _rows
            End Get
        End Property

        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return _defaultStyle
            End Get
        End Property

        Public Property RowCount As Integer
            Get
                Return _rowCount
            End Get
            Set(value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException(NameOf(value))
                _rowCount = value
                _sheet.NotifyChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                _sheet.NotifyChanged()
            End Set
        End Property
    End Class

    Public Class RowHeader
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _columns As Columns
        Private ReadOnly _defaultStyle As New StyleInfo
        Private _visible As Boolean = True

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
            _columns = New Columns(sheet, AxisKind.RowHeader)
        End Sub

        Public ReadOnly Property Columns As Columns
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return _sheet.Rows
            End Get
        End Property

        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return _defaultStyle
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                _sheet.NotifyChanged()
            End Set
        End Property
    End Class

    Public Class ColumnFooter
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _rows As Rows
        Private ReadOnly _defaultStyle As New StyleInfo

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
            _rows = New Rows(sheet, AxisKind.Footer)
        End Sub

        Public ReadOnly Property Columns As Columns
            Get
                Return _sheet.Columns
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return _rows
            End Get
        End Property

        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return _defaultStyle
            End Get
        End Property
    End Class

    Public Class FilterBar
        Private ReadOnly _defaultStyle As New StyleInfo

        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return _defaultStyle
            End Get
        End Property
    End Class

    Public Class AlternatingRow
        Public Property BackColor As Color = Color.Empty
    End Class

    ''' <summary>Alternating row colours: entry i colours the rows whose index modulo the entry count is i.</summary>
    Public Class AlternatingRows
        Private ReadOnly _map As New Dictionary(Of Integer, AlternatingRow)

        Public Function [Get](index As Integer) As AlternatingRow
            If index < 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
            Dim a As AlternatingRow = Nothing
            If Not _map.TryGetValue(index, a) Then
                a = New AlternatingRow()
                _map(index) = a
            End If
            Return a
        End Function

        Friend Function BackColorFor(row As Integer) As Color
            If _map.Count = 0 Then Return Color.Empty
            Dim n As Integer = Math.Max(2, _map.Keys.Max() + 1)
            Dim a As AlternatingRow = Nothing
            If _map.TryGetValue(row Mod n, a) Then Return a.BackColor
            Return Color.Empty
        End Function
    End Class

End Namespace
