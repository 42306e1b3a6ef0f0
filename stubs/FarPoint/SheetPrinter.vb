' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Print layout: lays a sheet out on pages with its PrintInfo (header text and its codes, margins,
' orientation, the scale rule, UseMax), paginates by rows, and hands each page to the printer
' stand-in (PngPrinter).

Imports System.Text

Namespace FarPoint.Win.Spread

    Friend Module SheetPrinter

        Private Const PagePlaceholder As Char = ChrW(&HE000)

        Private Class HeaderRun
            Friend Text As String
            Friend Font As Font
        End Class

        Private Class HeaderLine
            Friend ReadOnly Segs As List(Of HeaderRun)() = {New List(Of HeaderRun), New List(Of HeaderRun), New List(Of HeaderRun)}
            Friend DefaultFont As Font
        End Class

        Private Structure FontState
            Dim Name As String
            Dim Size As Single
            Dim Bold As Boolean
            Dim Italic As Boolean
            Dim Underline As Boolean
            Dim Strike As Boolean

            Function ToFont() As Font
                Dim st As FontStyle = FontStyle.Regular
                If Bold Then st = st Or FontStyle.Bold
                If Italic Then st = st Or FontStyle.Italic
                If Underline Then st = st Or FontStyle.Underline
                If Strike Then st = st Or FontStyle.Strikeout
                Return FontTools.Make(Name, Size, st)
            End Function
        End Structure

        ''' <summary>Splits header text into lines of left, centre and right runs; the codes become fonts,
        ''' alignment and line breaks, and /p a page number placeholder.</summary>
        Private Function ParseHeader(text As String, baseFont As Font) As List(Of HeaderLine)
            Dim lines As New List(Of HeaderLine)
            Dim fs As New FontState With {.Name = baseFont.Name, .Size = baseFont.SizeInPoints}
            Dim saved As New Dictionary(Of Char, FontState)
            Dim align As Integer = 0
            Dim line As New HeaderLine()
            Dim buf As New StringBuilder()
            Dim flush As Action = Sub()
                                      If buf.Length > 0 Then
                                          line.Segs(align).Add(New HeaderRun With {.Text = buf.ToString(), .Font = fs.ToFont()})
                                          buf.Clear()
                                      End If
                                  End Sub
            If text Is Nothing Then text = ""
            Dim i As Integer = 0
            While i < text.Length
                Dim ch As Char = text(i)
                If ch <> "/"c OrElse i + 1 >= text.Length Then
                    buf.Append(ch)
                    i += 1
                    Continue While
                End If
                Dim code As Char = Char.ToLowerInvariant(text(i + 1))
                Select Case code
                    Case "/"c
                        buf.Append("/"c)
                        i += 2
                    Case "l"c, "c"c, "r"c
                        flush()
                        align = If(code = "l"c, 0, If(code = "c"c, 1, 2))
                        i += 2
                    Case "n"c
                        flush()
                        line.DefaultFont = fs.ToFont()
                        lines.Add(line)
                        line = New HeaderLine()
                        i += 2
                    ' FarPoint reads /pc as the page count, but here /p takes the page number and
                    ' the c stays as text, so "/pc" prints as "1c" on page 1.
                    Case "p"c
                        buf.Append(PagePlaceholder)
                        i += 2
                    Case "f"c
                        Dim sub1 As Char = If(i + 2 < text.Length, Char.ToLowerInvariant(text(i + 2)), ChrW(0))
                        Dim arg As Char = If(i + 3 < text.Length, text(i + 3), ChrW(0))
                        If (sub1 = "n"c OrElse sub1 = "z"c) AndAlso arg = """"c Then
                            Dim close As Integer = text.IndexOf(""""c, i + 4)
                            If close < 0 Then close = text.Length
                            Dim value As String = text.Substring(i + 4, close - (i + 4))
                            flush()
                            If sub1 = "n"c Then
                                fs.Name = value
                            Else
                                Dim sz As Single
                                If Single.TryParse(value, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, sz) AndAlso sz > 0 Then fs.Size = sz
                            End If
                            i = close + 1
                        ElseIf "biuk".IndexOf(sub1) >= 0 AndAlso Char.IsDigit(arg) Then
                            flush()
                            Dim onOff As Boolean = arg <> "0"c
                            Select Case sub1
                                Case "b"c : fs.Bold = onOff
                                Case "i"c : fs.Italic = onOff
                                Case "u"c : fs.Underline = onOff
                                Case "k"c : fs.Strike = onOff
                            End Select
                            i += 4
                        ElseIf sub1 = "s"c AndAlso Char.IsDigit(arg) Then
                            saved(arg) = fs
                            i += 4
                        ElseIf Char.IsDigit(sub1) Then
                            flush()
                            If saved.ContainsKey(sub1) Then fs = saved(sub1)
                            i += 3
                        Else
                            buf.Append(ch)
                            i += 1
                        End If
                    ' Header codes this stub does not know, such as FarPoint's date and time codes
                    ' /ds, /dl, /ts and /tl, are printed as they stand, slash included.
                    Case Else
                        buf.Append(ch)
                        i += 1
                End Select
            End While
            flush()
            line.DefaultFont = fs.ToFont()
            If line.Segs.Any(Function(sg) sg.Count > 0) Then lines.Add(line)
            Return lines
        End Function

        Private Function RunText(run As HeaderRun, page As Integer) As String
            Return run.Text.Replace(PagePlaceholder.ToString(), page.ToString(Globalization.CultureInfo.InvariantCulture))
        End Function

        Private Function LineHeight(g As Graphics, line As HeaderLine) As Single
            Dim h As Single = line.DefaultFont.GetHeight(g)
            For Each sg As List(Of HeaderRun) In line.Segs
                For Each r As HeaderRun In sg
                    h = Math.Max(h, r.Font.GetHeight(g))
                Next
            Next
            Return h
        End Function

        Private Function RunWidth(g As Graphics, text As String, font As Font) As Single
            If text.Length = 0 Then Return 0
            Using sf As New StringFormat(StringFormat.GenericTypographic)
                sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap
                Return g.MeasureString(text, font, New PointF(0, 0), sf).Width
            End Using
        End Function

        ''' <summary>Draws the header lines into area; returns the height they take.</summary>
        Private Function DrawHeader(g As Graphics, lines As List(Of HeaderLine), area As RectangleF, page As Integer, draw As Boolean) As Single
            Dim y As Single = area.Top
            For Each line As HeaderLine In lines
                Dim lh As Single = LineHeight(g, line)
                If draw Then
                    For s As Integer = 0 To 2
                        Dim runs As List(Of HeaderRun) = line.Segs(s)
                        If runs.Count = 0 Then Continue For
                        Dim texts As List(Of String) = runs.Select(Function(r) RunText(r, page)).ToList()
                        Dim widths As New List(Of Single)
                        For k As Integer = 0 To runs.Count - 1
                            widths.Add(RunWidth(g, texts(k), runs(k).Font))
                        Next
                        Dim total As Single = widths.Sum()
                        Dim x As Single = If(s = 0, area.Left, If(s = 1, area.Left + (area.Width - total) / 2, area.Right - total))
                        Using sf As New StringFormat(StringFormat.GenericTypographic)
                            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap
                            For k As Integer = 0 To runs.Count - 1
                                Dim rh As Single = runs(k).Font.GetHeight(g)
                                g.DrawString(texts(k), runs(k).Font, Brushes.Black, x, y + lh - rh, sf)
                                x += widths(k)
                            Next
                        End Using
                    Next
                End If
                y += lh
            Next
            Return y - area.Top
        End Function

        ''' <summary>Prints the sheet; returns the PNG files written.</summary>
        Friend Function Print(sheet As SheetView) As List(Of String)
            ' PrintInfo.PrintType is never read, so every page is printed whatever it asks for.
            ' FarPoint can print only the current page, a page range or a cell range.
            Dim pi As PrintInfo = sheet.PrintInfo
            Dim dev As New PngPrinter(pi.Orientation <> PrintOrientation.Portrait, sheet.SheetName)
            Dim dpi As Single = PngPrinter.Dpi
            Dim k As Single = dpi / 96.0F
            Dim m As PrintMargin = pi.Margin
            Dim area As New RectangleF(m.Left * dpi / 100.0F, m.Top * dpi / 100.0F,
                                       dev.PageWidth - (m.Left + m.Right) * dpi / 100.0F,
                                       dev.PageHeight - (m.Top + m.Bottom) * dpi / 100.0F)

            ' What to print: visible rows and columns, up to the last data when UseMax is set.
            Dim rowEnd As Integer = sheet.RowCount
            Dim colEnd As Integer = sheet.ColumnCount
            If pi.UseMax Then
                rowEnd = Math.Min(rowEnd, sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1)
                colEnd = Math.Min(colEnd, sheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1)
            End If
            Dim cols As New List(Of Integer)
            For c As Integer = 0 To colEnd - 1
                If sheet.Columns.IsVisible(c) AndAlso sheet.Columns.WidthOf(c) > 0 Then cols.Add(c)
            Next
            Dim rows As New List(Of Integer)
            For r As Integer = 0 To rowEnd - 1
                If sheet.Rows.IsVisible(r) AndAlso sheet.Rows.HeightOf(r) > 0 Then rows.Add(r)
            Next
            Dim rowHeaderW As Single = If(sheet.RowHeader.Visible, sheet.RowHeader.Columns.WidthOf(0), 0)
            Dim totalW As Single = rowHeaderW + cols.Sum(Function(c) sheet.Columns.WidthOf(c))

            ' The scale rule: shrink step by step until the sheet fits the page width.
            Dim scale As Single = 1.0F
            If pi.UseSmartPrint Then
                For Each rule As Object In pi.SmartPrintRules
                    Dim sr As ScaleRule = TryCast(rule, ScaleRule)
                    If sr Is Nothing Then Continue For
                    ' Each ScaleRule found overwrites scale, so the last one wins. Its ResetMode
                    ' is ignored, as are SmartPrintPagesWide and SmartPrintPagesTall, and only the
                    ' page width is checked, never the height.
                    scale = sr.FromFactor
                    Dim stepSize As Single = Math.Max(0.001F, Math.Abs(sr.StepSize))
                    While totalW * k * scale > area.Width AndAlso scale - stepSize >= sr.ToFactor - 0.0001F
                        scale -= stepSize
                    End While
                Next
            End If
            Dim f As Single = k * scale

            Dim headerLines As List(Of HeaderLine) = ParseHeader(pi.Header, sheet.BaseFont)
            Dim hasPageCode As Boolean = (If(pi.Header, "")).Replace("//", "").IndexOf("/p", StringComparison.OrdinalIgnoreCase) >= 0
            Dim footerFont As Font = FontTools.Make(sheet.BaseFont.Name, 9, FontStyle.Regular)

            Dim headerH As Single
            Dim footerH As Single
            Using measureBmp As New Bitmap(1, 1)
                measureBmp.SetResolution(dpi, dpi)
                Using mg As Graphics = Graphics.FromImage(measureBmp)
                    mg.PageUnit = GraphicsUnit.Pixel
                    headerH = DrawHeader(mg, headerLines, area, 1, False)
                    footerH = If(hasPageCode, 0, footerFont.GetHeight(mg) + 4)
                End Using
            End Using
            If headerH > 0 Then headerH += 6

            ' Column captions printed on every page.
            Dim capRows As New List(Of Integer)
            If sheet.ColumnHeader.Visible Then
                For hr As Integer = 0 To sheet.ColumnHeader.RowCount - 1
                    If sheet.ColumnHeader.Rows.IsVisible(hr) Then capRows.Add(hr)
                Next
            End If
            Dim capH As Single = capRows.Sum(Function(hr) sheet.ColumnHeader.Rows.HeightOf(hr) * f)

            ' Paginate by rows.
            Dim bodyTop As Single = area.Top + headerH + capH
            Dim bodyRoom As Single = Math.Max(1, area.Bottom - footerH - bodyTop)
            Dim pages As New List(Of List(Of Integer))
            Dim cur As New List(Of Integer)
            Dim used As Single = 0
            For Each r As Integer In rows
                Dim h As Single = sheet.Rows.HeightOf(r) * f
                If cur.Count > 0 AndAlso used + h > bodyRoom Then
                    pages.Add(cur)
                    cur = New List(Of Integer)
                    used = 0
                End If
                cur.Add(r)
                used += h
            Next
            If cur.Count > 0 OrElse pages.Count = 0 Then pages.Add(cur)

            For p As Integer = 0 To pages.Count - 1
                Dim g As Graphics = dev.StartPage()
                Dim pageNo As Integer = p + 1
                DrawHeader(g, headerLines, area, pageNo, True)

                Dim colBand As New Band()
                Dim x As Single = area.Left + rowHeaderW * f
                For Each c As Integer In cols
                    Dim w As Single = sheet.Columns.WidthOf(c) * f
                    colBand.Add(c, x, w)
                    x += w
                Next
                Dim st As Drawing2D.GraphicsState = g.Save()
                ' Columns that do not fit the page width are cut off by this clip rather than
                ' carried onto further pages across, as FarPoint does.
                g.SetClip(area)
                If capRows.Count > 0 Then
                    Dim capBand As New Band()
                    Dim cy As Single = area.Top + headerH
                    For Each hr As Integer In capRows
                        Dim h As Single = sheet.ColumnHeader.Rows.HeightOf(hr) * f
                        capBand.Add(hr, cy, h)
                        cy += h
                    Next
                    SheetRenderer.DrawCells(g, sheet, capBand, colBand, True, scale, Color.White)
                End If
                Dim rowBand As New Band()
                Dim y As Single = bodyTop
                For Each r As Integer In pages(p)
                    Dim h As Single = sheet.Rows.HeightOf(r) * f
                    rowBand.Add(r, y, h)
                    y += h
                Next
                SheetRenderer.DrawCells(g, sheet, rowBand, colBand, False, scale, Color.White)
                If rowHeaderW > 0 Then
                    Dim rf As Font = FontTools.Scaled(sheet.BaseFont, scale)
                    For i As Integer = 0 To rowBand.Count - 1
                        Dim rect As New RectangleF(area.Left, rowBand.Starts(i), rowHeaderW * f, rowBand.Sizes(i))
                        g.FillRectangle(New SolidBrush(Color.FromArgb(240, 240, 240)), rect)
                        g.DrawRectangle(Pens.Gray, rect.X, rect.Y, rect.Width, rect.Height)
                        SheetRenderer.DrawText(g, CStr(rowBand.Indices(i) + 1), rf, Color.Black, rect, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False)
                    Next
                End If
                g.Restore(st)
                ' When the header has no /p code, this stub adds its own "- n -" page number at
                ' the foot. FarPoint prints a footer only from the footer text it is given.
                If Not hasPageCode Then
                    Dim txt As String = "- " & pageNo.ToString(Globalization.CultureInfo.InvariantCulture) & " -"
                    Dim fr As New RectangleF(area.Left, area.Bottom - footerH, area.Width, footerH)
                    SheetRenderer.DrawText(g, txt, footerFont, Color.Black, fr, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False)
                End If
                dev.EndPage()
            Next
            Return dev.Files
        End Function

    End Module

End Namespace
