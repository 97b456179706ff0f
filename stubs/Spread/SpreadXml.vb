' Stand-in for the spreadsheet control's file format (FpSpread.Save/Open): the stand-in's own plain XML of sheets, cells, styles, spans and sizes.
Imports System.IO
Imports System.Globalization
Imports System.Reflection
Imports System.Xml.Linq
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Friend Module SpreadXml
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

#Region "Values"
        Private Function ColorText(c As Color) As String
            Return If(c = Color.Empty, "", c.ToArgb().ToString("X8"))
        End Function
        Private Function ParseColor(s As String) As Color
            If String.IsNullOrEmpty(s) Then Return Color.Empty
            Return Color.FromArgb(Integer.Parse(s, NumberStyles.HexNumber))
        End Function
        Private Function FontText(f As Font) As String
            Return String.Join("|", f.FontFamily.Name, f.Size.ToString(Inv), CInt(f.Style).ToString(Inv), CInt(f.Unit).ToString(Inv), f.GdiCharSet.ToString(Inv))
        End Function
        Private Function ParseFont(s As String) As Font
            Dim p = s.Split("|"c)
            Return New Font(p(0), Single.Parse(p(1), Inv), CType(Integer.Parse(p(2), Inv), FontStyle), CType(Integer.Parse(p(3), Inv), GraphicsUnit), Byte.Parse(p(4), Inv))
        End Function
        Private Function ImageText(img As Image) As String
            Using ms As New MemoryStream
                Using bmp As New Bitmap(img)
                    bmp.Save(ms, Imaging.ImageFormat.Png)
                End Using
                Return Convert.ToBase64String(ms.ToArray())
            End Using
        End Function
        Private Function ParseImage(s As String) As Image
            Using ms As New MemoryStream(Convert.FromBase64String(s))
                Using img = Image.FromStream(ms)
                    Return New Bitmap(img)
                End Using
            End Using
        End Function

        ''' <summary>Writes a value with its kind (s, d, i, l, m, b, t, img, c) into attributes name and name-t.</summary>
        Private Sub PutValue(x As XElement, name As String, v As Object)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return
            Dim kind As String, text As String
            Select Case True
                Case TypeOf v Is String : kind = "s" : text = CStr(v)
                Case TypeOf v Is Double, TypeOf v Is Single : kind = "d" : text = Convert.ToDouble(v).ToString("R", Inv)
                Case TypeOf v Is Integer, TypeOf v Is Short, TypeOf v Is Byte : kind = "i" : text = Convert.ToInt32(v).ToString(Inv)
                Case TypeOf v Is Long : kind = "l" : text = CLng(v).ToString(Inv)
                Case TypeOf v Is Decimal : kind = "m" : text = CDec(v).ToString(Inv)
                Case TypeOf v Is Boolean : kind = "b" : text = If(CBool(v), "1", "0")
                Case TypeOf v Is Date : kind = "t" : text = CDate(v).ToString("o", Inv)
                Case TypeOf v Is Image : kind = "img" : text = ImageText(CType(v, Image))
                Case TypeOf v Is Color : kind = "c" : text = CType(v, Color).ToArgb().ToString("X8")
                Case Else : kind = "s" : text = Convert.ToString(v, Inv)
            End Select
            x.SetAttributeValue(name, text)
            If kind <> "s" Then x.SetAttributeValue(name & "-t", kind)
        End Sub

        Private Function GetValue(x As XElement, name As String) As Object
            Dim a = x.Attribute(name)
            If a Is Nothing Then Return Nothing
            Dim text = a.Value
            Select Case CStr(x.Attribute(name & "-t"))
                Case "d" : Return Double.Parse(text, Inv)
                Case "i" : Return Integer.Parse(text, Inv)
                Case "l" : Return Long.Parse(text, Inv)
                Case "m" : Return Decimal.Parse(text, Inv)
                Case "b" : Return text = "1"
                Case "t" : Return Date.Parse(text, Inv, DateTimeStyles.RoundtripKind)
                Case "img" : Return ParseImage(text)
                Case "c" : Return Color.FromArgb(Integer.Parse(text, NumberStyles.HexNumber))
                Case Else : Return text
            End Select
        End Function
#End Region

#Region "Objects (cell types, pictures)"
        ''' <summary>Writes an object's simple read/write properties as attributes, images and nested objects as children.</summary>
        Private Function ObjectElement(tag As String, o As Object) As XElement
            Dim x As New XElement(tag, New XAttribute("type", o.GetType().FullName))
            For Each p In o.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If p.GetIndexParameters().Length > 0 OrElse Not p.CanRead Then Continue For
                Dim v = p.GetValue(o)
                If v Is Nothing Then Continue For
                Dim t = p.PropertyType
                If t Is GetType(String()) Then
                    Dim list As New XElement("list", New XAttribute("name", p.Name))
                    For Each s In CType(v, String())
                        list.Add(New XElement("item", s))
                    Next
                    x.Add(list)
                ElseIf GetType(IEnumerable(Of GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry)).IsAssignableFrom(t) Then
                    For Each k In CType(v, IEnumerable(Of GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry))
                        x.Add(New XElement("shortcut", New XAttribute("name", p.Name), New XAttribute("key", CInt(k.Key)), New XAttribute("action", k.Action)))
                    Next
                ElseIf Not p.CanWrite Then
                    Continue For
                ElseIf t Is GetType(Color) Then
                    x.SetAttributeValue(p.Name, ColorText(CType(v, Color)))
                ElseIf t Is GetType(Font) Then
                    x.SetAttributeValue(p.Name, FontText(CType(v, Font)))
                ElseIf GetType(Image).IsAssignableFrom(t) Then
                    x.Add(New XElement("image", New XAttribute("name", p.Name), ImageText(CType(v, Image))))
                ElseIf t.IsEnum Then
                    x.SetAttributeValue(p.Name, CInt(v).ToString(Inv))
                ElseIf t.IsPrimitive OrElse t Is GetType(String) OrElse t Is GetType(Decimal) Then
                    x.SetAttributeValue(p.Name, Convert.ToString(v, Inv))
                ElseIf t.Assembly Is GetType(SpreadXml).Assembly Then
                    Dim child = ObjectElement("object", v)
                    child.SetAttributeValue("name", p.Name)
                    x.Add(child)
                End If
            Next
            Return x
        End Function

        Private Function ReadObject(x As XElement) As Object
            Dim t = GetType(SpreadXml).Assembly.GetType(CStr(x.Attribute("type")))
            If t Is Nothing Then Return Nothing
            Dim o = If(t.GetConstructor(Type.EmptyTypes) IsNot Nothing, Activator.CreateInstance(t), Runtime.Serialization.FormatterServices.GetUninitializedObject(t))
            For Each a In x.Attributes()
                Dim p = t.GetProperty(a.Name.LocalName)
                If p Is Nothing OrElse Not p.CanWrite Then Continue For
                Dim pt = p.PropertyType
                If pt Is GetType(Color) Then
                    p.SetValue(o, ParseColor(a.Value))
                ElseIf pt Is GetType(Font) Then
                    p.SetValue(o, ParseFont(a.Value))
                ElseIf pt.IsEnum Then
                    p.SetValue(o, [Enum].ToObject(pt, Integer.Parse(a.Value, Inv)))
                Else
                    p.SetValue(o, Convert.ChangeType(a.Value, pt, Inv))
                End If
            Next
            For Each c In x.Elements()
                Dim p = t.GetProperty(CStr(c.Attribute("name")))
                If p Is Nothing Then Continue For
                Select Case c.Name.LocalName
                    Case "list" : If p.CanWrite Then p.SetValue(o, c.Elements("item").Select(Function(i) i.Value).ToArray())
                    Case "image" : If p.CanWrite Then p.SetValue(o, ParseImage(c.Value))
                    Case "object" : If p.CanWrite Then p.SetValue(o, ReadObject(c))
                    Case "shortcut"
                        CType(p.GetValue(o), GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionary).Add(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(CType(CInt(c.Attribute("key")), Keys), CStr(c.Attribute("action"))))
                End Select
            Next
            Return o
        End Function
