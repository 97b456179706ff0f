' Stand-in for the old ActiveX spread (AxFPSpreadADO.AxfpSpread, AxfpSpreadPreview and the FPSpreadADO enums): a plain grid control that loads a tab-separated grid file of its own format, keeps cells, sizes, spans and borders, draws and pages them.
'
' Grid file (UTF-8 text, one record a line, fields split by tabs, "\t", "\n", "\r", "\\" escaped in values; rows and columns 1-based):
'   AXGRID 1 | MAXROWS n | MAXCOLS n | COLWIDTH col width | ROWHEIGHT row height | SPAN col row colspan rowspan
'   CELL col row prop value   (prop: Text, Tag, Type [Edit|CheckBox|Date|Pic|Picture], HAlign [Left|Right|Center],
'                              VAlign [Top|Bottom|Center], BackColor #RRGGBB, Font name;size;style, MultiLine 0/1,
'                              WordWrap 0/1, MaxLen n, Stretch 0/1, Picture base64-PNG)
'   BORDER col row side [Left|Right|Top|Bottom] color #RRGGBB style n (0 = none)
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO

Namespace Global.FPSpreadADO

    Public Enum CellTypeConstants
        CellTypeDate = 0
        CellTypeEdit = 1
        CellTypePic = 2
        CellTypeCheckBox = 3
        CellTypePicture = 4
    End Enum

    Public Enum BorderStyleConstants
        BorderStyleNone = 0
        BorderStyleFixedSingle = 1
    End Enum

    Public Enum CellBorderIndexConstants
        CellBorderIndexLeft = 1
        CellBorderIndexRight = 2
        CellBorderIndexTop = 4
        CellBorderIndexBottom = 8
    End Enum

    Public Enum PrintOrientationConstants
        PrintOrientationDefault = 0
        PrintOrientationPortrait = 1
        PrintOrientationLandscape = 2
    End Enum

    Public Enum PVPageViewTypeConstants
        PageViewWholePage = 0
        PageViewPercentage = 1
    End Enum

    Public Enum ScrollBarsConstants
        ScrollBarsNone = 0
        ScrollBarsHorizontal = 1
        ScrollBarsVertical = 2
        ScrollBarsBoth = 3
    End Enum

    Public Enum TypeHAlignConstants
        TypeHAlignLeft = 0
        TypeHAlignRight = 1
        TypeHAlignCenter = 2
    End Enum

    Public Enum TypeVAlignConstants
        TypeVAlignTop = 0
        TypeVAlignBottom = 1
        TypeVAlignCenter = 2
    End Enum

End Namespace

