''' <summary>
''' Connects an IInputSk view to a SheetCopyManager. The view is given the paste routine and the
''' search data. Once the view is shown, the clipboard is restored, and input results go to the
''' caller's callback.
''' </summary>
Public Class InputSkController
    Private _view As IInputSk
    Private ReadOnly _copyManager As SheetCopyManager
    Private ReadOnly _resultCallBack As Action(Of IEnumerable(Of (code As String, myung As String)))

    Public Sub New(view As IInputSk, copyManager As SheetCopyManager, dto As InfoDto, resultCallBack As Action(Of IEnumerable(Of (code As String, myung As String))))
        _view = view
        _copyManager = copyManager
        _resultCallBack = resultCallBack
        _view.PasteSheet(AddressOf copyManager.PasteSheet)
        _view.LoadSearchControl(dto)
        AddHandler _view.OnInputClicked, AddressOf OnInputClicked
        AddHandler _view.OnShown, AddressOf OnShown
    End Sub

    Private Sub OnShown()
        _copyManager.RestoreClipboard()
    End Sub

    Private Sub OnInputClicked(result As IEnumerable(Of (code As String, myung As String)))
        ' A Nothing callback is allowed, and the result is then dropped.
        _resultCallBack?.Invoke(result)
    End Sub
End Class
