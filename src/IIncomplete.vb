Imports pelnodexModCommon

''' <summary>
''' 미완료 화면 (IncompleteController 가 사용하는 뷰)
''' </summary>
Public Interface IIncomplete
    ''' <summary>
    ''' frmIncomplete returns only the date part of each picker, without the time.
    ''' </summary>
    Property StartDate As Date
    Property EndDate As Date
    ''' <summary>"전체", "미완료" or "완료".</summary>
    ReadOnly Property ListKind As String
    ''' <summary>
    ''' frmIncomplete uses the controller in its handlers and in SetPatientInfo and Clear.
    ''' </summary>
    Sub SetController(controller As IncompleteController)
    Sub SetEnableControls()
    Sub LoadList(list As List(Of (it As ItModel, ic As IncompleteModel)))
    Sub SetPatientInfo(it As ItModel, ic As IncompleteModel)
    ''' <summary>
    ''' Returns a new record that copies both roles' user and check from the shown one.
    ''' </summary>
    Function GetIncompleteModel() As IncompleteModel
    Sub LoadInfo(uls As List(Of IncompleteUlModel), duls As List(Of IncompleteDtUlModel))
    Sub Clear()
End Interface