Namespace Global.AxFPSpreadADO

    ''' <summary>
    ''' Derives from Control, not from AxHost as a generated ActiveX wrapper does, so no COM control
    ''' is ever created. The grid is only drawn, and unlike the ActiveX spread it takes no mouse or
    ''' keyboard input, so cells cannot be edited or selected.
    ''' </summary>
    Public Class AxfpSpread
        Inherits Control
        Implements ISupportInitialize

        Friend Class AxCell
            Public Text As String = ""
            Public Tag As String = ""
            Public Type As FPSpreadADO.CellTypeConstants = FPSpreadADO.CellTypeConstants.CellTypeEdit
            Public HAlign As FPSpreadADO.TypeHAlignConstants = FPSpreadADO.TypeHAlignConstants.TypeHAlignLeft
            Public VAlign As FPSpreadADO.TypeVAlignConstants = FPSpreadADO.TypeVAlignConstants.TypeVAlignTop
            Public BackColor As Color = Color.Empty
            Public Font As Font
            Public MultiLine As Boolean
            Public WordWrap As Boolean
            Public MaxLen As Integer = 255
            Public Stretch As Boolean
            Public Picture As Image
            Public ReadOnly Borders As New Dictionary(Of FPSpreadADO.CellBorderIndexConstants, (Color As Color, Style As Integer))
        End Class

        Public Const DefaultColWidth As Single = 9.0!
        Public Const DefaultRowHeight As Single = 12.0!

        Private Shared ReadOnly _handles As New Dictionary(Of Integer, WeakReference)

        Private ReadOnly _cells As New Dictionary(Of (Col As Integer, Row As Integer), AxCell)
        Private ReadOnly _colWidths As New Dictionary(Of Integer, Single)
        Private ReadOnly _rowHeights As New Dictionary(Of Integer, Single)
        Private ReadOnly _spans As New List(Of Rectangle) ' X = col, Y = row, Width = colspan, Height = rowspan
        Private _maxRows As Integer
        Private _maxCols As Integer

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            MyBase.BackColor = Color.White
        End Sub

#Region "Plain properties"
        ''' <summary>
        ''' Only stored here; on AxHost, setting OcxState restores the saved properties of the
        ''' ActiveX control.
        ''' </summary>
        Public Property OcxState As AxHost.State
        ''' <summary>
        ''' DataSource, RetainSelBlock and ScrollBars are only stored. This stub binds no data,
        ''' keeps no selection block and draws no scroll bars, so OnPaint always starts at row 1 and
        ''' column 1.
        ''' </summary>
        Public Property DataSource As Object
        Public Property RetainSelBlock As Boolean = True
        Public Property ScrollBars As FPSpreadADO.ScrollBarsConstants = FPSpreadADO.ScrollBarsConstants.ScrollBarsBoth
        ''' <summary>
        ''' PrintColHeaders, PrintRowHeaders, PrintBorder, PrintColor, PrintShadows and PrintType
        ''' are only stored. PrintSheet and the preview draw no headers, frame or shadows and always
        ''' use the cells' colours, unlike the ActiveX, which honours these settings. PrintGrid and
        ''' PrintUseDataMax are the only print flags that take effect.
        ''' </summary>
        Public Property PrintColHeaders As Boolean
        Public Property PrintRowHeaders As Boolean
        Public Property PrintBorder As Boolean
        Public Property PrintColor As Boolean = True
        Public Property PrintGrid As Boolean
        Public Property PrintShadows As Boolean
        Public Property PrintUseDataMax As Boolean = True
        Public Property PrintType As Integer
        Public Property PrintOrientation As FPSpreadADO.PrintOrientationConstants = FPSpreadADO.PrintOrientationConstants.PrintOrientationDefault
        ''' <summary>Print margins in hundredths of an inch.</summary>
        Public Property PrintMarginLeft As Integer = 50
        Public Property PrintMarginRight As Integer = 50
        Public Property PrintMarginTop As Integer = 50
        Public Property PrintMarginBottom As Integer = 50
#End Region

#Region "Display properties"
        Private _displayRowHeaders As Boolean = True
        Private _displayColHeaders As Boolean = True
        Private _borderStyle As FPSpreadADO.BorderStyleConstants = FPSpreadADO.BorderStyleConstants.BorderStyleFixedSingle

        Public Property DisplayRowHeaders As Boolean
            Get
                Return _displayRowHeaders
            End Get
            Set(value As Boolean)
                _displayRowHeaders = value
                Invalidate()
            End Set
        End Property

        Public Property DisplayColHeaders As Boolean
            Get
                Return _displayColHeaders
            End Get
            Set(value As Boolean)
                _displayColHeaders = value
                Invalidate()
            End Set
        End Property

        Public Shadows Property BorderStyle As FPSpreadADO.BorderStyleConstants
            Get
                Return _borderStyle
            End Get
            Set(value As FPSpreadADO.BorderStyleConstants)
                _borderStyle = value
                Invalidate()
            End Set
        End Property

        ''' <summary>A number that the preview control takes to find this spread.</summary>
        Public ReadOnly Property hWnd As Integer
            Get
                ' Unlike the ActiveX, which returns the window handle itself, this keeps only the
                ' handle's low 31 bits. It also records the spread in a shared table, which is how
                ' the preview's FromHWnd finds it.
                Dim id = CInt(Handle.ToInt64() And &H7FFFFFFF)
                SyncLock _handles
                    _handles(id) = New WeakReference(Me)
                End SyncLock
                Return id
            End Get
        End Property

        Friend Shared Function FromHWnd(id As Integer) As AxfpSpread
            SyncLock _handles
                Dim w As WeakReference = Nothing
                If _handles.TryGetValue(id, w) Then Return TryCast(w.Target, AxfpSpread)
            End SyncLock
            Return Nothing
        End Function
#End Region

#Region "Grid size"
        Public Property MaxRows As Integer
            Get
                Return _maxRows
            End Get
            Set(value As Integer)
                _maxRows = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        Public Property MaxCols As Integer
            Get
                Return _maxCols
            End Get
            Set(value As Integer)
                _maxCols = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        Public Property ColWidth(col As Integer) As Single
            Get
                Dim w As Single
                If _colWidths.TryGetValue(col, w) Then Return w
                Return DefaultColWidth
            End Get
            Set(value As Single)
                _colWidths(col) = value
                Invalidate()
            End Set
        End Property

        Public Property RowHeight(row As Integer) As Single
            Get
                Dim h As Single
                If _rowHeights.TryGetValue(row, h) Then Return h
                Return DefaultRowHeight
            End Get
            Set(value As Single)
                _rowHeights(row) = value
                Invalidate()
            End Set
        End Property
