' Stand-in for FarPoint Spread for WinForms (written for jalveNex, not the vendor's code).
' Serializer: writes a SheetView to XML and reads it back (sheet name, counts, visibility, column
' captions, widths, row heights and the cells' values with their types).

Imports System.Globalization
Imports System.Xml
Imports FarPoint.Win.Spread

Namespace FarPoint.Win

    Public NotInheritable Class Serializer
        Private Sub New()
        End Sub

        ''' <summary>The XML of obj (a SheetView) inside an element called name.</summary>
        Public Shared Function GetObjectXml(obj As Object, name As String) As String
            Dim sheet As SheetView = TryCast(obj, SheetView)
            ' Only a SheetView is accepted here. FarPoint's Serializer also writes other Spread
            ' objects that support its XML serialization.
            If sheet Is Nothing Then Throw New NotSupportedException("Only a SheetView can be serialized.")
            Dim doc As New XmlDocument()
            ' The XML layout is this stub's own. It keeps only the sheet name, counts, visibility,
            ' sizes, spans and raw cell values, far less than FarPoint writes, so XML from
            ' FarPoint will not load here.
            Dim root As XmlElement = doc.CreateElement(XmlConvert.EncodeLocalName(If(String.IsNullOrEmpty(name), "SheetView", name)))
            doc.AppendChild(root)
            Dim sv As XmlElement = doc.CreateElement("SheetView")
            root.AppendChild(sv)
            sv.SetAttribute("SheetName", sheet.SheetName)
            sv.SetAttribute("RowCount", sheet.RowCount.ToString(CultureInfo.InvariantCulture))
            sv.SetAttribute("ColumnCount", sheet.ColumnCount.ToString(CultureInfo.InvariantCulture))
            sv.SetAttribute("Visible", XmlConvert.ToString(sheet.Visible))
            sv.SetAttribute("HeaderRowCount", sheet.ColumnHeader.RowCount.ToString(CultureInfo.InvariantCulture))
            sv.SetAttribute("HeaderVisible", XmlConvert.ToString(sheet.ColumnHeader.Visible))
            sv.SetAttribute("RowHeaderVisible", XmlConvert.ToString(sheet.RowHeader.Visible))

            For c As Integer = 0 To sheet.ColumnCount - 1
                Dim col As Column = sheet.Columns.Find(c)
                If col Is Nothing Then Continue For
                Dim e As XmlElement = doc.CreateElement("Column")
                e.SetAttribute("Index", c.ToString(CultureInfo.InvariantCulture))
                e.SetAttribute("Width", XmlConvert.ToString(col.Width))
                e.SetAttribute("Visible", XmlConvert.ToString(col.Visible))
                sv.AppendChild(e)
            Next
            For Each row As Row In sheet.Rows.All.OrderBy(Function(x) x.Index)
                If row.Index >= sheet.RowCount Then Continue For
                Dim e As XmlElement = doc.CreateElement("Row")
                e.SetAttribute("Index", row.Index.ToString(CultureInfo.InvariantCulture))
                e.SetAttribute("Height", XmlConvert.ToString(row.Height))
                e.SetAttribute("Visible", XmlConvert.ToString(row.Visible))
                sv.AppendChild(e)
            Next
            WriteCells(doc, sv, "HeaderCell", sheet.ColumnHeader.Cells, sheet.ColumnHeader.RowCount, sheet.ColumnCount)
            WriteCells(doc, sv, "Cell", sheet.Cells, sheet.RowCount, sheet.ColumnCount)

            Using sw As New IO.StringWriter(CultureInfo.InvariantCulture)
                Using xw As XmlWriter = XmlWriter.Create(sw, New XmlWriterSettings With {.Indent = True, .OmitXmlDeclaration = True})
                    doc.WriteTo(xw)
                End Using
                Return sw.ToString()
            End Using
        End Function

        Private Shared Sub WriteCells(doc As XmlDocument, parent As XmlElement, tag As String, cells As Cells, rowLimit As Integer, colLimit As Integer)
            For Each cl As Cell In cells.All.OrderBy(Function(x) x.RowIndex).ThenBy(Function(x) x.ColumnIndex)
                If cl.RowIndex >= rowLimit OrElse cl.ColumnIndex >= colLimit Then Continue For
                Dim v As Object = cl.RawValue
                If v Is Nothing AndAlso cl.RowSpan = 1 AndAlso cl.ColumnSpan = 1 Then Continue For
                Dim e As XmlElement = doc.CreateElement(tag)
                e.SetAttribute("Row", cl.RowIndex.ToString(CultureInfo.InvariantCulture))
                e.SetAttribute("Column", cl.ColumnIndex.ToString(CultureInfo.InvariantCulture))
                If cl.RowSpan > 1 Then e.SetAttribute("RowSpan", cl.RowSpan.ToString(CultureInfo.InvariantCulture))
                If cl.ColumnSpan > 1 Then e.SetAttribute("ColumnSpan", cl.ColumnSpan.ToString(CultureInfo.InvariantCulture))
                If v IsNot Nothing Then
                    e.SetAttribute("Type", TypeName(v))
                    e.InnerText = ValueText(v)
                End If
                parent.AppendChild(e)
            Next
        End Sub

        Private Shared Function TypeName(v As Object) As String
            If TypeOf v Is DBNull Then Return "DBNull"
            Return v.GetType().Name
        End Function

        Private Shared Function ValueText(v As Object) As String
            If TypeOf v Is DBNull Then Return ""
            If TypeOf v Is Date Then Return CDate(v).ToString("o", CultureInfo.InvariantCulture)
            If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
            Return v.ToString()
        End Function

        Private Shared Function ParseValue(typeName As String, text As String) As Object
            Dim ic As CultureInfo = CultureInfo.InvariantCulture
            Select Case typeName
                Case "DBNull" : Return DBNull.Value
                Case "String" : Return text
                Case "Boolean" : Return Boolean.Parse(text)
                Case "Int16" : Return Short.Parse(text, ic)
                Case "Int32" : Return Integer.Parse(text, ic)
                Case "Int64" : Return Long.Parse(text, ic)
                Case "Byte" : Return Byte.Parse(text, ic)
                Case "Single" : Return Single.Parse(text, NumberStyles.Float, ic)
                Case "Double" : Return Double.Parse(text, NumberStyles.Float, ic)
                Case "Decimal" : Return Decimal.Parse(text, NumberStyles.Number, ic)
                Case "DateTime" : Return DateTime.Parse(text, ic, DateTimeStyles.RoundtripKind)
                Case "Char" : Return If(text.Length > 0, text(0), ChrW(0))
                Case Else : Return text
            End Select
        End Function

        ''' <summary>Reads back what GetObjectXml wrote: a new object of type (a SheetView).</summary>
        Public Shared Function LoadObjectXml(type As Type, xml As String, name As String) As Object
            If type Is Nothing Then Throw New ArgumentNullException(NameOf(type))
            ' Reading back is likewise limited to SheetView and to the layout GetObjectXml writes.
            If Not GetType(SheetView).IsAssignableFrom(type) Then Throw New NotSupportedException("Only a SheetView can be deserialized.")
            Dim doc As New XmlDocument()
            doc.LoadXml(xml)
            Dim root As XmlElement = doc.DocumentElement
            Dim wanted As String = XmlConvert.EncodeLocalName(If(String.IsNullOrEmpty(name), "SheetView", name))
            If root Is Nothing OrElse root.Name <> wanted Then Throw New ArgumentException("The XML holds no object called " & name & ".")
            Dim sv As XmlElement = TryCast(root.SelectSingleNode("SheetView"), XmlElement)
            If sv Is Nothing Then Throw New ArgumentException("The XML holds no SheetView.")

            Dim sheet As SheetView = CType(Activator.CreateInstance(type), SheetView)
            Dim ic As CultureInfo = CultureInfo.InvariantCulture
            sheet.SheetName = sv.GetAttribute("SheetName")
            sheet.ColumnHeader.RowCount = Integer.Parse(sv.GetAttribute("HeaderRowCount"), ic)
            sheet.ColumnCount = Integer.Parse(sv.GetAttribute("ColumnCount"), ic)
            sheet.RowCount = Integer.Parse(sv.GetAttribute("RowCount"), ic)
            sheet.Visible = XmlConvert.ToBoolean(sv.GetAttribute("Visible"))
            sheet.ColumnHeader.Visible = XmlConvert.ToBoolean(sv.GetAttribute("HeaderVisible"))
            sheet.RowHeader.Visible = XmlConvert.ToBoolean(sv.GetAttribute("RowHeaderVisible"))

            For Each e As XmlElement In sv.ChildNodes.OfType(Of XmlElement)()
                Select Case e.Name
                    Case "Column"
                        Dim col As Column = sheet.Columns(Integer.Parse(e.GetAttribute("Index"), ic))
                        col.Width = XmlConvert.ToSingle(e.GetAttribute("Width"))
                        col.Visible = XmlConvert.ToBoolean(e.GetAttribute("Visible"))
                    Case "Row"
                        Dim row As Row = sheet.Rows(Integer.Parse(e.GetAttribute("Index"), ic))
                        row.Height = XmlConvert.ToSingle(e.GetAttribute("Height"))
                        row.Visible = XmlConvert.ToBoolean(e.GetAttribute("Visible"))
                    Case "Cell", "HeaderCell"
                        Dim cells As Cells = If(e.Name = "Cell", sheet.Cells, sheet.ColumnHeader.Cells)
                        Dim cl As Cell = cells.Get(Integer.Parse(e.GetAttribute("Row"), ic), Integer.Parse(e.GetAttribute("Column"), ic))
                        If e.HasAttribute("RowSpan") Then cl.RowSpan = Integer.Parse(e.GetAttribute("RowSpan"), ic)
                        If e.HasAttribute("ColumnSpan") Then cl.ColumnSpan = Integer.Parse(e.GetAttribute("ColumnSpan"), ic)
                        If e.HasAttribute("Type") Then cl.SetRawValue(ParseValue(e.GetAttribute("Type"), e.InnerText))
                End Select
            Next
            Return sheet
        End Function
    End Class

End Namespace
