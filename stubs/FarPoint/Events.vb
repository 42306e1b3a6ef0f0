' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Event arguments and delegates of the grid control.

Namespace FarPoint.Win.Spread

    ''' <summary>
    ''' Event arguments carry the row and column of a click or an editor notice, with flags for a
    ''' header hit, or the index of a clicked sheet tab; FpSpread builds them from its hit tests and
    ''' passes them to these delegates.
    ''' </summary>
    Public Class CellClickEventArgs
        Inherits EventArgs

        Private ReadOnly _row As Integer
        Private ReadOnly _column As Integer
        Private ReadOnly _columnHeader As Boolean
        Private ReadOnly _rowHeader As Boolean

        ''' <summary>A click on row, column; columnHeader or rowHeader is True when a header was hit.</summary>
        Public Sub New(row As Integer, column As Integer, Optional columnHeader As Boolean = False, Optional rowHeader As Boolean = False)
            _row = row
            _column = column
            _columnHeader = columnHeader
            _rowHeader = rowHeader
        End Sub

        Public ReadOnly Property Row As Integer
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return _column
            End Get
        End Property

        Public ReadOnly Property ColumnHeader As Boolean
            Get
                Return _columnHeader
            End Get
        End Property

        Public ReadOnly Property RowHeader As Boolean
            Get
                Return _rowHeader
            End Get
        End Property
    End Class

    Public Delegate Sub CellClickEventHandler(sender As Object, e As CellClickEventArgs)

    Public Class EditorNotifyEventArgs
        Inherits EventArgs

        Private ReadOnly _row As Integer
        Private ReadOnly _column As Integer

        Public Sub New(row As Integer, column As Integer)
            _row = row
            _column = column
        End Sub

        Public ReadOnly Property Row As Integer
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return _column
            End Get
        End Property
    End Class

    Public Delegate Sub EditorNotifyEventHandler(sender As Object, e As EditorNotifyEventArgs)

    Public Class SheetTabClickEventArgs
        Inherits EventArgs

        Friend ReadOnly SheetTabIndex As Integer

        ''' <summary>A click on the tab of sheet sheetTabIndex.</summary>
        Public Sub New(sheetTabIndex As Integer)
            Me.SheetTabIndex = sheetTabIndex
        End Sub
    End Class

    Public Delegate Sub SheetTabClickEventHandler(sender As Object, e As SheetTabClickEventArgs)

End Namespace
