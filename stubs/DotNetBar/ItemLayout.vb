' Stand-in for DevComponents DotNetBar 2 (written for jalveNex, not the vendor's code).
' Lays out, paints and hit-tests the items of an item control: a simple flow (rows that wrap, or
' one column), with ItemContainers laid out inside as a row or a column.

Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar

    Friend NotInheritable Class ItemLayout

        Private ReadOnly _items As SubItemsCollection
        Private ReadOnly _leaves As New List(Of BaseItem)

        Friend Sub New(items As SubItemsCollection)
            _items = items
        End Sub

        ''' <summary>Places the visible items in area: one column when vertical, else wrapping rows.</summary>
        Friend Sub Arrange(area As Rectangle, vertical As Boolean, spacing As Integer, host As Control)
            _leaves.Clear()
            Dim x = area.X, y = area.Y, rowH = 0
            For Each it As BaseItem In _items
                If Not it.Visible Then Continue For
                Dim sz = Measure(it, area.Width, host)
                If vertical Then
                    If it.StretchInColumn Then sz.Width = area.Width
                    Place(it, New Rectangle(area.X, y, sz.Width, sz.Height), host)
                    y += sz.Height + spacing
                Else
                    If x > area.X AndAlso x + sz.Width > area.Right Then
                        x = area.X
                        y += rowH + spacing
                        rowH = 0
                    End If
                    Place(it, New Rectangle(x, y, sz.Width, sz.Height), host)
                    x += sz.Width + spacing
                    rowH = Math.Max(rowH, sz.Height)
                End If
            Next
        End Sub

        Private Shared Function IsVertical(c As ItemContainer) As Boolean
            Return c.LayoutOrientation = eOrientation.Vertical
        End Function

        Private Shared Function Measure(it As BaseItem, availWidth As Integer, host As Control) As Size
            Dim c = TryCast(it, ItemContainer)
            If c Is Nothing Then Return it.MeasureItem(host)
            Dim w = 0, h = 0, n = 0
            For Each child As BaseItem In c.SubItems
                If Not child.Visible Then Continue For
                Dim s = Measure(child, availWidth, host)
                If IsVertical(c) Then
                    If child.StretchInColumn Then s.Width = availWidth
                    w = Math.Max(w, s.Width)
                    h += s.Height + If(n > 0, c.ItemSpacing, 0)
                Else
                    w += s.Width + If(n > 0, c.ItemSpacing, 0)
                    h = Math.Max(h, s.Height)
                End If
                n += 1
            Next
            Return New Size(w, h)
        End Function

        Private Sub Place(it As BaseItem, r As Rectangle, host As Control)
            it.Bounds = r
            Dim c = TryCast(it, ItemContainer)
            If c Is Nothing Then
                _leaves.Add(it)
                Return
            End If
            ' Children are packed from the container's top-left corner. HorizontalItemAlignment,
            ' VerticalItemAlignment and MultiLine are never read, whereas DotNetBar aligns and
            ' wraps a container's items by them.
            Dim x = r.X, y = r.Y
            For Each child As BaseItem In c.SubItems
                If Not child.Visible Then Continue For
                Dim s = Measure(child, r.Width, host)
                If IsVertical(c) Then
                    If child.StretchInColumn Then s.Width = r.Width
                    Place(child, New Rectangle(r.X, y, s.Width, s.Height), host)
                    y += s.Height + c.ItemSpacing
                Else
                    Place(child, New Rectangle(x, r.Y, s.Width, s.Height), host)
                    x += s.Width + c.ItemSpacing
                End If
            Next
        End Sub

        Friend Sub Paint(g As Graphics, host As Control)
            For Each it In _leaves
                If it.Bounds.Width > 0 AndAlso it.Bounds.Height > 0 Then it.PaintItem(g, host)
            Next
        End Sub

        Friend Function HitTest(pt As Point) As BaseItem
            For i = _leaves.Count - 1 To 0 Step -1
                If _leaves(i).Bounds.Contains(pt) Then Return _leaves(i)
            Next
            Return Nothing
        End Function

        ''' <summary>A left click at pt: the enabled item there gets it.</summary>
        Friend Sub ClickAt(pt As Point, host As Control)
            Dim it = HitTest(pt)
            If it IsNot Nothing AndAlso it.Enabled Then it.MouseClicked(host)
        End Sub

        ' ---- drawing helpers ----

        Friend Shared Sub DrawText(g As Graphics, text As String, font As Font, r As Rectangle, color As Color, flags As TextFormatFlags)
            If String.IsNullOrEmpty(text) OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return
            TextRenderer.DrawText(g, text, font, r, color, flags Or TextFormatFlags.NoPrefix)
        End Sub

        Friend Shared Function AlignFlags(a As ContentAlignment) As TextFormatFlags
            Dim f As TextFormatFlags
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                    f = TextFormatFlags.Top
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    f = TextFormatFlags.Bottom
                Case Else
                    f = TextFormatFlags.VerticalCenter
            End Select
            Select Case a
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    f = f Or TextFormatFlags.HorizontalCenter
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    f = f Or TextFormatFlags.Right
            End Select
            Return f
        End Function

        Friend Shared Function HorizontalFlags(a As StringAlignment) As TextFormatFlags
            Select Case a
                Case StringAlignment.Center : Return TextFormatFlags.HorizontalCenter
                Case StringAlignment.Far : Return TextFormatFlags.Right
                Case Else : Return TextFormatFlags.Left
            End Select
        End Function

        ''' <summary>Text without its markup tags (e.g. "&lt;b&gt;A&lt;/b&gt;" gives "A").</summary>
        Friend Shared Function StripMarkup(text As String) As String
            If String.IsNullOrEmpty(text) Then Return ""
            Return Regex.Replace(text, "<[^>]*>", "")
        End Function

    End Class

End Namespace
