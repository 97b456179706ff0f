Imports pelnodexModCommon
Imports pelnodexVarSetup

''' <summary>
''' 미완료 화면의 컨트롤러
''' </summary>
Public Class IncompleteController
	Private ReadOnly _view As IIncomplete
	Private ReadOnly _mUsrR As clsVarSetup.userRecord
	Private _selectedData As (it As ItModel, ic As IncompleteModel)

	Sub New(view As IIncomplete, mUsrR As clsVarSetup.userRecord)
		_view = view
		_mUsrR = mUsrR
		_view.SetController(Me)

		_view.StartDate = Date.Now
		_view.EndDate = Date.Now

		_view.SetEnableControls()

		' 목록, 요약 정보 로드
		LoadList()
		LoadInfo()
	End Sub

	''' <summary>
	''' 이 화면을 사용하는 사용자가 의사인지 확인합니다.
	''' </summary>
	Public ReadOnly Property IsDoctorUser As Boolean
		Get
			Return _mUsrR.Bu = "06"
		End Get
	End Property

	''' <summary>
	''' 환자 목록을 로드합니다.
	''' </summary>
	Sub LoadList()
		Dim query = ItModel.GetTewonList(_view.StartDate.ToString("yyyyMMdd"), _view.EndDate.ToString("yyyyMMdd"))
		Select Case _view.ListKind
			Case "미완료"
				' 미완료된 환자들만 포함시킵니다.
				query = query.FindAll(Function(x) If(_mUsrR.Bu = "06", x.ic.Docchk <> "1", x.ic.Chk <> "1"))
			Case "완료"
				' 완료된 환자들만 포함시킵니다.
				query = query.FindAll(Function(x) If(_mUsrR.Bu = "06", x.ic.Docchk = "1", x.ic.Chk = "1"))
		End Select
		_view.LoadList(query)
	End Sub

	''' <summary>
	''' 선택된 환자 정보를 받아서 뷰에 전달합니다.
	''' </summary>
	''' <param name="it"></param>
	''' <param name="ic"></param>
	Friend Sub SetPatientInfo(it As ItModel, ic As IncompleteModel)
		If ic Is Nothing Then
			ic = IncompleteModel.GetModel(it.chart, it.ibymd)
		End If
		_selectedData = (it, ic)
		_view.SetPatientInfo(it, ic)
	End Sub

	''' <summary>
	''' 입력된 내용을 저장합니다.
	''' </summary>
	''' <param name="chk">확인자 정보</param>
	Friend Function Save(chk As String) As Boolean
		Dim it = _selectedData.it
		If it.chart Is Nothing Then
			'ibymd 가 키 ,환자가 선택되지 않았으면, 데이타 없어야 함.
			modCommon.Msg("먼저 환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
			Return False
		End If

		Dim ic = _view.GetIncompleteModel
		' Auto carries the key of the loaded record, or 0 when no record was loaded.
		ic.Auto = If(_selectedData.ic?.Auto, 0)
		ic.Chart = it.chart
		ic.Ibymd = it.ibymd
		' Doctors and other staff write separate user and check fields, so each role's check is
		' recorded on its own.
		If _mUsrR.Bu = "06" Then
			ic.Docuser = _mUsrR.ID
			ic.Docchk = chk
		Else
			ic.User = _mUsrR.ID
			ic.Chk = chk
		End If

		ic.Save()
		Return True
	End Function

	''' <summary>
	''' 입력칸과 목록을 모두 초기화합니다.
	''' </summary>
	Friend Sub Clear()
		_selectedData = Nothing
		_view.Clear()
	End Sub

	''' <summary>
	''' 정보 요약 테이블을 로드합니다.
	''' </summary>
	Friend Sub LoadInfo()
		Dim ul = IncompleteUlModel.GetList
		Dim it = _selectedData.it

		Dim dts = IncompleteDtUlModel.GetList(it.chart, it.ibymd, it.teymd)
		If dts.Count > 0 Then
			Dim dulAutoes As IEnumerable(Of Long) = dts.Select(Function(x) x.Auto)
			' Detail lines for all rows come from one query grouped by Dulauto, and a row with no
			' lines gets an empty list.
			Dim dtlis_ = IncompleteDtLiModel.GetList(dulAutoes).ToLookup(Function(x) x.Dulauto)
			For Each dt In dts
				dt.DtLiList = dtlis_(dt.Auto).ToList
			Next
		End If
		_view.LoadInfo(ul, dts)
	End Sub

	''' <summary>
	''' 환자 검색 화면을 불러서 사용자가 선택한 환자 정보를 수신합니다.
	''' </summary>
	Friend Sub SearchPatientInfo()
		Dim anam As String = Nothing
		With modCommon.DllRef("pelnodexSeek.dll", "clsSeek")
			.IbSearch(Nothing, Nothing, Nothing, "2", "", anam)
		End With

		' anam is fixed-width: characters 1-8 are the chart, 11-18 the admission date and 19-26
		' the discharge date. Mid returns "" when the text is too short.
		Dim chart As String = Mid(anam, 1, 8)
		If chart = "" Then Exit Sub
		Dim ibymd As String = Mid(anam, 11, 8)
		If Mid(anam, 19, 8) = "" Then
			'퇴원환자는 대상아님.
			modCommon.Msg("퇴원환자가 아닙니다.!!", MessageBoxButtons.OK, 1, "")
			Exit Sub
		End If

		' Backslashes and quotes are doubled because the values are inlined into the SQL condition
		' text.
		Dim it = ItData.GetModel(
			"it_chart, it_suname, it_sex, it_birthday, it_ibymd, it_teymd",
			$"AND it_chart = '{chart.Replace("\", "\\").Replace("'", "''")}' AND it_ibymd = '{ibymd.Replace("\", "\\").Replace("'", "''")}'")

		SetPatientInfo(it, Nothing)
	End Sub

End Class
