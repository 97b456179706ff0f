Imports FarPoint.Win.Spread

''' <summary>
''' 상병 입력 화면 (InputSkController 가 사용하는 뷰)
''' </summary>
Public Interface IInputSk
    ''' <summary>Raised with the chosen codes and names when the user confirms.</summary>
    Event OnInputClicked(result As IEnumerable(Of (code As String, myung As String)))
    Event OnShown()
    ''' <summary>Runs paste on the view's sheet.</summary>
    Sub PasteSheet(paste As Action(Of SheetView))
    Sub LoadSearchControl(dto As InfoDto)
End Interface
