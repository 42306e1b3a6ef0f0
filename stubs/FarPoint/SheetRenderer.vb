' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Draws a window of a sheet's cells (data or column header) with their colours, fonts, alignment,
' spans and check boxes. The grid control and the print layout both use it.

Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>A run of rows or columns laid out along one axis: index, start and size of each.</summary>
    Friend Class Band
        Friend ReadOnly Indices As New List(Of Integer)
        Friend ReadOnly Starts As New List(Of Single)
        Friend ReadOnly Sizes As New List(Of Single)
        Private ReadOnly _pos As New Dictionary(Of Integer, Integer)

        Friend Sub Add(index As Integer, start As Single, size As Single)
            _pos(index) = Indices.Count
            Indices.Add(index)
            Starts.Add(start)
            Sizes.Add(size)
        End Sub

        Friend ReadOnly Property Count As Integer
            Get
                Return Indices.Count
            End Get
        End Property

        Friend Function PositionOf(index As Integer) As Integer
            Dim p As Integer
            If _pos.TryGetValue(index, p) Then Return p
            Return -1
        End Function

        ''' <summary>The start and end of the part of index..index+span-1 that lies in the band.</summary>
        Friend Function Extent(index As Integer, span As Integer, ByRef a As Single, ByRef b As Single) As Boolean
            Dim found As Boolean = False
            For k As Integer = index To index + Math.Max(1, span) - 1
                Dim p As Integer = PositionOf(k)
                If p < 0 Then Continue For
                If Not found Then
                    a = Starts(p)
                    b = Starts(p) + Sizes(p)
                    found = True
                Else
                    a = Math.Min(a, Starts(p))
                    b = Math.Max(b, Starts(p) + Sizes(p))
                End If
            Next
            Return found
        End Function

        ''' <summary>The index whose range holds v, or -1.</summary>
        Friend Function Hit(v As Single) As Integer
            For p As Integer = 0 To Indices.Count - 1
                If v >= Starts(p) AndAlso v < Starts(p) + Sizes(p) Then Return Indices(p)
            Next
            Return -1
        End Function
    End Class

    Friend Module SheetRenderer

        Friend Function Key(row As Integer, column As Integer) As Long
            Return (CLng(row) << 32) Or CLng(CUInt(column))
        End Function

        ''' <summary>Maps every position that a spanning cell covers to that cell.</summary>
        Friend Function BuildSpans(cells As Cells, rowLimit As Integer, colLimit As Integer) As Dictionary(Of Long, Cell)
            Dim map As New Dictionary(Of Long, Cell)
            For Each c As Cell In cells.Spanning
                If c.RowIndex >= rowLimit OrElse c.ColumnIndex >= colLimit Then Continue For
                For r As Integer = c.RowIndex To Math.Min(rowLimit, c.RowIndex + c.RowSpan) - 1
                    For k As Integer = c.ColumnIndex To Math.Min(colLimit, c.ColumnIndex + c.ColumnSpan) - 1
                        If Not map.ContainsKey(Key(r, k)) Then map(Key(r, k)) = c
                    Next
                Next
            Next
            Return map
        End Function

        ''' <summary>The cell (row, column) that owns a position: the spanning cell over it, or itself.</summary>
        Friend Sub AnchorOf(spans As Dictionary(Of Long, Cell), row As Integer, column As Integer,
                            ByRef ar As Integer, ByRef ac As Integer, ByRef rs As Integer, ByRef cs As Integer)
            Dim a As Cell = Nothing
            If spans.TryGetValue(Key(row, column), a) Then
                ar = a.RowIndex : ac = a.ColumnIndex : rs = a.RowSpan : cs = a.ColumnSpan
            Else
                ar = row : ac = column : rs = 1 : cs = 1
            End If
        End Sub

        ''' <summary>Draws the cells of the sheet (or of its column header) that lie in rows x cols.</summary>
        Friend Sub DrawCells(g As Graphics, sheet As SheetView, rows As Band, cols As Band, header As Boolean,
                             fontScale As Single, defaultBack As Color)
            Dim cells As Cells = If(header, sheet.ColumnHeader.Cells, sheet.Cells)
            Dim rowLimit As Integer = If(header, sheet.ColumnHeader.RowCount, sheet.RowCount)
            Dim spans As Dictionary(Of Long, Cell) = BuildSpans(cells, rowLimit, sheet.ColumnCount)
            Dim drawn As New HashSet(Of Long)
            For Each r As Integer In rows.Indices
                For Each c As Integer In cols.Indices
                    Dim ar, ac, rs, cs As Integer
                    AnchorOf(spans, r, c, ar, ac, rs, cs)
                    If Not drawn.Add(Key(ar, ac)) Then Continue For
                    Dim x1, x2, y1, y2 As Single
                    If Not cols.Extent(ac, cs, x1, x2) Then Continue For
                    If Not rows.Extent(ar, rs, y1, y2) Then Continue For
                    Dim rect As New RectangleF(x1, y1, x2 - x1, y2 - y1)
                    If header Then
                        DrawHeaderCell(g, sheet, ar, ac, rect, fontScale)
                    Else
                        DrawDataCell(g, sheet, ar, ac, rect, fontScale, defaultBack)
                    End If
                Next
            Next
        End Sub

        Private ReadOnly GridColor As Color = Color.FromArgb(208, 215, 229)
        Private ReadOnly HeaderLineColor As Color = Color.FromArgb(160, 160, 160)

        Private Sub DrawDataCell(g As Graphics, sheet As SheetView, r As Integer, c As Integer, rect As RectangleF,
                                 fontScale As Single, defaultBack As Color)
            Dim back As Color = sheet.ResolveBackColor(r, c)
            If back.IsEmpty Then back = defaultBack
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rect)
            End Using
            Using p As New Pen(GridColor)
                g.DrawRectangle(p, rect.X, rect.Y, rect.Width, rect.Height)
            End Using
            Dim cl As Cell = sheet.Cells.Find(r, c)
            Dim fore As Color = sheet.ResolveForeColor(r, c)
            If fore.IsEmpty Then fore = Color.Black
            Dim font As Font = FontTools.Scaled(sheet.ResolveFont(r, c), fontScale)
            Dim ha As CellHorizontalAlignment = sheet.ResolveHAlign(r, c)
            Dim va As CellVerticalAlignment = sheet.ResolveVAlign(r, c)
            Dim ct As ICellType = sheet.ResolveCellType(r, c, cl)
            Dim chk As CheckBoxCellType = TryCast(ct, CheckBoxCellType)
            If chk IsNot Nothing Then
                Dim isChecked As Boolean = cl IsNot Nothing AndAlso Cell.ToBool(cl.RawValue)
                DrawCheckBox(g, rect, isChecked, chk.Caption, font, fore, ha, fontScale)
                Return
            End If
            If cl Is Nothing Then Return
            Dim text As String = cl.Text
            If text.Length = 0 Then Return
            If ha = CellHorizontalAlignment.General Then
                ha = If(Cell.IsNumber(cl.RawValue), CellHorizontalAlignment.Right, CellHorizontalAlignment.Left)
            End If
            DrawText(g, text, font, fore, rect, ha, va, sheet.ResolveWordWrap(r, c))
        End Sub

        Private Sub DrawHeaderCell(g As Graphics, sheet As SheetView, r As Integer, c As Integer, rect As RectangleF, fontScale As Single)
            Dim back As Color = sheet.ColumnHeader.DefaultStyle.BackColor
            Dim hc As Cell = sheet.ColumnHeader.Cells.Find(r, c)
            If hc IsNot Nothing AndAlso Not hc.BackColor.IsEmpty Then back = hc.BackColor
            If back.IsEmpty Then back = Color.FromArgb(240, 240, 240)
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rect)
            End Using
            Using p As New Pen(HeaderLineColor)
                g.DrawRectangle(p, rect.X, rect.Y, rect.Width, rect.Height)
            End Using
            Dim fore As Color = If(hc IsNot Nothing AndAlso Not hc.ForeColor.IsEmpty, hc.ForeColor, Color.Black)
            Dim baseFont As Font = If(hc IsNot Nothing AndAlso hc.Font IsNot Nothing, hc.Font, sheet.BaseFont)
            Dim font As Font = FontTools.Scaled(baseFont, fontScale)
            Dim ha As CellHorizontalAlignment = If(hc IsNot Nothing AndAlso hc.OwnHAlign.HasValue AndAlso hc.OwnHAlign.Value <> CellHorizontalAlignment.General,
                                                   hc.OwnHAlign.Value, CellHorizontalAlignment.Center)
            DrawText(g, sheet.HeaderText(r, c), font, fore, rect, ha, CellVerticalAlignment.Center, True)
        End Sub

        Friend Sub DrawText(g As Graphics, text As String, font As Font, fore As Color, rect As RectangleF,
                            ha As CellHorizontalAlignment, va As CellVerticalAlignment, wrap As Boolean)
            If String.IsNullOrEmpty(text) Then Return
            Dim inner As RectangleF = RectangleF.Inflate(rect, -2, -1)
            If inner.Width <= 0 OrElse inner.Height <= 0 Then Return
            Using sf As New StringFormat()
                sf.Alignment = If(ha = CellHorizontalAlignment.Center, StringAlignment.Center,
                               If(ha = CellHorizontalAlignment.Right, StringAlignment.Far, StringAlignment.Near))
                sf.LineAlignment = StringAlignment.Center
                sf.Trimming = StringTrimming.None
                If Not wrap Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                Using b As New SolidBrush(fore)
                    Dim st As Drawing2D.GraphicsState = g.Save()
                    g.IntersectClip(rect)
                    g.DrawString(text.Replace(vbCrLf, vbLf), font, b, inner, sf)
                    g.Restore(st)
                End Using
            End Using
        End Sub

        Private Sub DrawCheckBox(g As Graphics, rect As RectangleF, isChecked As Boolean, caption As String, font As Font,
                                 fore As Color, ha As CellHorizontalAlignment, scale As Single)
            Dim box As Single = 12 * scale
            Dim capW As Single = If(String.IsNullOrEmpty(caption), 0, g.MeasureString(caption, font).Width)
            Dim total As Single = box + If(capW > 0, 3 * scale + capW, 0)
            Dim x As Single
            Select Case ha
                Case CellHorizontalAlignment.Left, CellHorizontalAlignment.General
                    x = rect.X + 3 * scale
                Case CellHorizontalAlignment.Right
                    x = rect.Right - total - 3 * scale
                Case Else
                    x = rect.X + (rect.Width - total) / 2
            End Select
            Dim y As Single = rect.Y + (rect.Height - box) / 2
            Dim st As Drawing2D.GraphicsState = g.Save()
            g.IntersectClip(rect)
            g.FillRectangle(Brushes.White, x, y, box, box)
            Using p As New Pen(Color.FromArgb(80, 80, 80), Math.Max(1, scale))
                g.DrawRectangle(p, x, y, box, box)
            End Using
            If isChecked Then
                Using p As New Pen(Color.Black, Math.Max(2, 2 * scale))
                    g.DrawLines(p, New PointF() {New PointF(x + box * 0.2F, y + box * 0.5F),
                                                 New PointF(x + box * 0.42F, y + box * 0.75F),
                                                 New PointF(x + box * 0.82F, y + box * 0.25F)})
                End Using
            End If
            If capW > 0 Then
                Using b As New SolidBrush(fore)
                    Dim capSize As SizeF = g.MeasureString(caption, font)
                    g.DrawString(caption, font, b, x + box + 3 * scale, rect.Y + (rect.Height - capSize.Height) / 2)
                End Using
            End If
            g.Restore(st)
        End Sub

    End Module

    ''' <summary>Fonts: a family the machine lacks (e.g. 돋움 or 맑은 고딕 off Windows) is replaced by an
    ''' installed family that has Korean letters, so the text stays readable.</summary>
    Friend Module FontTools
        Private ReadOnly _cache As New Dictionary(Of String, Font)
        Private _korean As FontFamily
        Private _koreanLooked As Boolean
        Private ReadOnly _lock As New Object

        Private Function KoreanFamily() As FontFamily
            If Not _koreanLooked Then
                _koreanLooked = True
                Dim wanted As String() = {"Malgun Gothic", "맑은 고딕", "Dotum", "돋움", "Gulim", "굴림", "NanumGothic", "나눔고딕",
                                          "Noto Sans CJK KR", "Noto Sans KR", "UnDotum", "Baekmuk Gulim", "NanumBarunGothic"}
                Try
                    Dim installed As FontFamily() = FontFamily.Families
                    For Each w As String In wanted
                        For Each f As FontFamily In installed
                            If String.Equals(f.Name, w, StringComparison.OrdinalIgnoreCase) Then
                                _korean = f
                                Return _korean
                            End If
                        Next
                    Next
                Catch ex As Exception
                    _korean = Nothing
                End Try
            End If
            Return _korean
        End Function

        ''' <summary>The font, or a Korean-capable stand-in when its family is not installed.</summary>
        Friend Function Usable(font As Font) As Font
            If font Is Nothing Then font = Control.DefaultFont
            SyncLock _lock
                Dim k As String = font.OriginalFontName & "|" & font.Name & "|" & font.SizeInPoints.ToString(Globalization.CultureInfo.InvariantCulture) & "|" & CInt(font.Style)
                Dim f As Font = Nothing
                If _cache.TryGetValue(k, f) Then Return f
                f = font
                Dim asked As String = If(font.OriginalFontName, font.Name)
                Dim substituted As Boolean = Not String.Equals(asked, font.Name, StringComparison.OrdinalIgnoreCase)
                Dim fam As FontFamily = KoreanFamily()
                If fam IsNot Nothing AndAlso (substituted OrElse Not HasKorean(font.Name)) Then
                    Try
                        f = New Font(fam, font.SizeInPoints, font.Style, GraphicsUnit.Point)
                    Catch ex As Exception
                        f = font
                    End Try
                End If
                _cache(k) = f
                Return f
            End SyncLock
        End Function

        ' Whether a family is known to carry Korean letters.
        Private Function HasKorean(name As String) As Boolean
            Dim n As String = name.ToLowerInvariant()
            Return n.Contains("nanum") OrElse n.Contains("gothic") OrElse n.Contains("dotum") OrElse n.Contains("gulim") OrElse
                   n.Contains("batang") OrElse n.Contains("malgun") OrElse n.Contains("cjk") OrElse n.Contains(" kr") OrElse
                   n.Contains("baekmuk") OrElse n.Contains("고딕") OrElse n.Contains("돋움") OrElse n.Contains("굴림") OrElse
                   n.Contains("바탕") OrElse n.Contains("명조") OrElse n.Contains("myeongjo")
        End Function

        ''' <summary>A usable font at scale times the size.</summary>
        Friend Function Scaled(font As Font, scale As Single) As Font
            Dim u As Font = Usable(font)
            If Math.Abs(scale - 1.0F) < 0.001F Then Return u
            SyncLock _lock
                Dim k As String = "s|" & u.Name & "|" & (u.SizeInPoints * scale).ToString("0.00", Globalization.CultureInfo.InvariantCulture) & "|" & CInt(u.Style)
                Dim f As Font = Nothing
                If _cache.TryGetValue(k, f) Then Return f
                f = New Font(u.FontFamily, Math.Max(1.0F, u.SizeInPoints * scale), u.Style, GraphicsUnit.Point)
                _cache(k) = f
                Return f
            End SyncLock
        End Function

        ''' <summary>A usable font by family name, size in points and style.</summary>
        Friend Function Make(family As String, size As Single, style As FontStyle) As Font
            Dim f As Font
            Try
                f = New Font(If(String.IsNullOrEmpty(family), Control.DefaultFont.Name, family), Math.Max(1.0F, size), style, GraphicsUnit.Point)
            Catch ex As Exception
                f = New Font(Control.DefaultFont.FontFamily, Math.Max(1.0F, size), style, GraphicsUnit.Point)
            End Try
            Return Usable(f)
        End Function
    End Module

End Namespace
