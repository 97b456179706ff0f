Imports pelnodexModCommon

''' <summary>
''' 미완료 기본정보 설정 화면의 컨트롤러
''' </summary>
Public Class IncompleteBaseController
	Private ReadOnly _view As IIncompleteBase

	Sub New(view As IIncompleteBase)
		_view = view
		_view.SetController(Me)

		LoadList()
		LoadData(False)
	End Sub

	Friend Sub Clear()
		_view.Clear()
	End Sub

	''' <summary>
	''' 각 입력칸에 입력된 값을 저장합니다.
	''' </summary>
	''' <returns></returns>
	Friend Function Save() As Boolean
		Dim vList As List(Of String) = _view.GetList()
		' 입력칸에 값이 없는 경우, 저장하지 않고 종료
		If vList.Count = 0 Then
			modCommon.Msg("명칭을 먼저 입력하세요.!!", MessageBoxButtons.OK, 1, "")
			Return False
		End If

		If _view.Kind = IncompleteBaseKind.서식종류 Then
			' 서식종류 탭의 경우, 기존 데이터를 모두 삭제하고 최신 목록을 저장합니다.
			IncompleteUlModel.DeleteAll()
			For i = 0 To vList.Count - 1
				Dim item As New IncompleteUlModel With {
					.Title = vList(i),
					.Auth = 0,
					.Dup = i
				}
				item.Save()
			Next
		Else
			' 세부항목 탭인데 서식종류가 선택 되지 않았다면 저장하지 않고 종료
			If _view.Title = "" Then
				modCommon.Msg("서식종류를 먼저 선택해야합니다.!!", MessageBoxButtons.OK, 1, "")
				Return False
			End If

			' 변경된 이름을 포함한 목록을 모두 저장합니다.
			IncompleteLiModel.Delete(_view.Title)
			For i = 0 To vList.Count - 1
				Dim item As New IncompleteLiModel With {
					.UlTitle = _view.Title,
					.Kind = vList(i),
					.Dup = i
				}
				item.Save()
			Next
		End If
		Return True
	End Function

	''' <summary>
	''' 데이터를 로드합니다.
	''' </summary>
	''' <param name="addComboBox">true 인 경우 서식종류 드롭다운에도 데이터를 불러서 채웁니다.</param>
	Friend Sub LoadData(Optional addComboBox As Boolean = False)
		Dim titles = IncompleteUlModel.GetTitles()
		If _view.Kind = IncompleteBaseKind.세부항목 Then
			If addComboBox Then
				_view.SetComboBoxOfKind(titles)
			End If
			' On the detail tab the view shows the selected form type's items instead of the form
			' type titles.
			titles = IncompleteLiModel.GetKinds(_view.Title)
		End If
		_view.LoadData(titles)
	End Sub

	''' <summary>
	''' 모든 데이터 목록을 불러옵니다.
	''' </summary>
	Friend Sub LoadList()
		Dim ls = IncompleteUlModel.GetList
		_view.LoadList(ls)
	End Sub

End Class
