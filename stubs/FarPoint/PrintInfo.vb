' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Print settings of a sheet: header text, orientation, margins and the smart print (scale) rules.

Namespace FarPoint.Win.Spread

    Public Class PrintInfo
        Private ReadOnly _margin As New PrintMargin()
        Private _rules As New SmartPrintRulesCollection()

        ''' <summary>Header text with codes: /l /c /r align, /n breaks the line, /p is the page number,
        ''' /fn"name" /fz"size" /fb1 /fb0 /fu /fi /fk set the font, /fsN saves it and /fN restores it.</summary>
        Public Property Header As String = ""
        Public Property Orientation As PrintOrientation = PrintOrientation.Portrait
        ''' <summary>Print only up to the last row and column that hold data.</summary>
        Public Property UseMax As Boolean = True
        Public Property PrintType As PrintType = PrintType.All
        Public Property SmartPrintPagesWide As Integer = 1
        Public Property SmartPrintPagesTall As Integer = 1
        Public Property UseSmartPrint As Boolean

        Public ReadOnly Property Margin As PrintMargin
            Get
                Return _margin
            End Get
        End Property

        Public Property SmartPrintRules As SmartPrintRulesCollection
            Get
                Return _rules
            End Get
            Set(value As SmartPrintRulesCollection)
                _rules = If(value, New SmartPrintRulesCollection())
            End Set
        End Property
    End Class

    ''' <summary>Page margins in hundredths of an inch.</summary>
    Public Class PrintMargin
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public MustInherit Class SmartPrintRule
    End Class

    ''' <summary>Shrinks the print from startFactor in steps of interval, down to endFactor at most,
    ''' until the sheet fits the page width.</summary>
    Public Class ScaleRule
        Inherits SmartPrintRule

        Friend ReadOnly ResetMode As ResetOption
        Friend ReadOnly FromFactor As Single
        Friend ReadOnly ToFactor As Single
        Friend ReadOnly StepSize As Single

        Public Sub New(resetOption As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            ResetMode = resetOption
            FromFactor = startFactor
            ToFactor = endFactor
            StepSize = interval
        End Sub
    End Class

    Public Class SmartPrintRulesCollection
        Inherits CollectionBase

        Public Function Add(rule As SmartPrintRule) As Integer
            Return List.Add(rule)
        End Function
    End Class

End Namespace
