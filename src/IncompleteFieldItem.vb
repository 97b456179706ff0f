Imports pelnodexModCommon

''' <summary>
''' 미완료 항목 지정: lists the detail items of the form's incomplete category and the sheet cell each
''' one is read from. Choosing an item selects its cell; 현재 셀 지정 ties the item to the active cell.
''' </summary>
Public Class IncompleteFieldItem

    ''' <summary>Raised with an item's cell so the form can select it.</summary>
    Public Event CellSelected(row As Integer, col As Integer)
    ''' <summary>Raised with the action that ties the chosen item to a cell; the form runs it on its active cell.</summary>
    Public Event SubmitClicked(submitAction As Action(Of Integer, Integer))

    Private _mrfCode As String = ""
    Private ReadOnly _cells As New Dictionary(Of String, (Integer, Integer))

    Public Sub Clear()
        _mrfCode = ""
        _cells.Clear()
        grdItems.Rows.Clear()
        lblTitle.Text = "미완료 항목"
    End Sub

    ''' <summary>Shows the items of the category ulTitle with the cells saved for form mrfCode.</summary>
    Public Sub LoadData(ulTitle As String, mrfCode As String)
        Clear()
        _mrfCode = Trim(mrfCode & "")
        ulTitle = Trim(ulTitle & "")
        If ulTitle = "" Then Return
        lblTitle.Text = "미완료 항목 - " & ulTitle

        If _mrfCode <> "" Then
            For Each kv In EmrFieldModel.GetRowColDictOfIncomplete(_mrfCode)
                _cells(kv.Key) = (kv.Value.Item1, kv.Value.Item2)
            Next
        End If

        For Each kind In IncompleteLiModel.GetKinds(ulTitle)
            grdItems.Rows.Add(kind, "")
        Next
        ' Cells saved for items that are no longer in the category are dropped on the next save.
        For Each k In _cells.Keys.ToList
            If Not grdItems.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells(0).Value) = k) Then _cells.Remove(k)
        Next
        RefreshCells()
    End Sub

    Private Sub RefreshCells()
        For Each r As DataGridViewRow In grdItems.Rows
            Dim rc As (Integer, Integer)
            r.Cells(1).Value = If(_cells.TryGetValue(CStr(r.Cells(0).Value), rc), $"{rc.Item1}, {rc.Item2}", "")
        Next
    End Sub

    ''' <summary>Writes the item cells of the loaded form.</summary>
    Public Sub Save()
        If _mrfCode = "" Then Return
        EmrFieldModel.SaveRowColOfIncomplete(_mrfCode, _cells.ToDictionary(Function(kv) kv.Key, Function(kv) Tuple.Create(kv.Value.Item1, kv.Value.Item2)))
    End Sub

    Private ReadOnly Property SelectedKind As String
        Get
            If grdItems.CurrentRow Is Nothing Then Return Nothing
            Return CStr(grdItems.CurrentRow.Cells(0).Value)
        End Get
    End Property

    Private Sub grdItems_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdItems.CellClick
        If e.RowIndex < 0 Then Return
        Dim rc As (Integer, Integer)
        If _cells.TryGetValue(CStr(grdItems.Rows(e.RowIndex).Cells(0).Value), rc) Then
            RaiseEvent CellSelected(rc.Item1, rc.Item2)
        End If
    End Sub

    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        Dim kind = SelectedKind
        If kind Is Nothing Then Return
        RaiseEvent SubmitClicked(Sub(row As Integer, col As Integer)
                                     ' One cell holds one item: an item already on that cell gives it up.
                                     For Each k In _cells.Where(Function(x) x.Value.Item1 = row AndAlso x.Value.Item2 = col).Select(Function(x) x.Key).ToList
                                         _cells.Remove(k)
                                     Next
                                     _cells(kind) = (row, col)
                                     RefreshCells()
                                 End Sub)
    End Sub

    Private Sub btnRelease_Click(sender As Object, e As EventArgs) Handles btnRelease.Click
        Dim kind = SelectedKind
        If kind Is Nothing Then Return
        _cells.Remove(kind)
        RefreshCells()
    End Sub
End Class
