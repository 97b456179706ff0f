Imports FarPoint.Win.Spread

''' <summary>
''' 상병 입력: shows a copy of the chart sheet beside the diagnosis search. The copy's diagnosis cells
''' (tags SKCODEn and SKMYUNGn) are grouped by their number n; a code double-clicked in the search
''' goes into the highlighted group (SkCellFocusManager), which then moves on to the next group, and
''' a click on a diagnosis cell highlights its group. 입력 hands back each cell's tag and value.
''' </summary>
Public Class FrmInputSk
    Implements IInputSk

    Public Event OnInputClicked(result As IEnumerable(Of (code As String, myung As String))) Implements IInputSk.OnInputClicked
    Public Event OnShown() Implements IInputSk.OnShown

    Private _focus As SkCellFocusManager
    Private ReadOnly _skCells As New List(Of Cell)

    Public Sub PasteSheet(paste As Action(Of SheetView)) Implements IInputSk.PasteSheet
        Dim sv = sprSheet.Sheets(0)
        paste(sv)
        ' The whole pasted copy is the range whose diagnosis cells take part.
        sv.AddSelection(0, 0, sv.RowCount, sv.ColumnCount)
        _focus = New SkCellFocusManager(sv)
        _skCells.Clear()
        _skCells.AddRange(SkCellFocusManager.GetSkCells(sv))
        For Each cell In _skCells
            Dim tag = cell.Tag.ToString
            _focus.AddCell(tag.Substring(If(tag.StartsWith("SKCODE"), "SKCODE".Length, "SKMYUNG".Length)), cell)
        Next
        _focus.OrderByDict()
        _focus.SetDarkModeAnotherCells()
        _focus.FocusNext()
    End Sub

    Public Sub LoadSearchControl(dto As InfoDto) Implements IInputSk.LoadSearchControl
        SkSearchControl1.SetDto(dto)
        SkSearchControl1.Search()
    End Sub

    Private Sub SkSearchControl1_OnSkSelected(sk_cd As String, sk_myung As String) Handles SkSearchControl1.OnSkSelected
        If sk_cd = "" Then Return
        _focus.SetValues(sk_cd, sk_myung)
        _focus.FocusNext()
    End Sub

    Private Sub sprSheet_CellClick(sender As Object, e As CellClickEventArgs) Handles sprSheet.CellClick
        If e.ColumnHeader OrElse e.RowHeader Then Return
        Dim cell = _skCells.FirstOrDefault(Function(c) c.Row.Index = e.Row AndAlso c.Column.Index = e.Column)
        If cell IsNot Nothing Then _focus.HighlightCells(cell)
    End Sub

    Private Sub btnInput_Click(sender As Object, e As EventArgs) Handles btnInput.Click
        RaiseEvent OnInputClicked(_focus.Result.ToList())
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FrmInputSk_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RaiseEvent OnShown()
    End Sub
End Class
