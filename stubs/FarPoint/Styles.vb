' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Styles, named styles, skins, tip appearance and the tab strip settings. Named styles that a sheet,
' column or cell names feed the grid's colours, font, alignment and cell type; the rest is stored.

Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Public Class StyleInfo
        Private _h As CellHorizontalAlignment?
        Private _v As CellVerticalAlignment?

        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property NoteIndicatorColor As Color = Color.Empty
        Public Property Parent As String = ""
        Public Property VisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Public Property CellType As ICellType
        Public Property Renderer As ICellRenderer

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return _h.GetValueOrDefault(CellHorizontalAlignment.General)
            End Get
            Set(value As CellHorizontalAlignment)
                _h = value
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return _v.GetValueOrDefault(CellVerticalAlignment.General)
            End Get
            Set(value As CellVerticalAlignment)
                _v = value
            End Set
        End Property

        Friend ReadOnly Property HorizontalAlignmentSet As CellHorizontalAlignment?
            Get
                Return _h
            End Get
        End Property

        Friend ReadOnly Property VerticalAlignmentSet As CellVerticalAlignment?
            Get
                Return _v
            End Get
        End Property
    End Class

    Public Class NamedStyle
        Inherits StyleInfo

        Friend ReadOnly Name As String

        Public Sub New(name As String)
            Me.Name = If(name, "")
        End Sub

        Public Sub New(name As String, parent As String)
            Me.New(name)
            Me.Parent = If(parent, "")
        End Sub
    End Class

    Public Class NamedStyleCollection
        Private ReadOnly _items As New List(Of NamedStyle)

        ''' <summary>Adds a style; a style of the same name is replaced. Returns its index.</summary>
        Public Function Add(style As NamedStyle) As Integer
            If style Is Nothing Then Throw New ArgumentNullException(NameOf(style))
            For i As Integer = 0 To _items.Count - 1
                If String.Equals(_items(i).Name, style.Name, StringComparison.Ordinal) Then
                    _items(i) = style
                    Return i
                End If
            Next
            _items.Add(style)
            Return _items.Count - 1
        End Function

        Public Sub AddRange(styles As NamedStyle())
            If styles Is Nothing Then Return
            For Each s As NamedStyle In styles
                If s IsNot Nothing Then Add(s)
            Next
        End Sub

        Friend Function Find(name As String) As NamedStyle
            If String.IsNullOrEmpty(name) Then Return Nothing
            For Each s As NamedStyle In _items
                If String.Equals(s.Name, name, StringComparison.Ordinal) Then Return s
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>A sheet skin. Stored only.</summary>
    Public Class SheetSkin
        Private ReadOnly _name As String
        Private ReadOnly _settings As Object()

        Public Sub New(name As String, ParamArray settings As Object())
            _name = name
            _settings = settings
        End Sub
    End Class

    Public Class DefaultSkins
        Public Shared Classic As SheetSkin = New SheetSkin("Classic")
    End Class

    ''' <summary>Text tip appearance. Stored only.</summary>
    Public Class TipAppearance
        Public Property BackColor As Color = SystemColors.Info
        Public Property Font As Font
        Public Property ForeColor As Color = SystemColors.InfoText
    End Class

    ''' <summary>Tab strip settings. Stored only.</summary>
    Public Class TabStrip
        Public Property ButtonPolicy As TabStripButtonPolicy = TabStripButtonPolicy.Never
    End Class

End Namespace