#End Region

#Region "Cells"
        Private Function BorderElement(b As FarPoint.Win.ComplexBorder) As XElement
            Dim x As New XElement("border")
            For Each pair In {("left", b.Left), ("top", b.Top), ("right", b.Right), ("bottom", b.Bottom)}
                If pair.Item2 IsNot Nothing Then x.Add(New XElement(pair.Item1, New XAttribute("style", CInt(pair.Item2.Style)), New XAttribute("color", ColorText(pair.Item2.Color))))
            Next
            Return x
        End Function

        Private Function ReadBorder(x As XElement) As FarPoint.Win.ComplexBorder
            Dim side = Function(n As String) As FarPoint.Win.ComplexBorderSide
                           Dim e = x.Element(n)
                           If e Is Nothing Then Return Nothing
                           Return New FarPoint.Win.ComplexBorderSide(CType(CInt(e.Attribute("style")), FarPoint.Win.ComplexBorderSideStyle), ParseColor(CStr(e.Attribute("color"))))
                       End Function
            Return New FarPoint.Win.ComplexBorder(side("left"), side("top"), side("right"), side("bottom"))
        End Function

        Private Sub WriteData(x As XElement, d As CellData, dataOnly As Boolean)
            PutValue(x, "value", d.Value)
            If Not String.IsNullOrEmpty(d.Formula) Then x.SetAttributeValue("formula", d.Formula)
            PutValue(x, "tag", d.Tag)
            If dataOnly Then Return
            If Not String.IsNullOrEmpty(d.Note) Then x.SetAttributeValue("note", d.Note)
            If d.Locked.HasValue Then x.SetAttributeValue("locked", If(d.Locked.Value, "1", "0"))
            If d.CanFocus.HasValue Then x.SetAttributeValue("canfocus", If(d.CanFocus.Value, "1", "0"))
            If d.Font IsNot Nothing Then x.SetAttributeValue("font", FontText(d.Font))
            If d.BackColor <> Color.Empty Then x.SetAttributeValue("back", ColorText(d.BackColor))
            If d.ForeColor <> Color.Empty Then x.SetAttributeValue("fore", ColorText(d.ForeColor))
            If d.HAlign.HasValue Then x.SetAttributeValue("halign", CInt(d.HAlign.Value))
            If d.VAlign.HasValue Then x.SetAttributeValue("valign", CInt(d.VAlign.Value))
            If d.Padding IsNot Nothing Then x.SetAttributeValue("padding", String.Join(",", d.Padding.Left, d.Padding.Top, d.Padding.Right, d.Padding.Bottom))
            If d.Size >= 0 Then x.SetAttributeValue("size", d.Size.ToString(Inv))
            If Not d.Visible Then x.SetAttributeValue("visible", "0")
            If d.Label IsNot Nothing Then x.SetAttributeValue("label", d.Label)
            If Not d.Resizable Then x.SetAttributeValue("resizable", "0")
            If d.PageBreak Then x.SetAttributeValue("pagebreak", "1")
            If d.CellType IsNot Nothing Then x.Add(ObjectElement("celltype", d.CellType))
            If d.Border IsNot Nothing Then x.Add(BorderElement(d.Border))
        End Sub

        Private Function ReadData(x As XElement) As CellData
            Dim d As New CellData
            d.Value = GetValue(x, "value")
            d.Formula = CStr(x.Attribute("formula"))
            d.Tag = GetValue(x, "tag")
            d.Note = CStr(x.Attribute("note"))
            If x.Attribute("locked") IsNot Nothing Then d.Locked = CStr(x.Attribute("locked")) = "1"
            If x.Attribute("canfocus") IsNot Nothing Then d.CanFocus = CStr(x.Attribute("canfocus")) = "1"
            If x.Attribute("font") IsNot Nothing Then d.Font = ParseFont(CStr(x.Attribute("font")))
            d.BackColor = ParseColor(CStr(x.Attribute("back")))
            d.ForeColor = ParseColor(CStr(x.Attribute("fore")))
            If x.Attribute("halign") IsNot Nothing Then d.HAlign = CType(CInt(x.Attribute("halign")), CellHorizontalAlignment)
            If x.Attribute("valign") IsNot Nothing Then d.VAlign = CType(CInt(x.Attribute("valign")), CellVerticalAlignment)
            If x.Attribute("padding") IsNot Nothing Then
                Dim p = CStr(x.Attribute("padding")).Split(","c).Select(Function(s) Integer.Parse(s, Inv)).ToArray()
                d.Padding = New CellPadding(p(0), p(1), p(2), p(3))
            End If
            If x.Attribute("size") IsNot Nothing Then d.Size = Single.Parse(CStr(x.Attribute("size")), Inv)
            d.Visible = CStr(x.Attribute("visible")) <> "0"
            d.Label = CStr(x.Attribute("label"))
            d.Resizable = CStr(x.Attribute("resizable")) <> "0"
            d.PageBreak = CStr(x.Attribute("pagebreak")) = "1"
            Dim ct = x.Element("celltype")
            If ct IsNot Nothing Then d.CellType = TryCast(ReadObject(ct), ICellType)
            Dim b = x.Element("border")
            If b IsNot Nothing Then d.Border = ReadBorder(b)
            Return d
        End Function

        Private Function AreaElement(kind As String, a As SheetArea, dataOnly As Boolean) As XElement
            Dim x As New XElement("area", New XAttribute("kind", kind), New XAttribute("rows", a.OwnRowCount), New XAttribute("cols", a.OwnColCount))
            If Not dataOnly Then
                If a.RowOwner Is a Then
                    Dim dr As New XElement("defrow") : WriteData(dr, a.DefaultRow, False) : x.Add(dr)
                    For Each kv In a.RowMap.OrderBy(Function(k) k.Key)
                        Dim e As New XElement("row", New XAttribute("i", kv.Key)) : WriteData(e, kv.Value, False) : x.Add(e)
                    Next
                End If
                If a.ColOwner Is a Then
                    Dim dc As New XElement("defcol") : WriteData(dc, a.DefaultCol, False) : x.Add(dc)
                    For Each kv In a.ColMap.OrderBy(Function(k) k.Key)
                        Dim e As New XElement("col", New XAttribute("i", kv.Key)) : WriteData(e, kv.Value, False) : x.Add(e)
                    Next
                End If
                For Each s In a.Spans
                    x.Add(New XElement("span", New XAttribute("r", s.Row), New XAttribute("c", s.Column), New XAttribute("rc", s.RowCount), New XAttribute("cc", s.ColumnCount)))
                Next
            End If
            For Each kv In a.CellMap.OrderBy(Function(k) k.Key)
                Dim e As New XElement("cell", New XAttribute("r", CInt(kv.Key >> 32)), New XAttribute("c", CInt(CUInt(kv.Key And &HFFFFFFFFL))))
                WriteData(e, kv.Value, dataOnly)
                If e.HasAttributes AndAlso e.Attributes().Count() > 2 OrElse e.HasElements Then x.Add(e)
            Next
            Return x
        End Function

        Private Sub ReadArea(x As XElement, a As SheetArea)
            a.Clear()
            a.OwnRowCount = CInt(x.Attribute("rows"))
            a.OwnColCount = CInt(x.Attribute("cols"))
            If x.Element("defrow") IsNot Nothing Then a.DefaultRow = ReadData(x.Element("defrow"))
            If x.Element("defcol") IsNot Nothing Then a.DefaultCol = ReadData(x.Element("defcol"))
            For Each e In x.Elements("row")
                a.RowMap(CInt(e.Attribute("i"))) = ReadData(e)
            Next
            For Each e In x.Elements("col")
                a.ColMap(CInt(e.Attribute("i"))) = ReadData(e)
            Next
            For Each e In x.Elements("span")
                a.Spans.Add(New CellRange(CInt(e.Attribute("r")), CInt(e.Attribute("c")), CInt(e.Attribute("rc")), CInt(e.Attribute("cc"))))
            Next
            For Each e In x.Elements("cell")
                a.CellMap(SheetArea.Key(CInt(e.Attribute("r")), CInt(e.Attribute("c")))) = ReadData(e)
            Next
        End Sub
