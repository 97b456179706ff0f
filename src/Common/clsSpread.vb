' The hospital system's shared spread cell helpers (borders, selected rows, remembered sort and place).
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Namespace Global.pelnodexModCommon

    Public Class clsSpread

        ''' <summary>Which side of a block a border command works on.</summary>
        Public Enum SpCellBorder
            Top = 1
            Bottom = 2
            Left = 3
            Right = 4
            Outer = 5
        End Enum

        ''' <summary>Whether a border command draws (Action) or clears (NoAction) the side.</summary>
        Public Enum eBorderAction_Add
            NoAction = 0
            Action = 1
        End Enum

        ''' <summary>The reference of a cell as a formula writes it, e.g. row 2, column 27 gives "AB3".</summary>
        Public Shared Function CellFormulaStr(ByVal Row As Integer, ByVal Col As Integer) As String
            If Row < 0 OrElse Col < 0 Then Return ""
            Dim letters As String = ""
            Dim n As Integer = Col + 1
            Do While n > 0
                Dim m As Integer = (n - 1) Mod 26
                letters = ChrW(AscW("A"c) + m) & letters
                n = (n - 1) \ 26
            Loop
            Return letters & (Row + 1).ToString()
        End Function

        ''' <summary>The rows touched by the selection, each once, in ascending order.</summary>
        Public Shared Function GetSelection_RowList(ByVal Sheet As SheetView) As List(Of Integer)
            Dim rows As New SortedSet(Of Integer)
            If Sheet IsNot Nothing Then
                For i As Integer = 0 To Sheet.SelectionCount - 1
                    Dim cr = Sheet.GetSelection(i)
                    If cr Is Nothing Then Continue For
                    Dim r0 As Integer = If(cr.Row < 0, 0, cr.Row)
                    Dim rc As Integer = If(cr.Row < 0 OrElse cr.RowCount < 0, Sheet.RowCount, cr.RowCount)
                    For r As Integer = r0 To Math.Min(r0 + rc, Sheet.RowCount) - 1
                        rows.Add(r)
                    Next
                Next
            End If
            Return rows.ToList()
        End Function

        ''' <summary>
        ''' Draws or clears border lines on the selected block of the active sheet (the active cell
        ''' when nothing is selected).
        ''' </summary>
        Public Class BorderController

            Public Enum LinePosition
                Top = 1
                Bottom = 2
                Left = 3
                Right = 4
                Outer = 5
            End Enum

            Private ReadOnly _spread As FpSpread

            ''' <summary>Colour of the lines drawn.</summary>
            Public Property LineColor As Color = Color.Black

            Public Sub New(ByVal Spread As FpSpread)
                _spread = Spread
            End Sub

            ''' <summary>
            ''' Sets the side Position of every selected block to Style; Style None removes the
            ''' line. Outer sets all four outside edges.
            ''' </summary>
            Public Sub DrawLine(ByVal Position As LinePosition, ByVal Style As ComplexBorderSideStyle)
                Dim sheet As SheetView = _spread.ActiveSheet
                If sheet Is Nothing Then Exit Sub
                Dim side As New ComplexBorderSide(Style, LineColor)
                Dim blocks As New List(Of Integer())
                For i As Integer = 0 To sheet.SelectionCount - 1
                    Dim cr = sheet.GetSelection(i)
                    If cr Is Nothing Then Continue For
                    Dim r0 As Integer = If(cr.Row < 0, 0, cr.Row)
                    Dim rc As Integer = If(cr.Row < 0 OrElse cr.RowCount < 0, sheet.RowCount, cr.RowCount)
                    Dim c0 As Integer = If(cr.Column < 0, 0, cr.Column)
                    Dim cc As Integer = If(cr.Column < 0 OrElse cr.ColumnCount < 0, sheet.ColumnCount, cr.ColumnCount)
                    If rc > 0 AndAlso cc > 0 Then blocks.Add({r0, c0, r0 + rc - 1, c0 + cc - 1})
                Next
                If blocks.Count = 0 AndAlso sheet.ActiveRowIndex >= 0 AndAlso sheet.ActiveColumnIndex >= 0 Then
                    Dim r = sheet.ActiveRowIndex, c = sheet.ActiveColumnIndex
                    Dim span = sheet.GetSpanCell(r, c)
                    If span IsNot Nothing Then
                        blocks.Add({span.Row, span.Column, span.Row + span.RowCount - 1, span.Column + span.ColumnCount - 1})
                    Else
                        blocks.Add({r, c, r, c})
                    End If
                End If

                Dim all As Boolean = (Position = LinePosition.Outer)
                For Each b In blocks
                    pelnodexModComSpread.modComSpread.BorderSet(sheet, b(0), b(1), b(2), b(3), side,
                        all OrElse Position = LinePosition.Left,
                        all OrElse Position = LinePosition.Top,
                        all OrElse Position = LinePosition.Right,
                        all OrElse Position = LinePosition.Bottom)
                Next
            End Sub

        End Class

        ''' <summary>
        ''' Keeps a list sheet's sort, active row and scroll position across a reload. The active row
        ''' is found again by the text of its key column.
        ''' </summary>
        Public Class Remember

            Private ReadOnly _sheet As SheetView
            Private ReadOnly _keyColumn As Integer
            Private _sortColumn As Integer = -1
            Private _ascending As Boolean = True
            Private _key As String = ""
            Private _activeColumn As Integer = 0
            Private _topRow As Integer = 0

            Public Sub New(ByVal Sheet As SheetView, ByVal KeyColumn As Integer)
                _sheet = Sheet
                _keyColumn = KeyColumn
            End Sub

            ''' <summary>
            ''' Notes the sort that SpreadSort last applied, the key of the active row and the top
            ''' visible row. With KeepColumn the active column is noted too.
            ''' </summary>
            Public Sub SortRows_Start(Optional ByVal KeepColumn As Boolean = False)
                Dim state = pelnodexModComSpread.modComSpread.GetSortState(_sheet)
                _sortColumn = state.Column
                _ascending = state.Ascending
                Dim r As Integer = _sheet.ActiveRowIndex
                If r >= 0 AndAlso r < _sheet.RowCount AndAlso _keyColumn < _sheet.ColumnCount Then
                    _key = Trim(_sheet.GetText(r, _keyColumn) & "")
                Else
                    _key = ""
                End If
                _activeColumn = If(KeepColumn, Math.Max(_sheet.ActiveColumnIndex, 0), 0)
                Dim spr = _sheet.FpSpread
                _topRow = If(spr Is Nothing, 0, spr.GetViewportTopRow(0))
            End Sub

            ''' <summary>Sorts the reloaded sheet again as it was sorted; ShowIndicator marks the sorted column.</summary>
            Public Sub SortRows_End(Optional ByVal ShowIndicator As Boolean = False)
                If _sortColumn < 0 OrElse _sortColumn >= _sheet.ColumnCount OrElse _sheet.RowCount = 0 Then Exit Sub
                _sheet.SortRows(_sortColumn, _ascending, ShowIndicator)
                Dim state = pelnodexModComSpread.modComSpread.GetSortState(_sheet)
                state.Column = _sortColumn
                state.Ascending = _ascending
            End Sub

            ''' <summary>
            ''' Makes the row with the noted key active again; with KeepColumn in the noted column,
            ''' otherwise in the first. Returns False when the key is gone.
            ''' </summary>
            Public Function SortRows_SetActiveCell(Optional ByVal KeepColumn As Boolean = False) As Boolean
                If _key = "" Then Return False
                For r As Integer = 0 To _sheet.RowCount - 1
                    If Trim(_sheet.GetText(r, _keyColumn) & "") = _key Then
                        _sheet.SetActiveCell(r, If(KeepColumn, Math.Min(_activeColumn, _sheet.ColumnCount - 1), 0))
                        Return True
                    End If
                Next
                Return False
            End Function

            ''' <summary>Scrolls back to the noted top row, as far as the sheet still has rows.</summary>
            Public Sub SortRows_SetViewPortTopRow()
                Dim spr = _sheet.FpSpread
                If spr Is Nothing OrElse _sheet.RowCount = 0 Then Exit Sub
                spr.SetViewportTopRow(0, Math.Min(_topRow, _sheet.RowCount - 1))
            End Sub

        End Class

    End Class

End Namespace