#End Region

#Region "Current cell"
        ''' <summary>The current cell (1-based) that the cell properties below read and write.</summary>
        Public Property Row As Integer
        Public Property Col As Integer

        Private Function CurrentCell(create As Boolean) As AxCell
            Return GetCell(Col, Row, create)
        End Function

        Friend Function GetCell(c As Integer, r As Integer, create As Boolean) As AxCell
            Dim cell As AxCell = Nothing
            If _cells.TryGetValue((c, r), cell) Then Return cell
            If Not create Then Return Nothing
            cell = New AxCell
            _cells((c, r)) = cell
            Return cell
        End Function

        Public Overrides Property Text As String
            Get
                Return If(CurrentCell(False)?.Text, "")
            End Get
            Set(value As String)
                CurrentCell(True).Text = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>The cell's value as text; a check box holds "1" when checked.</summary>
        Public Property Value As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property CellTag As String
            Get
                Return If(CurrentCell(False)?.Tag, "")
            End Get
            Set(value As String)
                CurrentCell(True).Tag = If(value, "")
            End Set
        End Property

        Public Property CellType As FPSpreadADO.CellTypeConstants
            Get
                Dim c = CurrentCell(False)
                Return If(c Is Nothing, FPSpreadADO.CellTypeConstants.CellTypeEdit, c.Type)
            End Get
            Set(value As FPSpreadADO.CellTypeConstants)
                CurrentCell(True).Type = value
                Invalidate()
            End Set
        End Property

        Public Property TypeHAlign As FPSpreadADO.TypeHAlignConstants
            Get
                Dim c = CurrentCell(False)
                Return If(c Is Nothing, FPSpreadADO.TypeHAlignConstants.TypeHAlignLeft, c.HAlign)
            End Get
            Set(value As FPSpreadADO.TypeHAlignConstants)
                CurrentCell(True).HAlign = value
                Invalidate()
            End Set
        End Property

        Public Property TypeVAlign As FPSpreadADO.TypeVAlignConstants
            Get
                Dim c = CurrentCell(False)
                Return If(c Is Nothing, FPSpreadADO.TypeVAlignConstants.TypeVAlignTop, c.VAlign)
            End Get
            Set(value As FPSpreadADO.TypeVAlignConstants)
                CurrentCell(True).VAlign = value
                Invalidate()
            End Set
        End Property

        Public Property TypeEditMultiLine As Boolean
            Get
                Return If(CurrentCell(False)?.MultiLine, False)
            End Get
            Set(value As Boolean)
                CurrentCell(True).MultiLine = value
            End Set
        End Property

        Public Property TypeTextWordWrap As Boolean
            Get
                Return If(CurrentCell(False)?.WordWrap, False)
            End Get
            Set(value As Boolean)
                CurrentCell(True).WordWrap = value
            End Set
        End Property

        Public Property TypeMaxEditLen As Integer
            Get
                Return If(CurrentCell(False)?.MaxLen, 255)
            End Get
            Set(value As Integer)
                CurrentCell(True).MaxLen = value
            End Set
        End Property

        Public Property TypePictStretch As Boolean
            Get
                Return If(CurrentCell(False)?.Stretch, False)
            End Get
            Set(value As Boolean)
                CurrentCell(True).Stretch = value
                Invalidate()
            End Set
        End Property

        Public Property TypePictPicture As Image
            Get
                Return CurrentCell(False)?.Picture
            End Get
            Set(value As Image)
                CurrentCell(True).Picture = value
                Invalidate()
            End Set
        End Property

        ''' <summary>With a current cell set, the cell's back colour; otherwise the control's.</summary>
        Public Shadows Property BackColor As Color
            Get
                If Row > 0 AndAlso Col > 0 Then
                    Dim c = CurrentCell(False)
                    If c IsNot Nothing AndAlso Not c.BackColor.IsEmpty Then Return c.BackColor
                End If
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If Row > 0 AndAlso Col > 0 Then
                    CurrentCell(True).BackColor = value
                    Invalidate()
                Else
                    MyBase.BackColor = value
                End If
            End Set
        End Property

        ''' <summary>With a current cell set, the cell's font; otherwise the control's.</summary>
        Public Shadows Property Font As Font
            Get
                If Row > 0 AndAlso Col > 0 Then
                    Dim c = CurrentCell(False)
                    If c?.Font IsNot Nothing Then Return c.Font
                End If
                Return MyBase.Font
            End Get
            Set(value As Font)
                If Row > 0 AndAlso Col > 0 Then
                    CurrentCell(True).Font = value
                    Invalidate()
                Else
                    MyBase.Font = value
                End If
            End Set
        End Property
#End Region

#Region "Spans and borders"
        Friend Function SpanAt(c As Integer, r As Integer) As Rectangle
            For Each s In _spans
                If c >= s.X AndAlso c < s.Right AndAlso r >= s.Y AndAlso r < s.Bottom Then Return s
            Next
            Return Rectangle.Empty
        End Function

        ''' <summary>
        ''' For the top-left cell of a span: its column, row, column count and row count, and True.
        ''' For any other cell: its own column and row, zero counts, and False.
        ''' </summary>
        Public Function GetCellSpan(col As Integer, row As Integer, ByRef colAnchor As Object, ByRef rowAnchor As Object,
                                    ByRef numCols As Object, ByRef numRows As Object) As Boolean
            Dim s = SpanAt(col, row)
            If Not s.IsEmpty AndAlso s.X = col AndAlso s.Y = row Then
                colAnchor = s.X : rowAnchor = s.Y : numCols = s.Width : numRows = s.Height
                Return True
            End If
            colAnchor = col : rowAnchor = row : numCols = 0 : numRows = 0
            Return False
        End Function

        ''' <summary>Colour as an OLE colour (-1 when there is no border) and style (0 = none) of one side of a cell.</summary>
        Public Sub GetCellBorder(col As Integer, row As Integer, index As FPSpreadADO.CellBorderIndexConstants,
                                 ByRef color As Object, ByRef style As Object)
            Dim b As (Color As Color, Style As Integer)
            Dim cell = GetCell(col, row, False)
            If cell IsNot Nothing AndAlso cell.Borders.TryGetValue(index, b) AndAlso b.Style <> 0 Then
                color = ColorTranslator.ToOle(b.Color)
                style = b.Style
            Else
                color = -1
                style = CInt(FPSpreadADO.BorderStyleConstants.BorderStyleNone)
            End If
        End Sub
