Imports FarPoint.Win.Spread

''' <summary>
''' 상병 입력: shows a copy of the chart sheet beside the diagnosis search; the diagnoses picked
''' from the search list are handed back on 입력.
''' </summary>
Public Class FrmInputSk
    Implements IInputSk

    Public Event OnInputClicked(result As IEnumerable(Of (code As String, myung As String))) Implements IInputSk.OnInputClicked
    Public Event OnShown() Implements IInputSk.OnShown

    Public Sub PasteSheet(paste As Action(Of SheetView)) Implements IInputSk.PasteSheet
        paste(sprSheet.Sheets(0))
    End Sub

    Public Sub LoadSearchControl(dto As InfoDto) Implements IInputSk.LoadSearchControl
        SkSearchControl1.SetDto(dto)
        SkSearchControl1.Search()
    End Sub

    ''' <summary>A code already in the list is not added twice.</summary>
    Private Sub SkSearchControl1_OnSkSelected(sk_cd As String, sk_myung As String) Handles SkSearchControl1.OnSkSelected
        If sk_cd = "" Then Return
        For Each r As DataGridViewRow In grdSelected.Rows
            If CStr(r.Cells(0).Value) = sk_cd Then Return
        Next
        grdSelected.Rows.Add(sk_cd, sk_myung)
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        For Each r As DataGridViewRow In grdSelected.SelectedRows
            grdSelected.Rows.Remove(r)
        Next
    End Sub

    Private Sub btnInput_Click(sender As Object, e As EventArgs) Handles btnInput.Click
        Dim result As New List(Of (code As String, myung As String))
        For Each r As DataGridViewRow In grdSelected.Rows
            result.Add((CStr(r.Cells(0).Value), CStr(r.Cells(1).Value)))
        Next
        RaiseEvent OnInputClicked(result)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FrmInputSk_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RaiseEvent OnShown()
    End Sub
End Class
