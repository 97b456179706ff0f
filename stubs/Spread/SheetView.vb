' Stand-in for the spreadsheet control's sheet (FarPoint.Win.Spread.SheetView): sizes, headers, spans, active cell, selection, row and column edits, clipboard.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    ''' <summary>
    ''' Models a spreadsheet sheet as four SheetArea instances (data, column header, row header,
    ''' column footer) whose cell maps are keyed by a long, read back with the row in the high 32
    ''' bits and the column in the low 32 bits. Row and column inserts, removals, trims and sorts
    ''' rewrite those keys directly, moving the data area together with the header or footer areas
    ''' that share its axis. The active cell and selections live in private fields kept within the
    ''' data area's bounds, and most edits end in Changed, which notifies the owning FpSpread only
    ''' while no BeginInit call is still open. Copy keeps a cloned block in a shared field, so a
    ''' later paste whose clipboard text still matches restores full cell settings and spans;
    ''' otherwise paste splits the clipboard text into lines and tabs and sets each cell's Text.
    ''' </summary>
    Public Enum ClipboardCopyOptions
        All
        Text
        Formatting
    End Enum

    Public Enum ClipboardPasteOptions
        All
        Values
        Formatting
        AsString
    End Enum

    Public Class SheetView
        Implements ISupportInitialize, IDisposable

        Friend Shared ReadOnly General As New GeneralCellType

        Friend ReadOnly DataArea As SheetArea
        Friend ReadOnly ColumnHeaderArea As SheetArea
        Friend ReadOnly RowHeaderArea As SheetArea
        Friend ReadOnly ColumnFooterArea As SheetArea
        Private ReadOnly _selections As New List(Of CellRange)
        Private _activeRow As Integer, _activeCol As Integer
        Private _suspend As Integer

        Public Sub New()
            DataArea = New SheetArea(Me)
            ColumnHeaderArea = New SheetArea(Me) With {.ColOwner = DataArea, .OwnRowCount = 1}
            RowHeaderArea = New SheetArea(Me) With {.RowOwner = DataArea, .OwnColCount = 1}
            ColumnFooterArea = New SheetArea(Me) With {.ColOwner = DataArea, .OwnRowCount = 1}
            RowHeaderArea.DefaultCol.Size = 35
            ColumnHeader = New SheetHeader(ColumnHeaderArea)
            RowHeader = New SheetHeader(RowHeaderArea) With {.AutoText = HeaderAutoText.Numbers}
            ColumnFooter = New SheetHeader(ColumnFooterArea) With {.Visible = False, .AutoText = HeaderAutoText.Blank}
            Reset()
        End Sub

        Public Sub New(name As String)
            Me.New()
            SheetName = name
        End Sub

        ''' <summary>Back to an empty 500 x 26 sheet with default settings.</summary>
        Public Sub Reset()
            For Each a In {DataArea, ColumnHeaderArea, RowHeaderArea, ColumnFooterArea}
                a.Clear()
            Next
            DataArea.OwnRowCount = 500
            DataArea.OwnColCount = 26
            DataArea.DefaultRow = New CellData With {.Size = 20}
            DataArea.DefaultCol = New CellData With {.Size = 60}
            ColumnHeaderArea.OwnRowCount = 1
            RowHeaderArea.OwnColCount = 1
            DefaultStyle = New NamedStyle("DataAreaDefault")
            Protect = True
            _selections.Clear()
            _activeRow = 0 : _activeCol = 0
            Changed()
        End Sub

        Public Property SheetName As String = "Sheet1"
        Public Property Tag As Object

        Public Sub Dispose() Implements IDisposable.Dispose
            If Owner IsNot Nothing AndAlso Owner.Sheets.Contains(Me) Then Owner.Sheets.Remove(Me)
        End Sub
        Private _visible As Boolean = True
        ''' <summary>A hidden sheet has no tab; hiding the active sheet makes the first visible one active, and
        ''' showing a sheet while the active one is hidden makes it active.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If Owner IsNot Nothing Then Owner.SheetVisibilityChanged(Me)
            End Set
        End Property
        Friend Property Owner As FpSpread

        ''' <summary>The spread that shows this sheet.</summary>
        Public ReadOnly Property FpSpread As FpSpread
            Get
                Return Owner
            End Get
        End Property

        Friend Sub Changed()
            If _suspend = 0 AndAlso Owner IsNot Nothing Then Owner.ModelChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _suspend += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _suspend = Math.Max(0, _suspend - 1)
            Changed()
        End Sub

#Region "Parts and styles"
        Public Property RowCount As Integer
            Get
                Return DataArea.RowCount
            End Get
            Set(value As Integer)
                DataArea.RowCount = value
                If _activeRow >= value Then _activeRow = Math.Max(0, value - 1)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return DataArea.ColumnCount
            End Get
            Set(value As Integer)
                DataArea.ColumnCount = value
                If _activeCol >= value Then _activeCol = Math.Max(0, value - 1)
            End Set
        End Property

        Public ReadOnly Property Cells As Cells
            Get
                Return DataArea.Cells
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return DataArea.Rows
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return DataArea.Columns
            End Get
        End Property

        Public ReadOnly Property ColumnHeader As SheetHeader
        Public ReadOnly Property RowHeader As SheetHeader
        Public ReadOnly Property ColumnFooter As SheetHeader
        Public ReadOnly Property FilterBar As New FilterBarInfo

        Public Property ColumnHeaderVisible As Boolean
            Get
                Return ColumnHeader.Visible
            End Get
            Set(value As Boolean)
                ColumnHeader.Visible = value
                Changed()
            End Set
        End Property
        Public Property RowHeaderVisible As Boolean
            Get
                Return RowHeader.Visible
            End Get
            Set(value As Boolean)
                RowHeader.Visible = value
                Changed()
            End Set
        End Property

        Public Property DefaultStyle As NamedStyle
        Public Property SheetCornerStyle As New NamedStyle
        Public Property FilterBarHeaderStyle As New NamedStyle
        Public Property ColumnFooterSheetCornerStyle As New NamedStyle
        Public Property ActiveSkin As SheetSkin
        Public Property ReferenceStyle As ReferenceStyle = ReferenceStyle.A1
        Public Property GrayAreaBackColor As Color = Color.Gray
        Public Property OperationMode As OperationMode = OperationMode.Normal
        Public Property SelectionUnit As SelectionUnit = SelectionUnit.Cell
        Public Property SelectionPolicy As SelectionPolicy = SelectionPolicy.MultiRange
        Public Property Protect As Boolean = True
        Public Property HorizontalGridLine As New GridLine(GridLineType.Flat)
        Public Property VerticalGridLine As New GridLine(GridLineType.Flat)
        Public Property PrintInfo As New PrintInfo
        Public Property FrozenRowCount As Integer
#End Region

#Region "Active cell and selection"
        ''' <summary>-1 while the sheet has no rows.</summary>
        Public Property ActiveRowIndex As Integer
            Get
                If RowCount = 0 Then Return -1
                Return _activeRow
            End Get
            Set(value As Integer)
                SetActiveCell(value, _activeCol)
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return _activeCol
            End Get
            Set(value As Integer)
                SetActiveCell(_activeRow, value)
            End Set
        End Property

        Public ReadOnly Property ActiveCell As Cell
            Get
                Return Cells(_activeRow, _activeCol)
            End Get
        End Property

        Public Sub SetActiveCell(row As Integer, column As Integer)
            SetActiveCell(row, column, True)
        End Sub

        Public Sub SetActiveCell(row As Integer, column As Integer, clearSelection As Boolean)
            row = Math.Max(0, Math.Min(row, Math.Max(0, RowCount - 1)))
            column = Math.Max(0, Math.Min(column, Math.Max(0, ColumnCount - 1)))
            Dim moved = row <> _activeRow OrElse column <> _activeCol
            _activeRow = row : _activeCol = column
            If clearSelection Then _selections.Clear()
            If Owner IsNot Nothing AndAlso moved Then Owner.ActiveCellMoved(Me)
            Changed()
        End Sub

        Public ReadOnly Property SelectionCount As Integer
            Get
                Return _selections.Count
            End Get
        End Property

        ''' <summary>The selected block at index; Nothing when there is none.</summary>
        Public Function GetSelection(index As Integer) As CellRange
            If index >= 0 AndAlso index < _selections.Count Then Return _selections(index)
            Return Nothing
        End Function

        ''' <summary>The first selected block, or the active cell (its span) when nothing is selected.</summary>
        Friend Function SelectionOrActive() As CellRange
            If _selections.Count > 0 Then Return _selections(0)
            Dim span = DataArea.FindSpan(_activeRow, _activeCol)
            Return If(span, New CellRange(_activeRow, _activeCol, 1, 1))
        End Function

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            If SelectionPolicy = SelectionPolicy.Single OrElse SelectionPolicy = SelectionPolicy.Range Then _selections.Clear()
            _selections.Add(New CellRange(row, column, rowCount, columnCount))
            Changed()
        End Sub

        Public Sub ClearSelection()
            _selections.Clear()
            Changed()
        End Sub

        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            Return _selections.Any(Function(s) s.Contains(row, column))
        End Function

        ''' <summary>True when more than one block, or a block of more than one cell, is selected.</summary>
        Public ReadOnly Property IsBlockSelected As Boolean
            Get
                Return _selections.Count > 1 OrElse _selections.Any(Function(s) s.RowCount * s.ColumnCount > 1)
            End Get
        End Property
#End Region

#Region "Spans"
        Public Sub AddSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            DataArea.SetSpan(row, column, rowCount, columnCount)
        End Sub
        Public Sub RemoveSpanCell(row As Integer, column As Integer)
            DataArea.SetSpan(row, column, 1, 1)
        End Sub
        Public Function GetSpanCell(row As Integer, column As Integer) As CellRange
            Return DataArea.FindSpan(row, column)
        End Function
        Public Sub AddColumnHeaderSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            ColumnHeaderArea.SetSpan(row, column, rowCount, columnCount)
        End Sub
#End Region

#Region "Rows and columns"
        Friend Sub TrimRows(count As Integer)
            For Each a In {DataArea, RowHeaderArea}
                For Each k In a.CellMap.Keys.Where(Function(x) CInt(x >> 32) >= count).ToList()
                    a.CellMap.Remove(k)
                Next
                a.Spans.RemoveAll(Function(s) s.Row >= count)
            Next
            For Each k In DataArea.RowMap.Keys.Where(Function(x) x >= count).ToList()
                DataArea.RowMap.Remove(k)
            Next
            _selections.RemoveAll(Function(s) s.Row >= count)
        End Sub

        Friend Sub TrimColumns(count As Integer)
            For Each a In {DataArea, ColumnHeaderArea, ColumnFooterArea}
                For Each k In a.CellMap.Keys.Where(Function(x) CInt(CUInt(x And &HFFFFFFFFL)) >= count).ToList()
                    a.CellMap.Remove(k)
                Next
                a.Spans.RemoveAll(Function(s) s.Column >= count)
            Next
            For Each k In DataArea.ColMap.Keys.Where(Function(x) x >= count).ToList()
                DataArea.ColMap.Remove(k)
            Next
            _selections.RemoveAll(Function(s) s.Column >= count)
        End Sub

        Friend Sub InsertLines(area As SheetArea, isRow As Boolean, index As Integer, count As Integer)
            If count <= 0 Then Return
            If isRow Then
                If area Is DataArea Then
                    DataArea.OwnRowCount += count
                    DataArea.Shift(True, index, count)
                    RowHeaderArea.Shift(True, index, count)
                Else
                    area.OwnRowCount += count
                    area.Shift(True, index, count)
                End If
            Else
                If area Is DataArea Then
                    DataArea.OwnColCount += count
                    DataArea.Shift(False, index, count)
                    ColumnHeaderArea.Shift(False, index, count)
                    ColumnFooterArea.Shift(False, index, count)
                Else
                    area.OwnColCount += count
                    area.Shift(False, index, count)
                End If
            End If
            Changed()
        End Sub

        Friend Sub RemoveLines(area As SheetArea, isRow As Boolean, index As Integer, count As Integer)
            If isRow Then
                count = Math.Min(count, area.RowCount - index)
            Else
                count = Math.Min(count, area.ColumnCount - index)
            End If
            If count <= 0 OrElse index < 0 Then Return
            If isRow Then
                If area Is DataArea Then
                    DataArea.Shift(True, index, -count)
                    RowHeaderArea.Shift(True, index, -count)
                    DataArea.OwnRowCount -= count
                    If _activeRow >= DataArea.OwnRowCount Then _activeRow = Math.Max(0, DataArea.OwnRowCount - 1)
                Else
                    area.Shift(True, index, -count)
                    area.OwnRowCount -= count
                End If
            Else
                If area Is DataArea Then
                    DataArea.Shift(False, index, -count)
                    ColumnHeaderArea.Shift(False, index, -count)
                    ColumnFooterArea.Shift(False, index, -count)
                    DataArea.OwnColCount -= count
                    If _activeCol >= DataArea.OwnColCount Then _activeCol = Math.Max(0, DataArea.OwnColCount - 1)
                Else
                    area.Shift(False, index, -count)
                    area.OwnColCount -= count
                End If
            End If
            _selections.Clear()
            Changed()
        End Sub

        Public Sub AddRows(row As Integer, count As Integer)
            InsertLines(DataArea, True, row, count)
        End Sub
        Public Sub RemoveRows(row As Integer, count As Integer)
            RemoveLines(DataArea, True, row, count)
        End Sub
        Public Sub AddColumns(column As Integer, count As Integer)
            InsertLines(DataArea, False, column, count)
        End Sub
        Public Sub RemoveColumns(column As Integer, count As Integer)
            RemoveLines(DataArea, False, column, count)
        End Sub
#End Region

#Region "Data"
        Public Function GetColumnWidth(column As Integer) As Single
            Return Columns(column).Width
        End Function
        Public Sub SetColumnWidth(column As Integer, width As Single)
            Columns(column).Width = width
        End Sub
        Public Function GetRowHeight(row As Integer) As Single
            Return Rows(row).Height
        End Function
        Public Sub SetRowHeight(row As Integer, height As Single)
            Rows(row).Height = height
        End Sub

        ''' <summary>Reorders whole rows (cells, row settings, row header) by the values of one column; empty values go last.</summary>
        Public Sub SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean)
            ' showIndicator is ignored in this stub and nothing is drawn on the column header,
            ' unlike Spread, whose SortRows shows a sort indicator on the sorted column when it is
            ' True.
            Dim keys = Enumerable.Range(0, RowCount).Select(Function(r) New With {.Row = r, .Value = Cells(r, column).Value}).ToList()
            Dim cmp = Function(a As Object, b As Object) As Integer
                          If a Is Nothing AndAlso b Is Nothing Then Return 0
                          If a Is Nothing Then Return 1
                          If b Is Nothing Then Return -1
                          Dim r As Integer
                          If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String Then
                              r = Convert.ToDouble(a).CompareTo(Convert.ToDouble(b))
                          Else
                              r = String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
                          End If
                          Return If(ascending, r, -r)
                      End Function
            Dim order = keys.OrderBy(Function(k) k, Comparer(Of Object).Create(Function(a, b) cmp(a.Value, b.Value))).ThenBy(Function(k) k.Row).Select(Function(k) k.Row).ToList()
            Dim newIndex As New Dictionary(Of Integer, Integer)
            For i = 0 To order.Count - 1
                newIndex(order(i)) = i
            Next
            For Each a In {DataArea, RowHeaderArea}
                Dim cells = a.CellMap.ToList()
                a.CellMap.Clear()
                For Each kv In cells
                    Dim r = CInt(kv.Key >> 32), c = CInt(CUInt(kv.Key And &HFFFFFFFFL))
                    If newIndex.ContainsKey(r) Then r = newIndex(r)
                    a.CellMap(SheetArea.Key(r, c)) = kv.Value
                Next
            Next
            Dim rows = DataArea.RowMap.ToList()
            DataArea.RowMap.Clear()
            For Each kv In rows
                DataArea.RowMap(If(newIndex.ContainsKey(kv.Key), newIndex(kv.Key), kv.Key)) = kv.Value
            Next
            Changed()
        End Sub

        Public Function GetText(row As Integer, column As Integer) As String
            Return DataArea.TextAt(row, column)
        End Function

        ''' <summary>Empties a block: values and formulas only, or every setting of its cells too.</summary>
        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            For Each k In DataArea.CellMap.Keys.ToList()
                Dim r = CInt(k >> 32), c = CInt(CUInt(k And &HFFFFFFFFL))
                If r < row OrElse r >= row + rowCount OrElse c < column OrElse c >= column + columnCount Then Continue For
                If dataOnly Then
                    DataArea.CellMap(k).Value = Nothing
                    DataArea.CellMap(k).Formula = Nothing
                Else
                    DataArea.CellMap.Remove(k)
                End If
            Next
            If Not dataOnly Then DataArea.Spans.RemoveAll(Function(s) s.Row >= row AndAlso s.Row < row + rowCount AndAlso s.Column >= column AndAlso s.Column < column + columnCount)
            Changed()
        End Sub

        Private Function HasItem(d As CellData, flags As NonEmptyItemFlag) As Boolean
            If (flags And NonEmptyItemFlag.Data) <> 0 AndAlso Not d.IsEmptyData Then Return True
            If (flags And NonEmptyItemFlag.Tag) <> 0 AndAlso d.Tag IsNot Nothing Then Return True
            If (flags And NonEmptyItemFlag.Style) <> 0 AndAlso (d.CellType IsNot Nothing OrElse d.Font IsNot Nothing OrElse d.BackColor <> Color.Empty OrElse d.Border IsNot Nothing) Then Return True
            Return False
        End Function

        ''' <summary>Index of the last row holding the given kind of item, -1 when none.</summary>
        Public Function GetLastNonEmptyRow(flags As NonEmptyItemFlag) As Integer
            Dim last = -1
            For Each kv In DataArea.CellMap
                Dim r = CInt(kv.Key >> 32)
                If r > last AndAlso r < RowCount AndAlso HasItem(kv.Value, flags) Then last = r
            Next
            Return last
        End Function

        Public Function GetLastNonEmptyColumn(flags As NonEmptyItemFlag) As Integer
            Dim last = -1
            For Each kv In DataArea.CellMap
                Dim c = CInt(CUInt(kv.Key And &HFFFFFFFFL))
                If c > last AndAlso c < ColumnCount AndAlso HasItem(kv.Value, flags) Then last = c
            Next
            Return last
        End Function

        ''' <summary>Height that fits the tallest text of the row at its column widths (spanned cells use the span's width).</summary>
        Public Function GetPreferredRowHeight(row As Integer) As Single
            Return PreferredRowHeight(row)
        End Function

        Friend Function PreferredRowHeight(row As Integer) As Single
            Dim best As Single = 0
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For Each kv In DataArea.CellMap
                    If CInt(kv.Key >> 32) <> row Then Continue For
                    Dim c = CInt(CUInt(kv.Key And &HFFFFFFFFL))
                    Dim text = DataArea.TextAt(row, c)
                    If text = "" Then Continue For
                    Dim span = DataArea.FindSpan(row, c)
                    If span IsNot Nothing AndAlso (span.Row <> row OrElse span.RowCount > 1) Then Continue For
                    Dim w As Single = 0
                    For cc = c To If(span Is Nothing, c, span.Column + span.ColumnCount - 1)
                        w += DataArea.ColumnWidth(cc)
                    Next
                    Dim f = If(Cells(row, c).Font, If(Owner IsNot Nothing, Owner.Font, Control.DefaultFont))
                    Dim ct = TryCast(DataArea.CellTypeAt(row, c), TextCellType)
                    Dim sz = If(ct IsNot Nothing AndAlso (ct.Multiline OrElse ct.WordWrap), g.MeasureString(text, f, CInt(Math.Max(1, w - 4))), g.MeasureString(text, f))
                    best = Math.Max(best, sz.Height + 4)
                Next
            End Using
            Return If(best = 0, DataArea.DefaultRow.Size, CSng(Math.Ceiling(best)))
        End Function

        Friend Function PreferredColumnWidth(column As Integer) As Single
            Dim best As Single = 0
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For Each kv In DataArea.CellMap
                    If CInt(CUInt(kv.Key And &HFFFFFFFFL)) <> column Then Continue For
                    Dim r = CInt(kv.Key >> 32)
                    Dim text = DataArea.TextAt(r, column)
                    If text <> "" Then best = Math.Max(best, g.MeasureString(text, If(Cells(r, column).Font, If(Owner IsNot Nothing, Owner.Font, Control.DefaultFont))).Width + 6)
                Next
            End Using
            Return If(best = 0, DataArea.DefaultCol.Size, CSng(Math.Ceiling(best)))
        End Function
#End Region

#Region "Clipboard"
        ''' <summary>Cells copied last, with every setting, for a paste that keeps them.</summary>
        Private Shared _copied As ClipData

        Private Class ClipData
            Public Cells As New Dictionary(Of Long, CellData)
            Public Spans As New List(Of CellRange)
            Public RowCount As Integer, ColumnCount As Integer
            Public Text As String
        End Class

        Public Sub ClipboardCopy()
            ClipboardCopy(SelectionOrActive(), ClipboardCopyOptions.All)
        End Sub

        ''' <summary>Copies a block: its text, tab separated, to the clipboard and the cells themselves for a paste here.</summary>
        Public Sub ClipboardCopy(range As CellRange, options As ClipboardCopyOptions)
            If range Is Nothing Then Return
            Dim clip As New ClipData With {.RowCount = range.RowCount, .ColumnCount = range.ColumnCount}
            Dim sb As New Text.StringBuilder
            For r = 0 To range.RowCount - 1
                For c = 0 To range.ColumnCount - 1
                    If c > 0 Then sb.Append(vbTab)
                    sb.Append(DataArea.TextAt(range.Row + r, range.Column + c).Replace(vbCrLf, " ").Replace(vbLf, " "))
                    Dim d = DataArea.GetCell(range.Row + r, range.Column + c)
                    If d IsNot Nothing Then
                        Dim copy = d.Clone()
                        If options = ClipboardCopyOptions.Formatting Then copy.Value = Nothing : copy.Formula = Nothing
                        clip.Cells(SheetArea.Key(r, c)) = copy
                    End If
                Next
                sb.Append(vbCrLf)
            Next
            If options <> ClipboardCopyOptions.Text Then
                For Each s In DataArea.Spans
                    If range.Contains(s.Row, s.Column) Then clip.Spans.Add(New CellRange(s.Row - range.Row, s.Column - range.Column, s.RowCount, s.ColumnCount))
                Next
            End If
            clip.Text = sb.ToString()
            _copied = clip
            Try
                Clipboard.SetText(If(clip.Text = "", " ", clip.Text))
            Catch
            End Try
        End Sub

        Public Sub ClipboardCut()
            Dim sel = SelectionOrActive()
            ClipboardCopy(sel, ClipboardCopyOptions.All)
            ClearRange(sel.Row, sel.Column, sel.RowCount, sel.ColumnCount, True)
        End Sub

        Public Sub ClipboardPaste()
            ClipboardPaste(ClipboardPasteOptions.All)
        End Sub

        ''' <summary>Pastes at the active cell: the copied cells when the clipboard still holds them, else the clipboard's tab separated text.</summary>
        Public Sub ClipboardPaste(options As ClipboardPasteOptions)
            Dim text As String = Nothing
            Try
                If Clipboard.ContainsText() Then text = Clipboard.GetText()
            Catch
            End Try
            Dim r0 = _activeRow, c0 = _activeCol
            If _copied IsNot Nothing AndAlso (text Is Nothing OrElse text = _copied.Text OrElse text = " " OrElse text.TrimEnd() = _copied.Text.TrimEnd()) Then
                For r = 0 To _copied.RowCount - 1
                    For c = 0 To _copied.ColumnCount - 1
                        If r0 + r >= RowCount OrElse c0 + c >= ColumnCount Then Continue For
                        Dim src As CellData = Nothing
                        _copied.Cells.TryGetValue(SheetArea.Key(r, c), src)
                        Dim k = SheetArea.Key(r0 + r, c0 + c)
                        Select Case options
                            Case ClipboardPasteOptions.All
                                If src Is Nothing Then DataArea.CellMap.Remove(k) Else DataArea.CellMap(k) = src.Clone()
                            Case ClipboardPasteOptions.Values, ClipboardPasteOptions.AsString
                                Dim d = DataArea.EnsureCell(r0 + r, c0 + c)
                                d.Value = If(src Is Nothing, Nothing, If(options = ClipboardPasteOptions.AsString AndAlso src.Value IsNot Nothing, CObj(Convert.ToString(src.Value)), src.Value))
                                d.Formula = If(src Is Nothing, Nothing, src.Formula)
                            Case ClipboardPasteOptions.Formatting
                                Dim d = DataArea.EnsureCell(r0 + r, c0 + c)
                                Dim keep = d.Value, keepF = d.Formula
                                Dim n = If(src Is Nothing, New CellData, src.Clone())
                                n.Value = keep : n.Formula = keepF
                                DataArea.CellMap(k) = n
                        End Select
                    Next
                Next
                If options = ClipboardPasteOptions.All OrElse options = ClipboardPasteOptions.Formatting Then
                    For Each s In _copied.Spans
                        DataArea.SetSpan(r0 + s.Row, c0 + s.Column, s.RowCount, s.ColumnCount)
                    Next
                End If
            ElseIf text IsNot Nothing Then
                Dim lines = text.Replace(vbCrLf, vbLf).TrimEnd(ChrW(10)).Split(ChrW(10))
                For r = 0 To lines.Length - 1
                    Dim parts = lines(r).Split(ChrW(9))
                    For c = 0 To parts.Length - 1
                        If r0 + r < RowCount AndAlso c0 + c < ColumnCount Then Cells(r0 + r, c0 + c).Text = parts(c)
                    Next
                Next
            End If
            Changed()
        End Sub

#End Region

    End Class

End Namespace