#End Region

#Region "File"
        ''' <summary>
        ''' Reads a grid file of the format above. False when the file is missing or not a grid file;
        ''' the grid is then left empty.
        ''' </summary>
        Public Function LoadFromFile(fileName As String) As Boolean
            ' The ActiveX reads sheets saved in Spread's own file format. This stub reads only the
            ' tab-separated text format described in the file header and returns False for any
            ' other file.
            Clear()
            Row = 0 : Col = 0
            Invalidate()
            If String.IsNullOrEmpty(fileName) OrElse Not File.Exists(fileName) Then Return False
            Dim lines As String()
            Try
                lines = File.ReadAllLines(fileName, System.Text.Encoding.UTF8)
            Catch ex As IOException
                Return False
            End Try
            If lines.Length = 0 OrElse Not lines(0).StartsWith("AXGRID" & vbTab) Then Return False

            Try
                For Each line In lines.Skip(1)
                    If line.Trim = "" Then Continue For
                    Dim f = line.Split(ControlChars.Tab).Select(AddressOf Unescape).ToArray
                    Select Case f(0)
                        Case "MAXROWS" : _maxRows = CInt(f(1))
                        Case "MAXCOLS" : _maxCols = CInt(f(1))
                        Case "COLWIDTH" : _colWidths(CInt(f(1))) = Single.Parse(f(2), Globalization.CultureInfo.InvariantCulture)
                        Case "ROWHEIGHT" : _rowHeights(CInt(f(1))) = Single.Parse(f(2), Globalization.CultureInfo.InvariantCulture)
                        Case "SPAN" : _spans.Add(New Rectangle(CInt(f(1)), CInt(f(2)), CInt(f(3)), CInt(f(4))))
                        Case "CELL" : SetCellProperty(GetCell(CInt(f(1)), CInt(f(2)), True), f(3), If(f.Length > 4, f(4), ""))
                        Case "BORDER"
                            Dim side = CType([Enum].Parse(GetType(FPSpreadADO.CellBorderIndexConstants), "CellBorderIndex" & f(3), True), FPSpreadADO.CellBorderIndexConstants)
                            GetCell(CInt(f(1)), CInt(f(2)), True).Borders(side) = (ColorTranslator.FromHtml(f(4)), CInt(f(5)))
                    End Select
                Next
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is OverflowException
                Clear()
                Return False
            End Try
            Return True
        End Function

        Private Sub Clear()
            _cells.Clear() : _colWidths.Clear() : _rowHeights.Clear() : _spans.Clear()
            _maxRows = 0 : _maxCols = 0
        End Sub

        Private Shared Sub SetCellProperty(c As AxCell, prop As String, v As String)
            Select Case prop
                Case "Text" : c.Text = v
                Case "Tag" : c.Tag = v
                Case "Type" : c.Type = CType([Enum].Parse(GetType(FPSpreadADO.CellTypeConstants), "CellType" & v, True), FPSpreadADO.CellTypeConstants)
                Case "HAlign" : c.HAlign = CType([Enum].Parse(GetType(FPSpreadADO.TypeHAlignConstants), "TypeHAlign" & v, True), FPSpreadADO.TypeHAlignConstants)
                Case "VAlign" : c.VAlign = CType([Enum].Parse(GetType(FPSpreadADO.TypeVAlignConstants), "TypeVAlign" & v, True), FPSpreadADO.TypeVAlignConstants)
                Case "BackColor" : c.BackColor = ColorTranslator.FromHtml(v)
                Case "Font"
                    Dim p = v.Split(";"c)
                    c.Font = New Font(p(0), Single.Parse(p(1), Globalization.CultureInfo.InvariantCulture),
                                      If(p.Length > 2, CType(CInt(p(2)), FontStyle), FontStyle.Regular))
                Case "MultiLine" : c.MultiLine = (v = "1")
                Case "WordWrap" : c.WordWrap = (v = "1")
                Case "MaxLen" : c.MaxLen = CInt(v)
                Case "Stretch" : c.Stretch = (v = "1")
                Case "Picture"
                    Using ms As New MemoryStream(Convert.FromBase64String(v))
                        Using img = Image.FromStream(ms)
                            c.Picture = New Bitmap(img)
                        End Using
                    End Using
            End Select
        End Sub

        Private Shared Function Unescape(s As String) As String
            If s.IndexOf("\"c) < 0 Then Return s
            Dim sb As New System.Text.StringBuilder
            Dim i = 0
            While i < s.Length
                If s(i) = "\"c AndAlso i + 1 < s.Length Then
                    Select Case s(i + 1)
                        Case "t"c : sb.Append(ControlChars.Tab)
                        Case "n"c : sb.Append(ControlChars.Lf)
                        Case "r"c : sb.Append(ControlChars.Cr)
                        Case Else : sb.Append(s(i + 1))
                    End Select
                    i += 2
                Else
                    sb.Append(s(i))
                    i += 1
                End If
            End While
            Return sb.ToString
        End Function
#End Region

#Region "Drawing and paging"
        ''' <summary>A width unit is 9.495 - 0.015 x MaxCols pixels, a height unit 1 / (0.77 - MaxRows / 600): the scale the picture form sizes the grid by.</summary>
        Friend Function ColPx(c As Integer) As Single
            Return ColWidth(c) * CSng(9.495 - 0.015 * _maxCols)
        End Function

        Friend Function RowPx(r As Integer) As Single
            Return RowHeight(r) / CSng(0.77 - _maxRows / 600)
        End Function

        ''' <summary>Last used row and column (PrintUseDataMax) or the whole grid.</summary>
        Private Function PrintExtent() As Size
            If Not PrintUseDataMax Then Return New Size(_maxCols, _maxRows)
            Dim mc = 0, mr = 0
            For Each kv In _cells
                If kv.Key.Col <= _maxCols AndAlso kv.Key.Row <= _maxRows Then
                    mc = Math.Max(mc, kv.Key.Col) : mr = Math.Max(mr, kv.Key.Row)
                End If
            Next
            For Each s In _spans
                mc = Math.Max(mc, Math.Min(_maxCols, s.Right - 1)) : mr = Math.Max(mr, Math.Min(_maxRows, s.Bottom - 1))
            Next
            Return New Size(mc, mr)
        End Function

        ''' <summary>Page size in pixels at 96 dpi (A4), turned for landscape.</summary>
        Friend Function PageSizePx() As Size
            ' A fixed A4 page, whatever paper the printer holds, where the ActiveX takes the page
            ' size from the printer.
            Dim sz As New Size(794, 1123)
            If PrintOrientation = FPSpreadADO.PrintOrientationConstants.PrintOrientationLandscape Then sz = New Size(sz.Height, sz.Width)
            Return sz
        End Function

        Friend Function PrintableRectPx() As Rectangle
            Dim sz = PageSizePx()
            Dim l = CInt(PrintMarginLeft * 0.96), t = CInt(PrintMarginTop * 0.96)
            Dim r = CInt(PrintMarginRight * 0.96), b = CInt(PrintMarginBottom * 0.96)
            Return New Rectangle(l, t, Math.Max(1, sz.Width - l - r), Math.Max(1, sz.Height - t - b))
        End Function

        ''' <summary>Splits rows or columns into runs that fit one page each (at least one per run).</summary>
        Private Shared Function PageRuns(count As Integer, size As Func(Of Integer, Single), room As Single) As List(Of (First As Integer, Last As Integer))
            Dim runs As New List(Of (First As Integer, Last As Integer))
            Dim first = 1, used = 0!
            For i = 1 To count
                Dim s = size(i)
                If i > first AndAlso used + s > room Then
                    runs.Add((first, i - 1))
                    first = i : used = 0
                End If
                used += s
            Next
            If count >= first Then runs.Add((first, count))
            Return runs
        End Function

        Friend Function Pages() As List(Of Rectangle)
            Dim ext = PrintExtent()
            Dim area = PrintableRectPx()
            Dim colRuns = PageRuns(ext.Width, AddressOf ColPx, area.Width)
            Dim rowRuns = PageRuns(ext.Height, AddressOf RowPx, area.Height)
            Dim list As New List(Of Rectangle)
            For Each cr In colRuns
                For Each rr In rowRuns
                    list.Add(New Rectangle(cr.First, rr.First, cr.Last - cr.First + 1, rr.Last - rr.First + 1))
                Next
            Next
            Return list
        End Function

        Public ReadOnly Property PrintPageCount As Integer
            Get
                Return Pages.Count
            End Get
        End Property

        ''' <summary>Sends every page to the default printer.</summary>
        Public Sub PrintSheet()
            Dim pageList = Pages()
            If pageList.Count = 0 Then Return
            Dim index = 0
            Using doc As New PrintDocument
                If PrintOrientation = FPSpreadADO.PrintOrientationConstants.PrintOrientationLandscape Then FarPoint.Win.Spread.MonoPrinting.TurnPaper(doc.DefaultPageSettings)
                AddHandler doc.PrintPage,
                    Sub(s, e)
                        Dim st = e.Graphics.Save()
                        FarPoint.Win.Spread.MonoPrinting.DrawInUnitsOf(e.Graphics, 96)
                        RenderPage(e.Graphics, pageList(index), PrintableRectPx.Location, PrintGrid)
                        e.Graphics.Restore(st)
                        index += 1
                        e.HasMorePages = index < pageList.Count
                    End Sub
                Try
                    doc.Print()
                Catch ex As InvalidPrinterException
                    Trace.WriteLine("AxfpSpread stand-in: no printer: " & ex.Message)
                End Try
            End Using
        End Sub

        ''' <summary>Draws the cells of one block (X/Y = first col/row, Width/Height = counts) with its top-left at origin.</summary>
        Friend Sub RenderPage(g As Graphics, block As Rectangle, origin As Point, grid As Boolean)
            Dim xs(block.Width) As Single, ys(block.Height) As Single
            xs(0) = origin.X : ys(0) = origin.Y
            For i = 1 To block.Width : xs(i) = xs(i - 1) + ColPx(block.X + i - 1) : Next
            For i = 1 To block.Height : ys(i) = ys(i - 1) + RowPx(block.Y + i - 1) : Next

            Dim x0 = Function(c As Integer) If(c < block.X, xs(0) - Enumerable.Range(c, block.X - c).Sum(Function(k) ColPx(k)), xs(Math.Min(c - block.X, block.Width)))
            Dim y0 = Function(r As Integer) If(r < block.Y, ys(0) - Enumerable.Range(r, block.Y - r).Sum(Function(k) RowPx(k)), ys(Math.Min(r - block.Y, block.Height)))

            Dim clip = g.Clip
            g.SetClip(RectangleF.FromLTRB(xs(0), ys(0), xs(block.Width), ys(block.Height)))
            If grid Then
                Using p As New Pen(Color.Gainsboro)
                    For Each x In xs : g.DrawLine(p, x, ys(0), x, ys(block.Height)) : Next
                    For Each y In ys : g.DrawLine(p, xs(0), y, xs(block.Width), y) : Next
                End Using
            End If

            For r = block.Y To block.Bottom - 1
                For c = block.X To block.Right - 1
                    Dim s = SpanAt(c, r)
                    Dim rc As RectangleF
                    If s.IsEmpty Then
                        rc = RectangleF.FromLTRB(x0(c), y0(r), x0(c + 1), y0(r + 1))
                    ElseIf (c = s.X OrElse c = block.X) AndAlso (r = s.Y OrElse r = block.Y) Then
                        rc = RectangleF.FromLTRB(x0(s.X), y0(s.Y), x0(s.Right), y0(s.Bottom))
                    Else
                        Continue For
                    End If
                    Dim cell = GetCell(If(s.IsEmpty, c, s.X), If(s.IsEmpty, r, s.Y), False)
                    If cell IsNot Nothing Then DrawCell(g, cell, rc)
                Next
            Next
            g.Clip = clip
        End Sub

        Private Sub DrawCell(g As Graphics, cell As AxCell, rc As RectangleF)
            If Not cell.BackColor.IsEmpty Then
                Using b As New SolidBrush(cell.BackColor) : g.FillRectangle(b, rc) : End Using
            End If
            Dim fnt = If(cell.Font, MyBase.Font)
            Select Case cell.Type
                Case FPSpreadADO.CellTypeConstants.CellTypeCheckBox
                    Dim box As New RectangleF(rc.X + 2, rc.Y + (rc.Height - 11) / 2, 11, 11)
                    g.FillRectangle(Brushes.White, box)
                    g.DrawRectangle(Pens.Black, box.X, box.Y, box.Width, box.Height)
                    If cell.Text = "1" Then
                        g.DrawLines(Pens.Black, {New PointF(box.X + 2, box.Y + 5), New PointF(box.X + 5, box.Y + 8), New PointF(box.X + 9, box.Y + 2)})
                    End If
                Case FPSpreadADO.CellTypeConstants.CellTypePic, FPSpreadADO.CellTypeConstants.CellTypePicture
                    If cell.Picture IsNot Nothing Then
                        If cell.Stretch Then
                            g.DrawImage(cell.Picture, rc)
                        Else
                            g.DrawImage(cell.Picture, rc.X, rc.Y, Math.Min(rc.Width, cell.Picture.Width), Math.Min(rc.Height, cell.Picture.Height))
                        End If
                    End If
                Case Else
                    Using sf As New StringFormat
                        sf.Alignment = If(cell.HAlign = FPSpreadADO.TypeHAlignConstants.TypeHAlignCenter, StringAlignment.Center,
                                          If(cell.HAlign = FPSpreadADO.TypeHAlignConstants.TypeHAlignRight, StringAlignment.Far, StringAlignment.Near))
                        sf.LineAlignment = If(cell.VAlign = FPSpreadADO.TypeVAlignConstants.TypeVAlignCenter, StringAlignment.Center,
                                              If(cell.VAlign = FPSpreadADO.TypeVAlignConstants.TypeVAlignBottom, StringAlignment.Far, StringAlignment.Near))
                        If Not (cell.WordWrap OrElse cell.MultiLine) Then sf.FormatFlags = StringFormatFlags.NoWrap
                        g.DrawString(cell.Text, fnt, Brushes.Black, rc, sf)
                    End Using
            End Select
            For Each kv In cell.Borders
                If kv.Value.Style = 0 Then Continue For
                Using p As New Pen(kv.Value.Color)
                    Select Case kv.Key
                        Case FPSpreadADO.CellBorderIndexConstants.CellBorderIndexLeft : g.DrawLine(p, rc.Left, rc.Top, rc.Left, rc.Bottom)
                        Case FPSpreadADO.CellBorderIndexConstants.CellBorderIndexRight : g.DrawLine(p, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom)
                        Case FPSpreadADO.CellBorderIndexConstants.CellBorderIndexTop : g.DrawLine(p, rc.Left, rc.Top, rc.Right, rc.Top)
                        Case FPSpreadADO.CellBorderIndexConstants.CellBorderIndexBottom : g.DrawLine(p, rc.Left, rc.Bottom - 1, rc.Right, rc.Bottom - 1)
                    End Select
                End Using
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(MyBase.BackColor)
            Dim hw = If(_displayRowHeaders, 40, 0), hh = If(_displayColHeaders, 18, 0)
            If _maxRows > 0 AndAlso _maxCols > 0 Then
                ' Only as many rows and columns as can show.
                Dim nc = 0, w = CSng(hw)
                While nc < _maxCols AndAlso w < Width : nc += 1 : w += ColPx(nc) : End While
                Dim nr = 0, h = CSng(hh)
                While nr < _maxRows AndAlso h < Height : nr += 1 : h += RowPx(nr) : End While
                RenderPage(g, New Rectangle(1, 1, nc, nr), New Point(hw, hh), True)
                Using sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    If hh > 0 Then
                        Dim x = CSng(hw)
                        For c = 1 To nc
                            Dim rc As New RectangleF(x, 0, ColPx(c), hh)
                            g.FillRectangle(SystemBrushes.Control, rc) : g.DrawRectangle(SystemPens.ControlDark, rc.X, rc.Y, rc.Width, rc.Height)
                            g.DrawString(ColumnName(c), MyBase.Font, SystemBrushes.ControlText, rc, sf)
                            x += ColPx(c)
                        Next
                    End If
                    If hw > 0 Then
                        Dim y = CSng(hh)
                        For r = 1 To nr
                            Dim rc As New RectangleF(0, y, hw, RowPx(r))
                            g.FillRectangle(SystemBrushes.Control, rc) : g.DrawRectangle(SystemPens.ControlDark, rc.X, rc.Y, rc.Width, rc.Height)
                            g.DrawString(r.ToString, MyBase.Font, SystemBrushes.ControlText, rc, sf)
                            y += RowPx(r)
                        Next
                    End If
                End Using
            End If
            If _borderStyle <> FPSpreadADO.BorderStyleConstants.BorderStyleNone Then
                g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            End If
            MyBase.OnPaint(e)
        End Sub

        Private Shared Function ColumnName(c As Integer) As String
            Dim s = ""
            While c > 0
                Dim m = (c - 1) Mod 26
                s = ChrW(65 + m) & s
                c = (c - m) \ 26
            End While
            Return s
        End Function
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Shows one printed page of the spread named by hWndSpread.</summary>
    Public Class AxfpSpreadPreview
        Inherits ScrollableControl
        Implements ISupportInitialize

        Private _hWndSpread As Integer
        Private _pageCurrent As Integer = 1
        Private _percentage As Integer = 100
        Private _viewType As FPSpreadADO.PVPageViewTypeConstants = FPSpreadADO.PVPageViewTypeConstants.PageViewWholePage

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            AutoScroll = True
        End Sub

        Public Property OcxState As AxHost.State

        Public Property GrayAreaColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        ''' <summary>Setting it (again) reloads the pages from that spread.</summary>
        Public Property hWndSpread As Integer
            Get
                Return _hWndSpread
            End Get
            Set(value As Integer)
                _hWndSpread = value
                Invalidate()
            End Set
        End Property

        Public Property PageCurrent As Integer
            Get
                Return _pageCurrent
            End Get
            Set(value As Integer)
                _pageCurrent = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        Public Property PageViewPercentage As Integer
            Get
                Return _percentage
            End Get
            Set(value As Integer)
                _percentage = Math.Max(10, value)
                Invalidate()
            End Set
        End Property

        Public Property PageViewType As FPSpreadADO.PVPageViewTypeConstants
            Get
                Return _viewType
            End Get
            Set(value As FPSpreadADO.PVPageViewTypeConstants)
                _viewType = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            Dim spr = AxfpSpread.FromHWnd(_hWndSpread)
            If spr Is Nothing Then Return
            Dim pageSz = spr.PageSizePx()
            Dim scale As Single
            If _viewType = FPSpreadADO.PVPageViewTypeConstants.PageViewPercentage Then
                scale = _percentage / 100.0!
            Else
                scale = Math.Min((ClientSize.Width - 20) / CSng(pageSz.Width), (ClientSize.Height - 20) / CSng(pageSz.Height))
            End If
            If scale <= 0 Then Return
            Dim w = pageSz.Width * scale, h = pageSz.Height * scale
            ' A page larger than the control scrolls.
            Dim need As New Size(CInt(w) + 20, CInt(h) + 20)
            If AutoScrollMinSize <> need Then AutoScrollMinSize = need
            Dim left = Math.Max(10, (ClientSize.Width - w) / 2) + AutoScrollPosition.X, top = 10.0! + AutoScrollPosition.Y
            g.FillRectangle(Brushes.White, left, top, w, h)
            g.DrawRectangle(Pens.Gray, left, top, w, h)
            Dim pages = spr.Pages()
            If pages.Count = 0 Then Return
            Dim index = Math.Min(_pageCurrent, pages.Count) - 1
            Dim st = g.Save()
            g.TranslateTransform(left, top)
            g.ScaleTransform(scale, scale)
            spr.RenderPage(g, pages(index), spr.PrintableRectPx.Location, spr.PrintGrid)
            g.Restore(st)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
