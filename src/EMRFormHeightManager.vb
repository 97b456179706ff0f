Imports FarPoint.Win.Spread
Imports pelnodexModCommon

''' <summary>
''' EMRForm에서 Spread Height 변경을 관리한다
''' </summary>
Public Class EMRFormHeightManager
    Private ReadOnly _spread As FpSpread
    ''' <summary>
    ''' Set by SetCellInfo and read by SetHeight(Integer), so SetCellInfo must run for the current
    ''' active cell before any resize.
    ''' </summary>
    Private _spanCell As Model.CellRange
    ''' <summary>
    ''' Holds the first measured height of each cell, keyed "row,col". That height is the floor when
    ''' the cell shrinks later. Clear empties it.
    ''' </summary>
    Private _areaHeightDict As Dictionary(Of String, Integer)

    Private ReadOnly Property Sv As SheetView
        Get
            Return _spread.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property ActiveRowIdx As Integer
        Get
            Return Sv.ActiveRowIndex
        End Get
    End Property

    Private ReadOnly Property ActiveColIdx As Integer
        Get
            Return Sv.ActiveColumnIndex
        End Get
    End Property

    Private ReadOnly Property DictKey As String
        Get
            Return $"{ActiveRowIdx},{ActiveColIdx}"
        End Get
    End Property

    ''' <summary>
    ''' Sums the row heights and column widths across the span, starting at the active cell. For
    ''' example, a span of three 20-pixel rows gives a height of 60. The loop assumes the active
    ''' cell is the span's anchor.
    ''' </summary>
    Private Function GetSize() As Size
        Dim spanCell = Sv.GetSpanCell(ActiveRowIdx, ActiveColIdx)

        Dim cellHeight As Integer
        Dim cellWidth As Integer

        If Not spanCell Is Nothing Then
            For row = ActiveRowIdx To ActiveRowIdx + spanCell.RowCount - 1
                cellHeight += Sv.Rows(row).Height
            Next

            For col = ActiveColIdx To ActiveColIdx + spanCell.ColumnCount - 1
                cellWidth += Sv.Columns(col).Width
            Next
        Else
            cellHeight += Sv.Rows(ActiveRowIdx).Height
            cellWidth += Sv.Columns(ActiveColIdx).Width
        End If

        Return New Size(cellWidth, cellHeight)
    End Function

    ''' <summary>
    ''' The first call for a key records the current height as that cell's base. Later calls return
    ''' the stored value and ignore the argument.
    ''' </summary>
    Private Function GetBaseHeight(cellHeight As Integer) As Integer
        If Not _areaHeightDict.Keys.Contains(DictKey) Then
            _areaHeightDict.Add(DictKey, cellHeight)
            Return cellHeight
        Else
            Return _areaHeightDict(DictKey)
        End If
    End Function

    ''' <summary>
    ''' Measures the content on a throwaway 1×1 sheet sized like the cell. The cell's font (or the
    ''' control's font when it has none), cell type and value are copied in. The preferred height
    ''' then gets a 5% margin, so a preferred 100 becomes 105.
    ''' </summary>
    Private Function GetPrefHeight(cellSize As Size) As Integer
        Using wkSheetView As New SheetView With {.RowCount = 1, .ColumnCount = 1}
            wkSheetView.Rows(0).Height = cellSize.Height
            wkSheetView.Columns(0).Width = cellSize.Width

            Dim wkCell = wkSheetView.Cells(0, 0)
            Dim cell = Sv.Cells(ActiveRowIdx, ActiveColIdx)

            wkCell.Font = If(cell.Font Is Nothing, _spread.Font, cell.Font)
            wkCell.CellType = cell.CellType
            wkCell.Value = cell.Value

            Return CInt(wkSheetView.GetPreferredRowHeight(0) * 1.05)
        End Using
    End Function

    Private Sub SetHeight(height As Integer)
        ' A span gets the total split evenly over its rows, so 90 over 3 rows gives each row 30.
        If Not _spanCell Is Nothing Then
            For row = ActiveRowIdx To ActiveRowIdx + _spanCell.RowCount - 1
                Sv.Rows(row).Height = height / _spanCell.RowCount
            Next
        Else
            Sv.Rows(ActiveRowIdx).Height = height
        End If
    End Sub


    Public Sub New(spread As FpSpread)
        _spread = spread
        _areaHeightDict = New Dictionary(Of String, Integer)
    End Sub

    Public Sub Clear()
        _areaHeightDict.Clear()
    End Sub


    ''' <summary>
    ''' 문서 양식 활성화형에서 활성화된 영역과 타입을 설정한다
    ''' </summary>
    Public Function SetCellInfo() As Boolean
        ' A negative index means there is no active cell.
        If ActiveRowIdx < 0 Or ActiveColIdx < 0 Then
            Return False
        End If

        Dim attrModel = MrAttrData.GetModelFromSpreadTag(_spread, ActiveRowIdx, ActiveColIdx)
        ' Only fields whose tag attribute type is TEXTAREA, compared case-insensitively, take part
        ' in auto-height.
        If UCase(attrModel.type) <> "TEXTAREA" Then
            Return False
        End If

        _spanCell = Sv.GetSpanCell(ActiveRowIdx, ActiveColIdx)
        Return True
    End Function

    ''' <summary>
    ''' 조건에 맞는 높이변경
    ''' </summary>
    ''' <param name="ignoreBaseHeight">기본높이 무시</param>
    Public Sub SetHeight(ignoreBaseHeight As Boolean)
        Dim cellSize = GetSize()
        Dim prefHeight = GetPrefHeight(cellSize)

        ' With ignoreBaseHeight the cell fits its content exactly, even below its recorded base
        ' height.
        If ignoreBaseHeight Then
            SetHeight(prefHeight)
            Return
        End If

        Dim baseHeight = GetBaseHeight(cellSize.Height)

        ' The cell resizes when content overflows, when it would shrink under its base (clamped to
        ' the base), or when it is taller than 700. For example, with base 60, current 120 and
        ' preferred 40, it goes back to 60. With preferred 90 it stays at 120. With current 800
        ' and preferred 500, it becomes 500.
        If prefHeight > cellSize.Height Or prefHeight < baseHeight Or cellSize.Height > 700 Then
            If prefHeight < baseHeight Then
                prefHeight = baseHeight
            End If

            SetHeight(prefHeight)
        End If
    End Sub
End Class
