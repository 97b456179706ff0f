' Groups tagged cells of a SheetView under string keys, highlights one group at a time and writes
' chosen values into it. AddCell builds the groups, and OrderByDict sorts them so that FocusNext
' cycles in key order. HighlightCells or FocusNext sets the selected key, which SetValues then
' writes into. SetDarkModeAnotherCells dims and locks the sheet except for the grouped cells. The
' shared GetSkCells finds selected cells whose tag starts with "SKCODE" or "SKMYUNG".
Imports FarPoint.Win.Spread

Public Class SkCellFocusManager
    ''' <summary>
    ''' FindKey returns the first group, in enumeration order, that contains a cell.
    ''' </summary>
    Private ReadOnly _skCellDict As New Dictionary(Of String, List(Of Cell)) '정렬 필요
    ''' <summary>
    ''' Stays Nothing until HighlightCells or FocusNext picks a group, and SetValues does nothing
    ''' while it is empty.
    ''' </summary>
    Private _selectedKey As String
    Private ReadOnly _sv As SheetView


#Region "함수"

    Private ReadOnly Property IsKeyEmpty As Boolean
        Get
            Return String.IsNullOrEmpty(_selectedKey)
        End Get
    End Property
    ''' <summary>
    ''' Searches every group in turn and returns Nothing if the cell is in no group, in which case
    ''' HighlightCells ignores the click.
    ''' </summary>
    Private Function FindKey(cell As Cell) As String
        For Each kvp In _skCellDict
            If kvp.Value.Contains(cell) Then
                Return kvp.Key
            End If
        Next

        Return Nothing
    End Function
    Private Function GetAllSkCells() As List(Of Cell)
        Dim result As New List(Of Cell)
        For Each value In _skCellDict.Values
            result.AddRange(value)
        Next

        Return result
    End Function
    ''' <summary>
    ''' Passing Nothing for the Color structure resets every grouped cell to Color.Empty.
    ''' </summary>
    Private Sub ClearHighlights()
        Dim allSkCells = GetAllSkCells()
        SetColors(allSkCells, Nothing)
    End Sub
    ''' <summary>
    ''' With keys {"A","B","C"} and "C" selected, idx goes 2 to 3, past lastIdx 2, so it wraps to 0.
    ''' With no selection or an unknown key, IndexOf gives -1, so the first key comes next.
    ''' </summary>
    Private Function GetNextIndexByKeys(keys As List(Of String)) As Integer
        Dim idx As Integer = keys.IndexOf(_selectedKey)
        Dim lastIdx As Integer = keys.Count - 1

        idx += 1
        If idx > lastIdx Then idx = 0

        Return idx
    End Function
    Private Sub SetColors(cells As IEnumerable(Of Cell), color As Color)
        For Each cell In cells
            cell.BackColor = color
        Next
    End Sub
    ''' <summary>
    ''' Scrolls only when the row is above the top visible row or more than 15 rows below it. For
    ''' example, row 40 with top 20 gives pos 20, so the top becomes 30.
    ''' </summary>
    Private Sub SetActiveCell(cell As Cell)
        If cell Is Nothing Then Return
        Dim row As Integer = cell.Row.Index
        Dim col As Integer = cell.Column.Index

        _sv.SetActiveCell(row, col)
        Dim rowTop As Integer = _sv.FpSpread.GetViewportTopRow(0)
        Dim pos As Integer = row - rowTop
        If pos < 0 OrElse pos > 15 Then
            _sv.FpSpread.SetViewportTopRow(0, row - 10)
        End If
    End Sub
    ''' <summary>
    ''' Clears every group first so that only one group is pink. The first cell of the group becomes
    ''' active, and an empty group skips that step.
    ''' </summary>
    Private Sub SetHighlights(cells As IEnumerable(Of Cell))
        ClearHighlights()
        SetActiveCell(cells.FirstOrDefault)

        SetColors(cells, Color.LightPink)
    End Sub
    Public Shared Function HasSkAttribute(sv As SheetView) As Boolean
        Return GetSkCells(sv).Any
    End Function


#End Region


#Region "Constructor"

    Public Sub New(sv As SheetView)
        _sv = sv
    End Sub

#End Region