#End Region

#Region "Sheets"
        Friend Function SheetElement(sv As SheetView, dataOnly As Boolean) As XElement
            Dim x As New XElement("sheet",
                New XAttribute("name", sv.SheetName),
                New XAttribute("activeRow", sv.ActiveRowIndex), New XAttribute("activeCol", sv.ActiveColumnIndex),
                New XAttribute("protect", If(sv.Protect, "1", "0")),
                New XAttribute("reference", CInt(sv.ReferenceStyle)),
                New XAttribute("operation", CInt(sv.OperationMode)),
                New XAttribute("selectionUnit", CInt(sv.SelectionUnit)),
                New XAttribute("selectionPolicy", CInt(sv.SelectionPolicy)),
                New XAttribute("gray", ColorText(sv.GrayAreaBackColor)),
                New XAttribute("rowHeader", If(sv.RowHeader.Visible, "1", "0")),
                New XAttribute("colHeader", If(sv.ColumnHeader.Visible, "1", "0")),
                New XAttribute("colHeaderAuto", CInt(sv.ColumnHeader.AutoText)),
                New XAttribute("rowHeaderAuto", CInt(sv.RowHeader.AutoText)),
                New XAttribute("frozenRows", sv.FrozenRowCount))
            If sv.HorizontalGridLine IsNot Nothing Then x.SetAttributeValue("gridH", CInt(sv.HorizontalGridLine.Type) & "," & ColorText(sv.HorizontalGridLine.Color))
            If sv.VerticalGridLine IsNot Nothing Then x.SetAttributeValue("gridV", CInt(sv.VerticalGridLine.Type) & "," & ColorText(sv.VerticalGridLine.Color))
            x.Add(ObjectElement("defaultStyle", sv.DefaultStyle))
            x.Add(ObjectElement("printInfo", sv.PrintInfo))
            x.Add(AreaElement("data", sv.DataArea, dataOnly))
            x.Add(AreaElement("colheader", sv.ColumnHeaderArea, dataOnly))
            x.Add(AreaElement("rowheader", sv.RowHeaderArea, dataOnly))
            x.Add(AreaElement("colfooter", sv.ColumnFooterArea, dataOnly))
            Return x
        End Function

        Private Function ParseGrid(s As String) As GridLine
            If String.IsNullOrEmpty(s) Then Return Nothing
            Dim p = s.Split(","c)
            Return New GridLine(CType(CInt(p(0)), GridLineType), ParseColor(p(1)))
        End Function

        Friend Sub ReadSheet(x As XElement, sv As SheetView)
            sv.BeginInit()
            Try
                sv.SheetName = CStr(x.Attribute("name"))
                sv.Protect = CStr(x.Attribute("protect")) <> "0"
                sv.ReferenceStyle = CType(CInt(x.Attribute("reference")), ReferenceStyle)
                sv.OperationMode = CType(CInt(x.Attribute("operation")), OperationMode)
                sv.SelectionUnit = CType(CInt(x.Attribute("selectionUnit")), SelectionUnit)
                sv.SelectionPolicy = CType(CInt(x.Attribute("selectionPolicy")), SelectionPolicy)
                sv.GrayAreaBackColor = ParseColor(CStr(x.Attribute("gray")))
                sv.RowHeader.Visible = CStr(x.Attribute("rowHeader")) <> "0"
                sv.ColumnHeader.Visible = CStr(x.Attribute("colHeader")) <> "0"
                sv.ColumnHeader.AutoText = CType(CInt(x.Attribute("colHeaderAuto")), HeaderAutoText)
                sv.RowHeader.AutoText = CType(CInt(x.Attribute("rowHeaderAuto")), HeaderAutoText)
                sv.FrozenRowCount = CInt(x.Attribute("frozenRows"))
                sv.HorizontalGridLine = ParseGrid(CStr(x.Attribute("gridH")))
                sv.VerticalGridLine = ParseGrid(CStr(x.Attribute("gridV")))
                Dim ds = TryCast(ReadObject(x.Element("defaultStyle")), NamedStyle)
                If ds IsNot Nothing Then sv.DefaultStyle = ds
                Dim pi = TryCast(ReadObject(x.Element("printInfo")), PrintInfo)
                If pi IsNot Nothing Then sv.PrintInfo = pi
                For Each a In x.Elements("area")
                    Select Case CStr(a.Attribute("kind"))
                        Case "data" : ReadArea(a, sv.DataArea)
                        Case "colheader" : ReadArea(a, sv.ColumnHeaderArea)
                        Case "rowheader" : ReadArea(a, sv.RowHeaderArea)
                        Case "colfooter" : ReadArea(a, sv.ColumnFooterArea)
                    End Select
                Next
                sv.SetActiveCell(CInt(x.Attribute("activeRow")), CInt(x.Attribute("activeCol")))
            Finally
                sv.EndInit()
            End Try
        End Sub

        Friend Sub Save(spread As FpSpread, stream As Stream, dataOnly As Boolean)
            ' The file layout written here belongs to this stub alone, unlike Spread's Save, which
            ' writes the control's own XML schema, so files saved by the library and files saved
            ' here are not interchangeable.
            Dim doc As New XDocument(New XElement("spread", New XAttribute("format", "spread-standin-1"), New XAttribute("activeSheet", spread.ActiveSheetIndex), New XAttribute("allowOverflow", If(spread.AllowCellOverflow, "1", "0")),
                                                spread.Sheets.Select(Function(s) SheetElement(s, dataOnly))))
            Using w = Xml.XmlWriter.Create(stream, New Xml.XmlWriterSettings With {.CheckCharacters = False, .Indent = True, .CloseOutput = False})
                doc.Save(w)
            End Using
        End Sub

        ''' <summary>Reads a file written by Save; anything else is refused.</summary>
        Friend Sub Open(spread As FpSpread, stream As Stream)
            Dim doc As XDocument
            Try
                Using r = Xml.XmlReader.Create(stream, New Xml.XmlReaderSettings With {.CheckCharacters = False, .CloseInput = False})
                    doc = XDocument.Load(r)
                End Using
            Catch ex As Xml.XmlException
                Throw New InvalidDataException("Not a spread file of this stand-in.", ex)
            End Try
            Dim root = doc.Root
            If root.Name.LocalName <> "spread" Then Throw New InvalidDataException("Not a spread file of this stand-in.")
            spread.Sheets.Clear()
            For Each s In root.Elements("sheet")
                Dim sv As New SheetView
                ReadSheet(s, sv)
                spread.Sheets.Add(sv)
            Next
            spread.AllowCellOverflow = CStr(root.Attribute("allowOverflow")) = "1"
            spread.ActiveSheetIndex = Math.Max(0, CInt(root.Attribute("activeSheet")))
        End Sub
#End Region
    End Module

    Partial Public Class FpSpread
        ''' <summary>Writes all sheets to a file; dataOnly keeps values, formulas and tags only.</summary>
        Public Sub Save(fileName As String, dataOnly As Boolean)
            StopCellEditing()
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                SpreadXml.Save(Me, fs, dataOnly)
            End Using
        End Sub

        ''' <summary>Replaces all sheets with those of a file written by Save.</summary>
        Public Sub Open(fileName As String)
            StopCellEditing()
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read)
                SpreadXml.Open(Me, fs)
            End Using
            _top = 0 : _left = 0
            ModelChanged()
        End Sub
    End Class

End Namespace
