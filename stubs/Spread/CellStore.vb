' Stand-in for the spreadsheet control's cell model (FarPoint.Win.Spread): cell records, rows, columns, spans and the range objects that write through to them.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    ''' <summary>Settings of one cell, row, column or default; unset fields fall through.</summary>
    Friend Class CellData
        Public Value As Object
        Public Formula As String
        Public Tag As Object
        Public Note As String
        Public CellType As ICellType
        Public Locked As Boolean?
        Public CanFocus As Boolean?
        Public Font As Font
        Public BackColor As Color = Color.Empty
        Public ForeColor As Color = Color.Empty
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Border As FarPoint.Win.ComplexBorder
        Public Padding As CellPadding
        ' row / column only
        Public Size As Single = -1
        Public Visible As Boolean = True
        Public Label As String
        Public Resizable As Boolean = True
        Public PageBreak As Boolean

        Public Function Clone() As CellData
            Return DirectCast(MemberwiseClone(), CellData)
        End Function

        Public ReadOnly Property IsEmptyData As Boolean
            Get
                Return Value Is Nothing AndAlso String.IsNullOrEmpty(Formula)
            End Get
        End Property
    End Class

    ''' <summary>One grid of cells: the sheet's data area, a header or the footer. Header areas share rows or columns with the data area.</summary>
    Public Class SheetArea
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly CellMap As New Dictionary(Of Long, CellData)
        Friend ReadOnly RowMap As New Dictionary(Of Integer, CellData)
        Friend ReadOnly ColMap As New Dictionary(Of Integer, CellData)
        Friend ReadOnly Spans As New List(Of CellRange)
        Friend RowOwner As SheetArea
        Friend ColOwner As SheetArea
        Friend DefaultRow As New CellData With {.Size = 20}
        Friend DefaultCol As New CellData With {.Size = 60}
        Friend OwnRowCount As Integer
        Friend OwnColCount As Integer
        Private _cells As Cells, _rows As Rows, _columns As Columns

        Friend Sub New(sheet As SheetView)
            Me.Sheet = sheet
            RowOwner = Me
            ColOwner = Me
        End Sub

        Friend Shared Function Key(r As Integer, c As Integer) As Long
            Return (CLng(r) << 32) Or CLng(CUInt(c))
        End Function

        Public Property RowCount As Integer
            Get
                Return If(RowOwner Is Me, OwnRowCount, RowOwner.RowCount)
            End Get
            Set(value As Integer)
                If RowOwner IsNot Me Then RowOwner.RowCount = value : Return
                value = Math.Max(0, value)
                If value < OwnRowCount Then Sheet.TrimRows(value)
                OwnRowCount = value
                Sheet.Changed()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return If(ColOwner Is Me, OwnColCount, ColOwner.ColumnCount)
            End Get
            Set(value As Integer)
                If ColOwner IsNot Me Then ColOwner.ColumnCount = value : Return
                value = Math.Max(0, value)
                If value < OwnColCount Then Sheet.TrimColumns(value)
                OwnColCount = value
                Sheet.Changed()
            End Set
        End Property

        Public ReadOnly Property Cells As Cells
            Get
                If _cells Is Nothing Then _cells = New Cells(Me)
                Return _cells
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                If _rows Is Nothing Then _rows = New Rows(RowOwner)
                Return _rows
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                If _columns Is Nothing Then _columns = New Columns(ColOwner)
                Return _columns
            End Get
        End Property

        Friend Function GetCell(r As Integer, c As Integer) As CellData
            Dim d As CellData = Nothing
            CellMap.TryGetValue(Key(r, c), d)
            Return d
        End Function

        Friend Function EnsureCell(r As Integer, c As Integer) As CellData
            Dim k = Key(r, c)
            Dim d As CellData = Nothing
            If Not CellMap.TryGetValue(k, d) Then
                d = New CellData
                CellMap(k) = d
            End If
            Return d
        End Function

        Friend Function GetRow(r As Integer) As CellData
            Dim d As CellData = Nothing
            RowOwner.RowMap.TryGetValue(r, d)
            Return d
        End Function

        Friend Function GetCol(c As Integer) As CellData
            Dim d As CellData = Nothing
            ColOwner.ColMap.TryGetValue(c, d)
            Return d
        End Function

        Friend Function EnsureLine(map As Dictionary(Of Integer, CellData), i As Integer) As CellData
            Dim d As CellData = Nothing
            If Not map.TryGetValue(i, d) Then
                d = New CellData
                map(i) = d
            End If
            Return d
        End Function

        Friend Function RowHeight(r As Integer) As Single
            Dim d = GetRow(r)
            If d IsNot Nothing AndAlso Not d.Visible Then Return 0
            If d IsNot Nothing AndAlso d.Size >= 0 Then Return d.Size
            Return RowOwner.DefaultRow.Size
        End Function

        Friend Function ColumnWidth(c As Integer) As Single
            Dim d = GetCol(c)
            If d IsNot Nothing AndAlso Not d.Visible Then Return 0
            If d IsNot Nothing AndAlso d.Size >= 0 Then Return d.Size
            Return ColOwner.DefaultCol.Size
        End Function

        ''' <summary>Resolves a setting through cell, row, column and the default style.</summary>
        Friend Function Resolve(Of T)(r As Integer, c As Integer, pick As Func(Of CellData, T), isSet As Func(Of T, Boolean), fallback As T) As T
            For Each d In {GetCell(r, c), GetRow(r), GetCol(c), RowOwner.DefaultRow, ColOwner.DefaultCol}
                If d IsNot Nothing Then
                    Dim v = pick(d)
                    If isSet(v) Then Return v
                End If
            Next
            Return fallback
        End Function

        Friend Function CellTypeAt(r As Integer, c As Integer) As ICellType
            Return Resolve(Of ICellType)(r, c, Function(d) d.CellType, Function(v) v IsNot Nothing, If(Me Is Sheet.DataArea, Sheet.DefaultStyle.CellType, Nothing))
        End Function

        Friend Function TextAt(r As Integer, c As Integer) As String
            Dim d = GetCell(r, c)
            Dim v = If(d Is Nothing, Nothing, d.Value)
            Dim ct = CellTypeAt(r, c)
            If ct Is Nothing Then ct = SheetView.General
            Return ct.FormatValue(v)
        End Function

        Friend Function FindSpan(r As Integer, c As Integer) As CellRange
            For Each s In Spans
                If r >= s.Row AndAlso r < s.Row + s.RowCount AndAlso c >= s.Column AndAlso c < s.Column + s.ColumnCount Then Return s
            Next
            Return Nothing
        End Function

        Friend Sub SetSpan(r As Integer, c As Integer, rowCount As Integer, colCount As Integer)
            Spans.RemoveAll(Function(s) s.Row = r AndAlso s.Column = c)
            If rowCount > 1 OrElse colCount > 1 Then
                Spans.RemoveAll(Function(s) s.Row < r + rowCount AndAlso r < s.Row + s.RowCount AndAlso s.Column < c + colCount AndAlso c < s.Column + s.ColumnCount)
                Spans.Add(New CellRange(r, c, Math.Max(1, rowCount), Math.Max(1, colCount)))
            End If
            Sheet.Changed()
        End Sub

        ''' <summary>Moves everything at or after index by delta rows (or columns); removed lines are dropped.</summary>
        Friend Sub Shift(isRow As Boolean, index As Integer, delta As Integer)
            Dim cells = CellMap.ToList()
            CellMap.Clear()
            For Each kv In cells
                Dim r = CInt(kv.Key >> 32), c = CInt(CUInt(kv.Key And &HFFFFFFFFL))
                Dim p = If(isRow, r, c)
                If delta < 0 AndAlso p >= index AndAlso p < index - delta Then Continue For
                If p >= index Then p += delta
                If isRow Then r = p Else c = p
                CellMap(Key(r, c)) = kv.Value
            Next
            If (isRow AndAlso RowOwner Is Me) OrElse (Not isRow AndAlso ColOwner Is Me) Then
                Dim map = If(isRow, RowMap, ColMap)
                Dim lines = map.ToList()
                map.Clear()
                For Each kv In lines
                    Dim p = kv.Key
                    If delta < 0 AndAlso p >= index AndAlso p < index - delta Then Continue For
                    If p >= index Then p += delta
                    map(p) = kv.Value
                Next
            End If
            Dim kept As New List(Of CellRange)
            For Each s In Spans
                Dim start = If(isRow, s.Row, s.Column), cnt = If(isRow, s.RowCount, s.ColumnCount)
                If delta > 0 Then
                    If start >= index Then
                        start += delta
                    ElseIf start + cnt > index Then
                        cnt += delta
                    End If
                Else
                    Dim remEnd = index - delta
                    Dim newStart = If(start >= remEnd, start + delta, If(start >= index, index, start))
                    Dim lastEnd = start + cnt
                    Dim newEnd = If(lastEnd >= remEnd, lastEnd + delta, If(lastEnd >= index, index, lastEnd))
                    start = newStart : cnt = newEnd - newStart
                End If
                If cnt <= 0 Then Continue For
                kept.Add(If(isRow, New CellRange(start, s.Column, cnt, s.ColumnCount), New CellRange(s.Row, start, s.RowCount, cnt)))
            Next
            Spans.Clear()
            Spans.AddRange(kept.Where(Function(s) s.RowCount > 1 OrElse s.ColumnCount > 1))
        End Sub

        Friend Sub Clear()
            CellMap.Clear()
            RowMap.Clear()
            ColMap.Clear()
            Spans.Clear()
        End Sub
    End Class

    ''' <summary>A cell or a block of cells; setting a property writes every cell of the block, reading gives the first cell's.</summary>
    Public Class Cell
        Friend ReadOnly Area As SheetArea
        Friend ReadOnly R1 As Integer, C1 As Integer, R2 As Integer, C2 As Integer

        Friend Sub New(area As SheetArea, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.Area = area
            Me.R1 = Math.Min(r1, r2) : Me.R2 = Math.Max(r1, r2)
            Me.C1 = Math.Min(c1, c2) : Me.C2 = Math.Max(c1, c2)
        End Sub

        Private Sub Apply(action As Action(Of CellData))
            For r = R1 To R2
                For c = C1 To C2
                    action(Area.EnsureCell(r, c))
                Next
            Next
            Area.Sheet.Changed()
        End Sub

        Private ReadOnly Property Data As CellData
            Get
                Return Area.GetCell(R1, C1)
            End Get
        End Property

        Public ReadOnly Property Row As Row
            Get
                Return New Row(Area.RowOwner, R1, R2)
            End Get
        End Property

        Public ReadOnly Property Column As Column
            Get
                Return New Column(Area.ColOwner, C1, C2)
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim d = Data
                Return If(d Is Nothing, Nothing, d.Value)
            End Get
            Set(v As Object)
                If TypeOf v Is DBNull Then v = Nothing
                Apply(Sub(d) d.Value = v)
            End Set
        End Property

        Public Property Text As String
            Get
                Return Area.TextAt(R1, C1)
            End Get
            Set(v As String)
                For r = R1 To R2
                    For c = C1 To C2
                        Dim ct = Area.CellTypeAt(r, c)
                        If ct Is Nothing Then ct = SheetView.General
                        Area.EnsureCell(r, c).Value = ct.ParseText(If(v, ""))
                    Next
                Next
                Area.Sheet.Changed()
            End Set
        End Property

        ''' <summary>
        ''' Formulas are only stored in this stub and nothing evaluates them, so Value and Text
        ''' never show a formula's result, unlike Spread, which calculates the formula and gives its
        ''' result as the cell's value.
        ''' </summary>
        Public Property Formula As String
            Get
                Dim d = Data
                Return If(d Is Nothing OrElse d.Formula Is Nothing, "", d.Formula)
            End Get
            Set(v As String)
                Apply(Sub(d) d.Formula = v)
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim d = Data
                Return If(d Is Nothing, Nothing, d.Tag)
            End Get
            Set(v As Object)
                Apply(Sub(d) d.Tag = v)
            End Set
        End Property

        Public Property CellType As ICellType
            Get
                Dim d = Data
                Return If(d Is Nothing, Nothing, d.CellType)
            End Get
            Set(v As ICellType)
                Apply(Sub(d) d.CellType = v)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return Area.Resolve(Of Boolean?)(R1, C1, Function(d) d.Locked, Function(v) v.HasValue, Area.Sheet.DefaultStyle.Locked).Value
            End Get
            Set(v As Boolean)
                Apply(Sub(d) d.Locked = v)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return Area.Resolve(Of Font)(R1, C1, Function(d) d.Font, Function(v) v IsNot Nothing, If(Area.Sheet.DefaultStyle.Font, Control.DefaultFont))
            End Get
            Set(v As Font)
                Apply(Sub(d) d.Font = v)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Dim d = Data
                Return If(d Is Nothing, Color.Empty, d.BackColor)
            End Get
            Set(v As Color)
                Apply(Sub(d) d.BackColor = v)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Dim d = Data
                Return If(d Is Nothing, Color.Empty, d.ForeColor)
            End Get
            Set(v As Color)
                Apply(Sub(d) d.ForeColor = v)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return Area.Resolve(Of CellHorizontalAlignment?)(R1, C1, Function(d) d.HAlign, Function(v) v.HasValue, Area.Sheet.DefaultStyle.HorizontalAlignment).Value
            End Get
            Set(v As CellHorizontalAlignment)
                Apply(Sub(d) d.HAlign = v)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return Area.Resolve(Of CellVerticalAlignment?)(R1, C1, Function(d) d.VAlign, Function(v) v.HasValue, Area.Sheet.DefaultStyle.VerticalAlignment).Value
            End Get
            Set(v As CellVerticalAlignment)
                Apply(Sub(d) d.VAlign = v)
            End Set
        End Property

        Public Property Border As FarPoint.Win.ComplexBorder
            Get
                Dim d = Data
                Return If(d Is Nothing, Nothing, d.Border)
            End Get
            Set(v As FarPoint.Win.ComplexBorder)
                Apply(Sub(d) d.Border = v)
            End Set
        End Property

        Public Property CellPadding As CellPadding
            Get
                Dim d = Data
                Return If(d Is Nothing, Nothing, d.Padding)
            End Get
            Set(v As CellPadding)
                Apply(Sub(d) d.Padding = v)
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Dim s = Area.Spans.FirstOrDefault(Function(x) x.Row = R1 AndAlso x.Column = C1)
                Return If(s Is Nothing, 1, s.RowCount)
            End Get
            Set(v As Integer)
                Area.SetSpan(R1, C1, v, ColumnSpan)
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Dim s = Area.Spans.FirstOrDefault(Function(x) x.Row = R1 AndAlso x.Column = C1)
                Return If(s Is Nothing, 1, s.ColumnCount)
            End Get
            Set(v As Integer)
                Area.SetSpan(R1, C1, RowSpan, v)
            End Set
        End Property
    End Class

    ''' <summary>The cells of an area, by index or block.</summary>
    Public Class Cells
        Private ReadOnly _area As SheetArea
        Friend Sub New(area As SheetArea)
            _area = area
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(_area, row, column, row, column)
            End Get
        End Property
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(_area, row, column, row2, column2)
            End Get
        End Property
        ''' <summary>The first cell (in row, then column order) whose tag is the given text; Nothing when none.</summary>
        Default Public ReadOnly Property Item(tag As String) As Cell
            Get
                For Each kv In _area.CellMap.OrderBy(Function(x) x.Key)
                    If kv.Value.Tag IsNot Nothing AndAlso Convert.ToString(kv.Value.Tag) = tag Then
                        Dim r = CInt(kv.Key >> 32), c = CInt(CUInt(kv.Key And &HFFFFFFFFL))
                        Return New Cell(_area, r, c, r, c)
                    End If
                Next
                Return Nothing
            End Get
        End Property
        Public Function [Get](row As Integer, column As Integer) As Cell
            Return Item(row, column)
        End Function
    End Class

    ''' <summary>Shared part of Row and Column: a run of lines in an area.</summary>
    Public MustInherit Class LineBase
        Friend ReadOnly Area As SheetArea
        Friend ReadOnly I1 As Integer, I2 As Integer
        Friend ReadOnly IsDefault As Boolean

        Friend Sub New(area As SheetArea, i1 As Integer, i2 As Integer, Optional isDefault As Boolean = False)
            Me.Area = area
            Me.I1 = Math.Min(i1, i2) : Me.I2 = Math.Max(i1, i2)
            Me.IsDefault = isDefault
        End Sub

        Friend MustOverride ReadOnly Property Map As Dictionary(Of Integer, CellData)
        Friend MustOverride ReadOnly Property DefaultData As CellData

        Friend ReadOnly Property Data As CellData
            Get
                If IsDefault Then Return DefaultData
                Dim d As CellData = Nothing
                Map.TryGetValue(I1, d)
                Return d
            End Get
        End Property

        Friend Sub Apply(action As Action(Of CellData))
            If IsDefault Then
                action(DefaultData)
            Else
                For i = I1 To I2
                    action(Area.EnsureLine(Map, i))
                Next
            End If
            Area.Sheet.Changed()
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return I1
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Dim d = Data
                Return d Is Nothing OrElse d.Visible
            End Get
            Set(v As Boolean)
                Apply(Sub(d) d.Visible = v)
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim d = Data
                Return If(d Is Nothing, Nothing, d.Tag)
            End Get
            Set(v As Object)
                Apply(Sub(d) d.Tag = v)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Dim d = Data
                Return If(d Is Nothing OrElse Not d.Locked.HasValue, Area.Sheet.DefaultStyle.Locked, d.Locked.Value)
            End Get
            Set(v As Boolean)
                Apply(Sub(d) d.Locked = v)
            End Set
        End Property

        Public Property CellType As ICellType
            Get
                Dim d = Data
                Return If(d Is Nothing, Nothing, d.CellType)
            End Get
            Set(v As ICellType)
                Apply(Sub(d) d.CellType = v)
            End Set
        End Property

        Public Property Font As Font
            Get
                Dim d = Data
                Return If(d Is Nothing OrElse d.Font Is Nothing, If(Area.Sheet.DefaultStyle.Font, Control.DefaultFont), d.Font)
            End Get
            Set(v As Font)
                Apply(Sub(d) d.Font = v)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Dim d = Data
                Return If(d Is Nothing, Color.Empty, d.BackColor)
            End Get
            Set(v As Color)
                Apply(Sub(d) d.BackColor = v)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Dim d = Data
                Return If(d Is Nothing, Color.Empty, d.ForeColor)
            End Get
            Set(v As Color)
                Apply(Sub(d) d.ForeColor = v)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Dim d = Data
                Return If(d Is Nothing OrElse Not d.HAlign.HasValue, CellHorizontalAlignment.General, d.HAlign.Value)
            End Get
            Set(v As CellHorizontalAlignment)
                Apply(Sub(d) d.HAlign = v)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Dim d = Data
                Return If(d Is Nothing OrElse Not d.VAlign.HasValue, CellVerticalAlignment.General, d.VAlign.Value)
            End Get
            Set(v As CellVerticalAlignment)
                Apply(Sub(d) d.VAlign = v)
            End Set
        End Property

        Public Property Border As FarPoint.Win.ComplexBorder
            Get
                Dim d = Data
                Return If(d Is Nothing, Nothing, d.Border)
            End Get
            Set(v As FarPoint.Win.ComplexBorder)
                Apply(Sub(d) d.Border = v)
            End Set
        End Property

        Public Property Resizable As Boolean
            Get
                Dim d = Data
                Return d Is Nothing OrElse d.Resizable
            End Get
            Set(v As Boolean)
                Apply(Sub(d) d.Resizable = v)
            End Set
        End Property

        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    Public Class Row
        Inherits LineBase
        Friend Sub New(area As SheetArea, i1 As Integer, i2 As Integer, Optional isDefault As Boolean = False)
            MyBase.New(area, i1, i2, isDefault)
        End Sub
        Friend Overrides ReadOnly Property Map As Dictionary(Of Integer, CellData)
            Get
                Return Area.RowMap
            End Get
        End Property
        Friend Overrides ReadOnly Property DefaultData As CellData
            Get
                Return Area.DefaultRow
            End Get
        End Property

        Public Property Height As Single
            Get
                If IsDefault Then Return Area.DefaultRow.Size
                Dim d = Data
                Return If(d Is Nothing OrElse d.Size < 0, Area.DefaultRow.Size, d.Size)
            End Get
            Set(v As Single)
                Apply(Sub(d) d.Size = v)
            End Set
        End Property

        Public Property PageBreak As Boolean
            Get
                Dim d = Data
                Return d IsNot Nothing AndAlso d.PageBreak
            End Get
            Set(v As Boolean)
                Apply(Sub(d) d.PageBreak = v)
            End Set
        End Property

        ''' <summary>Row header text of the row (the last row-header column's cell).</summary>
        Public Property Label As String
            Get
                If Area Is Area.Sheet.DataArea AndAlso Not IsDefault Then
                    Dim h = Area.Sheet.RowHeaderArea
                    Return h.TextAt(I1, Math.Max(0, h.ColumnCount - 1))
                End If
                Dim d = Data
                Return If(d Is Nothing OrElse d.Label Is Nothing, "", d.Label)
            End Get
            Set(v As String)
                If Area Is Area.Sheet.DataArea AndAlso Not IsDefault Then
                    Dim h = Area.Sheet.RowHeaderArea
                    For i = I1 To I2
                        h.EnsureCell(i, Math.Max(0, h.ColumnCount - 1)).Value = v
                    Next
                    Area.Sheet.Changed()
                Else
                    Apply(Sub(d) d.Label = v)
                End If
            End Set
        End Property

        ''' <summary>Height that fits the tallest text of the row at its column widths.</summary>
        Public Function GetPreferredHeight() As Single
            Return Area.Sheet.PreferredRowHeight(I1)
        End Function
    End Class

    Public Class Column
        Inherits LineBase
        Friend Sub New(area As SheetArea, i1 As Integer, i2 As Integer, Optional isDefault As Boolean = False)
            MyBase.New(area, i1, i2, isDefault)
        End Sub
        Friend Overrides ReadOnly Property Map As Dictionary(Of Integer, CellData)
            Get
                Return Area.ColMap
            End Get
        End Property
        Friend Overrides ReadOnly Property DefaultData As CellData
            Get
                Return Area.DefaultCol
            End Get
        End Property

        Public Property Width As Single
            Get
                If IsDefault Then Return Area.DefaultCol.Size
                Dim d = Data
                Return If(d Is Nothing OrElse d.Size < 0, Area.DefaultCol.Size, d.Size)
            End Get
            Set(v As Single)
                Apply(Sub(d) d.Size = v)
            End Set
        End Property

        ''' <summary>Column header text of the column (the last column-header row's cell).</summary>
        Public Property Label As String
            Get
                If Area Is Area.Sheet.DataArea AndAlso Not IsDefault Then
                    Dim h = Area.Sheet.ColumnHeaderArea
                    Return h.TextAt(Math.Max(0, h.RowCount - 1), I1)
                End If
                Dim d = Data
                Return If(d Is Nothing OrElse d.Label Is Nothing, "", d.Label)
            End Get
            Set(v As String)
                If Area Is Area.Sheet.DataArea AndAlso Not IsDefault Then
                    Dim h = Area.Sheet.ColumnHeaderArea
                    For i = I1 To I2
                        h.EnsureCell(Math.Max(0, h.RowCount - 1), i).Value = v
                    Next
                    Area.Sheet.Changed()
                Else
                    Apply(Sub(d) d.Label = v)
                End If
            End Set
        End Property

        Public Property AllowAutoFilter As Boolean

        ''' <summary>Width that fits the widest text of the column.</summary>
        Public Function GetPreferredWidth() As Single
            Return Area.Sheet.PreferredColumnWidth(I1)
        End Function
    End Class

    Public Class Rows
        Private ReadOnly _area As SheetArea
        Friend Sub New(area As SheetArea)
            _area = area
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return New Row(_area, index, index)
            End Get
        End Property
        Public Function [Get](index As Integer) As Row
            Return Item(index)
        End Function
        Public ReadOnly Property [Default] As Row
            Get
                Return New Row(_area, 0, 0, True)
            End Get
        End Property
    End Class

    Public Class Columns
        Private ReadOnly _area As SheetArea
        Friend Sub New(area As SheetArea)
            _area = area
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return New Column(_area, index, index)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As Column
            Get
                Return New Column(_area, index, index2)
            End Get
        End Property
        ''' <summary>The column whose tag, or else header text, is the given name; Nothing when none.</summary>
        Default Public ReadOnly Property Item(name As String) As Column
            Get
                For Each kv In _area.ColMap.OrderBy(Function(x) x.Key)
                    If kv.Value.Tag IsNot Nothing AndAlso Convert.ToString(kv.Value.Tag) = name Then Return New Column(_area, kv.Key, kv.Key)
                Next
                For c = 0 To _area.ColumnCount - 1
                    If Item(c).Label = name Then Return Item(c)
                Next
                Return Nothing
            End Get
        End Property
        Public Function [Get](index As Integer) As Column
            Return Item(index)
        End Function
        Public ReadOnly Property [Default] As Column
            Get
                Return New Column(_area, 0, 0, True)
            End Get
        End Property
    End Class

    ''' <summary>A header or footer part of a sheet.</summary>
    Public Class SheetHeader
        Friend ReadOnly Area As SheetArea
        Friend Sub New(area As SheetArea)
            Me.Area = area
        End Sub
        Public Property Visible As Boolean = True
        Public Property DefaultStyle As New NamedStyle
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Letters
        Public Property AutoTextIndex As Integer = -1
        Public ReadOnly Property Cells As Cells
            Get
                Return Area.Cells
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return Area.Rows
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return Area.Columns
            End Get
        End Property
        Public Property RowCount As Integer
            Get
                Return Area.RowCount
            End Get
            Set(value As Integer)
                Area.RowCount = value
            End Set
        End Property
        Public Property ColumnCount As Integer
            Get
                Return Area.ColumnCount
            End Get
            Set(value As Integer)
                Area.ColumnCount = value
            End Set
        End Property
    End Class

    Public Class FilterBarInfo
        Public Property DefaultStyle As New NamedStyle
    End Class

End Namespace

Namespace FarPoint.Win.Spread.Model
    ''' <summary>A block of cells: first row and column and the counts.</summary>
    Public Class CellRange
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row
            Me.Column = column
            Me.RowCount = rowCount
            Me.ColumnCount = columnCount
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
        Public Function Contains(r As Integer, c As Integer) As Boolean
            Return r >= Row AndAlso r < Row + RowCount AndAlso c >= Column AndAlso c < Column + ColumnCount
        End Function
    End Class
End Namespace
