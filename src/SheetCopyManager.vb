Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Public Class SheetCopyManager
    ''' <summary>
    ''' Holds the dimensions and row and column sizes of the most recent copy, and stays Nothing
    ''' until a copy has run; PasteSheet relies on that to do nothing before any copy.
    ''' </summary>
    Private _copyLogic As SheetCopyLogic
    Private _clipboardManager As ClipboardManager

    ''' <summary>
    ''' Records the copied range's row and column counts along with the height of each row and the
    ''' width of each column, so PasteSheet can reshape the destination sheet before pasting.
    ''' </summary>
    Private Class SheetCopyLogic
        Private ReadOnly _rowHeightDict As New Dictionary(Of Integer, Integer)
        Private ReadOnly _colWidthDict As New Dictionary(Of Integer, Integer)
        Private ReadOnly _rowCount As Integer = 0
        Private ReadOnly _colCount As Integer = 0
        ''' <summary>
        ''' These cursors are advanced before each store, so the first size added lands under key 0.
        ''' </summary>
        Private _row As Integer = -1
        Private _col As Integer = -1

        Public ReadOnly Property RowCount As Integer
            Get
                Return _rowCount
            End Get
        End Property
        Public ReadOnly Property ColCount As Integer
            Get
                Return _colCount
            End Get
        End Property
        ''' <summary>
        ''' TryGetValue leaves height at 0 when the key is absent, so asking for an index beyond
        ''' those added returns 0 rather than failing.
        ''' </summary>
        Public Function GetRowHeight(row As Integer) As Integer
            Dim height As Integer
            _rowHeightDict.TryGetValue(row, height)
            Return height
        End Function
        Public Function GetColWidth(col As Integer) As Integer
            Dim width As Integer
            _colWidthDict.TryGetValue(col, width)
            Return width
        End Function
        Public Sub AddRowHeight(height As Integer)
            ' The index starts at -1, so keys are 0-based relative to the copied range. A range
            ' starting at row 5 with 3 rows stores the heights of rows 5, 6 and 7 under keys 0, 1
            ' and 2.
            _row += 1
            _rowHeightDict(_row) = height
        End Sub
        ''' <summary>
        ''' This follows the same counting as AddRowHeight: the first width added is stored under
        ''' key 0.
        ''' </summary>
        Public Sub AddColWidth(width As Integer)
            _col += 1
            _colWidthDict(_col) = width
        End Sub

        ''' <summary>
        ''' Only the counts are taken from the range, so the caller must add exactly RowCount
        ''' heights and ColCount widths for every index PasteSheet asks for to have a real value.
        ''' </summary>
        Public Sub New(_range As CellRange)
            _rowCount = _range.RowCount
            _colCount = _range.ColumnCount
        End Sub
    End Class

#Region "Utility"

    ''' <summary>
    ''' The clipboard is saved before ClipboardCopy overwrites it. A new SheetCopyLogic replaces the
    ''' old one, so each copy discards the sizes from the previous one. For a range at row 2 with 3
    ''' rows, the loop reads rows 2 to 4.
    ''' </summary>
    Private Sub CopySelectionSheet(sv As SheetView, range As CellRange)
        ' 클립보드 상태 저장
        _clipboardManager.SaveClipboard()

        _copyLogic = New SheetCopyLogic(range)
        For row As Integer = range.Row To range.Row + range.RowCount - 1
            _copyLogic.AddRowHeight(sv.Rows(row).Height)
        Next
        For col As Integer = range.Column To range.Column + range.ColumnCount - 1
            _copyLogic.AddColWidth(sv.Columns(col).Width)
        Next
        sv.ClipboardCopy(range, ClipboardCopyOptions.All)
    End Sub

#End Region


#Region "Constructor"

    Public Sub New()
        _clipboardManager = New ClipboardManager()
    End Sub

#End Region


#Region "Command"

    Public Sub CopyAll(sourceSheet As SheetView)
        ' CellRange takes counts, not end indexes, so this range covers the whole sheet.
        Dim range As New CellRange(0, 0, sourceSheet.RowCount, sourceSheet.ColumnCount)
        CopySelectionSheet(sourceSheet, range)
    End Sub
    Public Sub CopySelectionSheet(sourceSheet As SheetView)
        ' Only the first selection is used, even if the sheet holds several.
        Dim range As CellRange = sourceSheet.GetSelection(0)
        CopySelectionSheet(sourceSheet, range)
    End Sub
    Public Sub PasteSheet(destinationSheet As SheetView)
        ' Nothing has been copied yet.
        If _copyLogic Is Nothing Then Return

        ' Setting the row count to 0 first clears any existing rows before resizing.
        destinationSheet.RowCount = 0
        destinationSheet.RowCount = _copyLogic.RowCount
        destinationSheet.ColumnCount = _copyLogic.ColCount

        ' These loops start at 0 to match the keys AddRowHeight and AddColWidth used, so the
        ' height of source row 5 in a range starting at row 5 goes to destination row 0.
        For row As Integer = 0 To _copyLogic.RowCount - 1
            destinationSheet.Rows(row).Height = _copyLogic.GetRowHeight(row)
        Next
        For col As Integer = 0 To _copyLogic.ColCount - 1
            destinationSheet.Columns(col).Width = _copyLogic.GetColWidth(col)
        Next


        ' 클립보드 붙여넣기
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()

        ' The paste runs only after the rows and columns have been sized.
        destinationSheet.ClipboardPaste()
    End Sub
    ''' <summary>
    ''' This puts back the clipboard contents saved at copy time; it is the caller's job to call it
    ''' once pasting is done.
    ''' </summary>
    Public Sub RestoreClipboard()
        _clipboardManager.RestoreClipboard()
    End Sub

#End Region
End Class