#Region "Property"

    ''' <summary>
    ''' Returns pairs in group enumeration order, with the code taken from each cell's Tag and the
    ''' myung from its Value.
    ''' </summary>
    Public ReadOnly Property Result As IEnumerable(Of (code As String, myung As String))
        Get
            Dim allSkCells = GetAllSkCells()
            Return allSkCells.Select(Function(cell)
                                         Dim code As String = cell.Tag?.ToString
                                         Dim myung As String = cell.Value?.ToString
                                         Return (code, myung)
                                     End Function)
        End Get
    End Property

#End Region


#Region "Command"

    Public Sub HighlightCells(cell As Cell)
        Dim key As String = FindKey(cell)
        If String.IsNullOrEmpty(key) = False Then
            _selectedKey = key
            Dim skCells = _skCellDict(_selectedKey)
            SetHighlights(skCells)
        End If
    End Sub
    ''' <summary>
    ''' Appends to an existing group or creates a new one. Duplicates are not checked, so the same
    ''' cell can be added twice.
    ''' </summary>
    Public Sub AddCell(key As String, cell As Cell)
        Dim value As List(Of Cell) = Nothing
        If _skCellDict.TryGetValue(key, value) Then
            value.Add(cell)
        Else
            value = New List(Of Cell) From {cell}
        End If
        _skCellDict(key) = value
    End Sub
    ''' <summary>
    ''' Re-adds the entries in ascending key order under the default string comparison, which is the
    ''' key order FocusNext walks.
    ''' </summary>
    Public Sub OrderByDict()
        Dim sortedList = _skCellDict.OrderBy(Function(kvp) kvp.Key).ToList
        _skCellDict.Clear()

        For Each entry In sortedList
            _skCellDict.Add(entry.Key, entry.Value)
        Next
    End Sub
    Public Sub SetDarkModeAnotherCells()
        ' At least one row and one column are needed to form the whole-sheet range.
        If _sv.RowCount = 0 OrElse _sv.ColumnCount = 0 Then Return


        Dim allCells = _sv.Cells(0, 0, _sv.RowCount - 1, _sv.ColumnCount - 1)
        allCells.BackColor = Color.FromArgb(50, 150, 150, 150)
        allCells.Locked = True


        Dim skCells = GetAllSkCells()
        ' Unlocks only the grouped cells, leaving them the only editable ones on the locked sheet.
        skCells.ForEach(Sub(cell)
                            cell.Locked = False
                        End Sub)

    End Sub
    Public Sub FocusNext()
        '먼저 key들을 순서대로 뽑아내야함
        '다음 인덱스 구해야함
        Dim keys = _skCellDict.Keys.ToList
        If keys.Count = 0 Then Return


        '다음으로 이동
        Dim nextIdx = GetNextIndexByKeys(keys)
        _selectedKey = keys(nextIdx)

        Dim skCells = _skCellDict(_selectedKey)
        SetHighlights(skCells)
    End Sub
    ''' <summary>
    ''' In the selected group, cells tagged "SKCODE…" receive the code and cells tagged "SKMYUNG…"
    ''' receive the myung.
    ''' </summary>
    Public Sub SetValues(code As String, myung As String)
        If IsKeyEmpty Then Return
        Dim skCells = _skCellDict(_selectedKey)

        For Each cell In skCells
            Dim tag As String = cell.Tag?.ToString
            If tag.StartsWith("SKCODE") Then
                cell.Value = code
            End If

            If tag.StartsWith("SKMYUNG") Then
                cell.Value = myung
            End If
        Next
    End Sub

#End Region


#Region "Iterative"

    ''' <summary>
    ''' Scans the sheet row by row and yields each selected cell whose tag starts with a listed
    ''' prefix. No tag can start with both prefixes, so each cell is yielded at most once.
    ''' </summary>
    Public Shared Iterator Function GetSkCells(sv As SheetView) As IEnumerable(Of Cell)
        For row As Integer = 0 To sv.RowCount - 1
            For col As Integer = 0 To sv.ColumnCount - 1
                Dim cell = sv.Cells(row, col)
                Dim tag As String = cell.Tag?.ToString
                If tag Is Nothing Then Continue For

                Dim checkList() As String = {"SKCODE", "SKMYUNG"}
                For Each check In checkList
                    If tag.StartsWith(check) = False Then Continue For
                    If sv.IsSelected(row, col) = False Then Continue For
                    Yield cell
                Next
            Next
        Next
    End Function

#End Region
End Class
