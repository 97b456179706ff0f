''' <summary>
''' 상병 검색 컨트롤 (SkSearchControl)
''' </summary>
Public Interface ISkSearchControl
    Event OnSearch()
    Event OnSkSelected(sk_cd As String, sk_myung As String)
    ReadOnly Property Info As InfoDto
    ''' <summary>True while the all-diagnoses tab is chosen.</summary>
    ReadOnly Property SearchAllSk As Boolean
    Sub SetDto(dto As InfoDto)
    Sub LoadList(skList As List(Of SkSearchModel))
    Sub Search()
End Interface
