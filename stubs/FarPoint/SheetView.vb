' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' SheetView: the sheet model. It holds the cells, rows, columns, headers and print settings, and
' works out the effective colours, fonts, alignments and cell types that the grid and the printer use.

Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Public Class SheetView
        Implements ISupportInitialize

        Friend Owner As FpSpread

        Private _rowCount As Integer
        Private _columnCount As Integer
        Private _cells As Cells
        Private _rows As Rows
        Private _columns As Columns
        Private _columnHeader As ColumnHeader
        Private _rowHeader As RowHeader
        Private _columnFooter As ColumnFooter
        Private _filterBar As FilterBar
        Private _alternatingRows As AlternatingRows
        Private _printInfo As PrintInfo
        Private _sheetCornerStyle As StyleInfo
        Private _columnFooterSheetCornerStyle As StyleInfo
        Private _filterBarHeaderStyle As StyleInfo
        Private _sheetName As String
        Private _visible As Boolean
        Private _activeRow As Integer
        Private _activeColumn As Integer
        Private _initializing As Integer

        Public Sub New()
            Init()
        End Sub

        Private Sub Init()
            _rowCount = 0
            _columnCount = 0
            _cells = New Cells(Me, False)
            _rows = New Rows(Me, AxisKind.Data)
            _columns = New Columns(Me, AxisKind.Data)
            _columnHeader = New ColumnHeader(Me)
            _rowHeader = New RowHeader(Me)
            _columnFooter = New ColumnFooter(Me)
            _filterBar = New FilterBar()
            _alternatingRows = New AlternatingRows()
            _printInfo = New PrintInfo()
            _sheetCornerStyle = New StyleInfo()
            _columnFooterSheetCornerStyle = New StyleInfo()
            _filterBarHeaderStyle = New StyleInfo()
            _sheetName = "Sheet1"
            _visible = True
            _activeRow = 0
            _activeColumn = 0
            ActiveSkin = Nothing
            DefaultStyleName = ""
            GrayAreaBackColor = Color.Empty
            OperationMode = OperationMode.ExtendedSelect
            ReferenceStyle = ReferenceStyle.A1
            SelectionPolicy = SelectionPolicy.MultiRange
            SelectionUnit = SelectionUnit.Row
        End Sub

        ''' <summary>Clears the sheet back to a new sheet's state.</summary>
        Public Sub Reset()
            Init()
            NotifyChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initializing > 0 Then _initializing -= 1
            NotifyChanged()
        End Sub

        ' ---- counts ----

        Public Property RowCount As Integer
            Get
                Return _rowCount
            End Get
            Set(value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException(NameOf(value))
                If value < _rowCount Then
                    _cells.TrimRows(value)
                    _rows.Trim(value)
                End If
                _rowCount = value
                NotifyChanged()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return _columnCount
            End Get
            Set(value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException(NameOf(value))
                If value < _columnCount Then
                    _cells.TrimColumns(value)
                    _columns.Trim(value)
                    _columnHeader.Cells.TrimColumns(value)
                End If
                _columnCount = value
                NotifyChanged()
            End Set
        End Property

        ' ---- parts ----

        Public ReadOnly Property Cells As Cells
            Get
                Return _cells
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return _rows
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property ColumnHeader As ColumnHeader
            Get
                Return _columnHeader
            End Get
        End Property

        Public ReadOnly Property RowHeader As RowHeader
            Get
                Return _rowHeader
            End Get
        End Property

        Public ReadOnly Property ColumnFooter As ColumnFooter
            Get
                Return _columnFooter
            End Get
        End Property

        Public ReadOnly Property FilterBar As FilterBar
            Get
                Return _filterBar
            End Get
        End Property

        Public ReadOnly Property AlternatingRows As AlternatingRows
            Get
                Return _alternatingRows
            End Get
        End Property

        Public ReadOnly Property PrintInfo As PrintInfo
            Get
                Return _printInfo
            End Get
        End Property

        Public ReadOnly Property SheetCornerStyle As StyleInfo
            Get
                Return _sheetCornerStyle
            End Get
        End Property

        Public ReadOnly Property ColumnFooterSheetCornerStyle As StyleInfo
            Get
                Return _columnFooterSheetCornerStyle
            End Get
        End Property

        Public ReadOnly Property FilterBarHeaderStyle As StyleInfo
            Get
                Return _filterBarHeaderStyle
            End Get
        End Property

        ' ---- plain settings ----

        Public Property ActiveSkin As SheetSkin
        Public Property DefaultStyleName As String
        Public Property GrayAreaBackColor As Color
        Public Property OperationMode As OperationMode
        Public Property ReferenceStyle As ReferenceStyle
        Public Property SelectionPolicy As SelectionPolicy
        Public Property SelectionUnit As SelectionUnit

        Public Property SheetName As String
            Get
                Return _sheetName
            End Get
            Set(value As String)
                _sheetName = If(value, "")
                NotifyChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                NotifyChanged()
            End Set
        End Property

        Public Property ActiveRowIndex As Integer
            Get
                Return _activeRow
            End Get
            Set(value As Integer)
                _activeRow = value
                NotifyChanged()
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return _activeColumn
            End Get
            Set(value As Integer)
                _activeColumn = value
                NotifyChanged()
            End Set
        End Property

        ' ---- reading ----

        ''' <summary>The text of the cell at row, column ("" when it holds nothing).</summary>
        Public Function GetText(row As Integer, column As Integer) As String
            Dim c As Cell = _cells.Find(row, column)
            If c Is Nothing Then Return ""
            Return c.Text
        End Function

        ''' <summary>The index of the last row that holds data, or -1.</summary>
        Public Function GetLastNonEmptyRow(flags As NonEmptyItemFlag) As Integer
            ' The flags argument is ignored in this stub, so only cells that hold data count. In
            ' Spread, the flags choose what makes a row count as non-empty, such as data, styles
            ' or tags.
            Dim last As Integer = -1
            For Each c As Cell In _cells.All
                If c.HasData AndAlso c.RowIndex < _rowCount AndAlso c.ColumnIndex < _columnCount AndAlso c.RowIndex > last Then last = c.RowIndex
            Next
            Return last
        End Function

        ''' <summary>The index of the last column that holds data, or -1.</summary>
        Public Function GetLastNonEmptyColumn(flags As NonEmptyItemFlag) As Integer
            ' As in GetLastNonEmptyRow, the flags argument is ignored in this stub and only cells
            ' that hold data count. Spread lets the flags choose what makes a column count as
            ' non-empty.
            Dim last As Integer = -1
            For Each c As Cell In _cells.All
                If c.HasData AndAlso c.RowIndex < _rowCount AndAlso c.ColumnIndex < _columnCount AndAlso c.ColumnIndex > last Then last = c.ColumnIndex
            Next
            Return last
        End Function

        ' ---- internal: change notice and effective styles ----

        Friend Sub NotifyChanged()
            If Owner IsNot Nothing Then Owner.SheetChanged(Me)
        End Sub

        Friend ReadOnly Property BaseFont As Font
            Get
                If Owner IsNot Nothing AndAlso Owner.Font IsNot Nothing Then Return Owner.Font
                Return Control.DefaultFont
            End Get
        End Property

        ' The named styles that apply to a cell, nearest first: the cell's, the column's, the sheet's,
        ' each followed by its parents.
        Private Iterator Function StylesFor(cell As Cell, col As Column) As IEnumerable(Of StyleInfo)
            If Owner Is Nothing Then Return
            Dim names As New List(Of String)
            If cell IsNot Nothing Then names.Add(cell.StyleName)
            If col IsNot Nothing Then names.Add(col.StyleName)
            names.Add(DefaultStyleName)
            For Each n As String In names
                Dim s As NamedStyle = Owner.NamedStyles.Find(n)
                Dim depth As Integer = 0
                While s IsNot Nothing AndAlso depth < 8
                    Yield s
                    s = Owner.NamedStyles.Find(s.Parent)
                    depth += 1
                End While
            Next
        End Function

        Friend Function ResolveCellType(row As Integer, column As Integer, Optional cell As Cell = Nothing) As ICellType
            If cell Is Nothing Then cell = _cells.Find(row, column)
            If cell IsNot Nothing AndAlso cell.OwnCellType IsNot Nothing Then Return cell.OwnCellType
            Dim col As Column = _columns.Find(column)
            If col IsNot Nothing AndAlso col.CellType IsNot Nothing Then Return col.CellType
            For Each s As StyleInfo In StylesFor(cell, col)
                If s.CellType IsNot Nothing Then Return s.CellType
            Next
            Return Nothing
        End Function

        Friend Function ResolveBackColor(row As Integer, column As Integer) As Color
            Dim cell As Cell = _cells.Find(row, column)
            If cell IsNot Nothing AndAlso Not cell.BackColor.IsEmpty Then Return cell.BackColor
            Dim r As Row = _rows.Find(row)
            If r IsNot Nothing AndAlso Not r.BackColor.IsEmpty Then Return r.BackColor
            Dim alt As Color = _alternatingRows.BackColorFor(row)
            If Not alt.IsEmpty Then Return alt
            For Each s As StyleInfo In StylesFor(cell, _columns.Find(column))
                If Not s.BackColor.IsEmpty Then Return s.BackColor
            Next
            Return Color.Empty
        End Function

        Friend Function ResolveForeColor(row As Integer, column As Integer) As Color
            Dim cell As Cell = _cells.Find(row, column)
            If cell IsNot Nothing AndAlso Not cell.ForeColor.IsEmpty Then Return cell.ForeColor
            Dim r As Row = _rows.Find(row)
            If r IsNot Nothing AndAlso Not r.ForeColor.IsEmpty Then Return r.ForeColor
            For Each s As StyleInfo In StylesFor(cell, _columns.Find(column))
                If Not s.ForeColor.IsEmpty Then Return s.ForeColor
            Next
            Return Color.Empty
        End Function

        Friend Function ResolveFont(row As Integer, column As Integer) As Font
            Dim cell As Cell = _cells.Find(row, column)
            If cell IsNot Nothing AndAlso cell.Font IsNot Nothing Then Return cell.Font
            Dim col As Column = _columns.Find(column)
            If col IsNot Nothing AndAlso col.Font IsNot Nothing Then Return col.Font
            For Each s As StyleInfo In StylesFor(cell, col)
                If s.Font IsNot Nothing Then Return s.Font
            Next
            Return BaseFont
        End Function

        Friend Function ResolveHAlign(row As Integer, column As Integer) As CellHorizontalAlignment
            Dim cell As Cell = _cells.Find(row, column)
            If cell IsNot Nothing AndAlso cell.OwnHAlign.HasValue Then Return cell.OwnHAlign.Value
            Dim col As Column = _columns.Find(column)
            If col IsNot Nothing AndAlso col.OwnHAlign.HasValue Then Return col.OwnHAlign.Value
            For Each s As StyleInfo In StylesFor(cell, col)
                If s.HorizontalAlignmentSet.HasValue Then Return s.HorizontalAlignmentSet.Value
            Next
            Return CellHorizontalAlignment.General
        End Function

        Friend Function ResolveVAlign(row As Integer, column As Integer) As CellVerticalAlignment
            Dim cell As Cell = _cells.Find(row, column)
            If cell IsNot Nothing AndAlso cell.OwnVAlign.HasValue Then Return cell.OwnVAlign.Value
            Dim col As Column = _columns.Find(column)
            If col IsNot Nothing AndAlso col.OwnVAlign.HasValue Then Return col.OwnVAlign.Value
            For Each s As StyleInfo In StylesFor(cell, col)
                If s.VerticalAlignmentSet.HasValue Then Return s.VerticalAlignmentSet.Value
            Next
            Return CellVerticalAlignment.General
        End Function

        Friend Function ResolveWordWrap(row As Integer, column As Integer) As Boolean
            Dim t As TextCellType = TryCast(ResolveCellType(row, column), TextCellType)
            Return t IsNot Nothing AndAlso (t.WordWrap OrElse t.Multiline)
        End Function

        ' ---- internal: header captions ----

        ''' <summary>The default caption of a column: A, B, ... or 1, 2, ... in R1C1 style.</summary>
        Friend Function DefaultColumnLabel(column As Integer) As String
            If ReferenceStyle = ReferenceStyle.R1C1 Then Return CStr(column + 1)
            Dim s As String = ""
            Dim n As Integer = column + 1
            While n > 0
                Dim m As Integer = (n - 1) Mod 26
                s = ChrW(AscW("A"c) + m) & s
                n = (n - 1) \ 26
            End While
            Return s
        End Function

        Friend Function ColumnLabel(column As Integer) As String
            Dim lastRow As Integer = Math.Max(0, _columnHeader.RowCount - 1)
            Dim c As Cell = _columnHeader.Cells.Find(lastRow, column)
            If c IsNot Nothing AndAlso c.RawValue IsNot Nothing Then Return c.Text
            Return DefaultColumnLabel(column)
        End Function

        ''' <summary>The text a header cell shows: its own, or the default caption on the bottom row.</summary>
        Friend Function HeaderText(headerRow As Integer, column As Integer) As String
            Dim c As Cell = _columnHeader.Cells.Find(headerRow, column)
            If c IsNot Nothing AndAlso c.RawValue IsNot Nothing Then Return c.Text
            If headerRow = _columnHeader.RowCount - 1 Then Return DefaultColumnLabel(column)
            Return ""
        End Function

        ' ---- internal: preferred sizes ----

        Friend Function PreferredColumnWidth(column As Integer) As Integer
            Dim best As Single = 0
            For Each c As Cell In _cells.InColumn(column)
                If c.RowIndex >= _rowCount OrElse c.ColumnSpan > 1 Then Continue For
                Dim w As Single
                Dim ct As ICellType = ResolveCellType(c.RowIndex, column, c)
                Dim font As Font = ResolveFont(c.RowIndex, column)
                If TypeOf ct Is CheckBoxCellType Then
                    w = 18 + TextTools.Measure(CType(ct, CheckBoxCellType).Caption, font, 0).Width
                Else
                    Dim t As String = c.Text
                    If t.Length = 0 Then Continue For
                    w = TextTools.Measure(t, font, 0).Width
                End If
                If w > best Then best = w
            Next
            If _columnHeader.Visible Then
                For hr As Integer = 0 To _columnHeader.RowCount - 1
                    Dim hc As Cell = _columnHeader.Cells.Find(hr, column)
                    If hc IsNot Nothing AndAlso hc.ColumnSpan > 1 Then Continue For
                    Dim t As String = HeaderText(hr, column)
                    If t.Length = 0 Then Continue For
                    Dim w As Single = TextTools.Measure(t, If(hc IsNot Nothing AndAlso hc.Font IsNot Nothing, hc.Font, BaseFont), 0).Width
                    If w > best Then best = w
                Next
            End If
            If best <= 0 Then Return 0
            Return CInt(Math.Ceiling(best + 4))
        End Function

        Friend Function PreferredRowHeight(row As Integer) As Single
            Dim best As Single = 0
            For Each c As Cell In _cells.InRow(row)
                If c.ColumnIndex >= _columnCount Then Continue For
                Dim t As String = c.Text
                If t.Length = 0 Then Continue For
                Dim col As Integer = c.ColumnIndex
                Dim font As Font = ResolveFont(row, col)
                Dim maxWidth As Single = 0
                If ResolveWordWrap(row, col) Then
                    For k As Integer = col To Math.Min(_columnCount, col + c.ColumnSpan) - 1
                        If _columns.IsVisible(k) Then maxWidth += _columns.WidthOf(k)
                    Next
                    maxWidth = Math.Max(1, maxWidth - 4)
                End If
                Dim h As Single = TextTools.Measure(t, font, maxWidth).Height
                If h > best Then best = h
            Next
            If best <= 0 Then best = TextTools.Measure("Ag", BaseFont, 0).Height
            Return CSng(Math.Ceiling(best + 2))
        End Function

    End Class

    ''' <summary>Text measuring on an off-screen surface (works without a display).</summary>
    Friend Module TextTools
        Private ReadOnly _lock As New Object
        Private _bmp As Bitmap
        Private _g As Graphics

        Friend Function Measure(text As String, font As Font, maxWidth As Single) As SizeF
            If String.IsNullOrEmpty(text) Then Return SizeF.Empty
            font = FontTools.Usable(font)
            SyncLock _lock
                If _g Is Nothing Then
                    _bmp = New Bitmap(1, 1)
                    _g = Graphics.FromImage(_bmp)
                End If
                Using sf As New StringFormat(StringFormat.GenericDefault)
                    If maxWidth <= 0 Then
                        sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                        Return _g.MeasureString(text, font, New SizeF(100000, 100000), sf)
                    End If
                    Return _g.MeasureString(text, font, New SizeF(maxWidth, 100000), sf)
                End Using
            End SyncLock
        End Function
    End Module

End Namespace
