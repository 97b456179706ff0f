Imports pelnodexModCommon

''' <summary>
''' 미완료 기본정보 설정 화면 (IncompleteBaseController 가 사용하는 뷰)
''' </summary>
Public Interface IIncompleteBase
    Property Kind As IncompleteBaseKind
    ''' <summary>The form type chosen on the detail tab.</summary>
    ReadOnly Property Title As String
    Sub SetController(controller As IncompleteBaseController)
    Sub Clear()
    Function GetList() As List(Of String)
    Sub LoadData(list As List(Of String))
    Sub SetComboBoxOfKind(list As List(Of String))
    Sub LoadList(uls As List(Of IncompleteUlModel))
End Interface
