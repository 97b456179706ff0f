Imports pelnodexModCommon

''' <summary>
''' 미완료 관리: discharged patients of a period with their incomplete-record state; the chosen
''' patient's written items are shown in IncompleteInfo and can be marked complete.
''' </summary>
Public Class frmIncomplete
    Implements IIncomplete

    Private _cont As IncompleteController
    ''' <summary>The patient and record shown, kept so a save writes back the other role's check as it was.</summary>
    Private _it As ItModel
    Private _ic As IncompleteModel
    Private _hasPatient As Boolean
    ''' <summary>False until the form is shown, so the controller's own setup of the period does not reload.</summary>
    Private _loaded As Boolean

    Sub New()
        InitializeComponent()
        cmbListKind.SelectedIndex = 1
    End Sub

    Private Sub frmIncomplete_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        _loaded = True
    End Sub

    Public Property StartDate As Date Implements IIncomplete.StartDate
        Get
            Return dtpStart.Value.Date
        End Get
        Set(value As Date)
            dtpStart.Value = value
        End Set
    End Property

    Public Property EndDate As Date Implements IIncomplete.EndDate
        Get
            Return dtpEnd.Value.Date
        End Get
        Set(value As Date)
            dtpEnd.Value = value
        End Set
    End Property

    Public ReadOnly Property ListKind As String Implements IIncomplete.ListKind
        Get
            Return cmbListKind.Text
        End Get
    End Property

    Public Sub SetController(controller As IncompleteController) Implements IIncomplete.SetController
        _cont = controller
    End Sub

    ''' <summary>Doctors and other staff each confirm their own part; the buttons say whose.</summary>
    Public Sub SetEnableControls() Implements IIncomplete.SetEnableControls
        Dim who = If(_cont IsNot Nothing AndAlso _cont.IsDoctorUser, "의사 ", "")
        btnComplete.Text = who & "완료"
        btnUncomplete.Text = who & "완료취소"
        btnComplete.Enabled = _hasPatient
        btnUncomplete.Enabled = _hasPatient
    End Sub

    Private Function StateText(ic As IncompleteModel) As String
        If ic Is Nothing Then Return "미완료"
        Dim checkedNow = If(_cont IsNot Nothing AndAlso _cont.IsDoctorUser, ic.Docchk, ic.Chk)
        Return If(checkedNow = "1", "완료", "미완료")
    End Function

    Public Sub LoadList(list As List(Of (it As ItModel, ic As IncompleteModel))) Implements IIncomplete.LoadList
        grdList.Rows.Clear()
        For Each item In list
            Dim i = grdList.Rows.Add(item.it.chart, item.it.suname, DateText(item.it.ibymd), DateText(item.it.teymd), StateText(item.ic))
            grdList.Rows(i).Tag = item
        Next
        grdList.ClearSelection()
    End Sub

    Private Shared Function DateText(ymd As String) As String
        ymd = Trim(ymd & "")
        If ymd.Length <> 8 Then Return ymd
        Return ymd.Substring(0, 4) & "-" & ymd.Substring(4, 2) & "-" & ymd.Substring(6, 2)
    End Function

    Public Sub SetPatientInfo(it As ItModel, ic As IncompleteModel) Implements IIncomplete.SetPatientInfo
        _it = it
        _ic = ic
        _hasPatient = True
        lblPatient.Text = $"{it.chart}  {it.suname}  ({it.sex})  생년월일 {DateText(it.birthday)}   입원 {DateText(it.ibymd)} ~ 퇴원 {DateText(it.teymd)}   [{StateText(ic)}]"
        SetEnableControls()
        _cont.LoadInfo()
    End Sub

    ''' <summary>
    ''' A new record carrying both roles' user and check as shown; the controller then writes the
    ''' keys and the current user's part.
    ''' </summary>
    Public Function GetIncompleteModel() As IncompleteModel Implements IIncomplete.GetIncompleteModel
        Dim ic As New IncompleteModel
        If _ic IsNot Nothing Then
            ic.Docuser = _ic.Docuser
            ic.Docchk = _ic.Docchk
            ic.User = _ic.User
            ic.Chk = _ic.Chk
        End If
        Return ic
    End Function

    Public Sub LoadInfo(uls As List(Of IncompleteUlModel), duls As List(Of IncompleteDtUlModel)) Implements IIncomplete.LoadInfo
        IncompleteInfo1.LoadInfo(uls, duls)
    End Sub

    Public Sub Clear() Implements IIncomplete.Clear
        _it = Nothing
        _ic = Nothing
        _hasPatient = False
        lblPatient.Text = ""
        grdList.ClearSelection()
        SetEnableControls()
        _cont.LoadInfo()
    End Sub

    Private Sub grdList_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdList.CellClick
        If e.RowIndex < 0 Then Return
        Dim item = CType(grdList.Rows(e.RowIndex).Tag, (it As ItModel, ic As IncompleteModel))
        _cont.SetPatientInfo(item.it, item.ic)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        _cont.LoadList()
    End Sub

    Private Sub Period_ValueChanged(sender As Object, e As EventArgs) Handles dtpStart.ValueChanged, dtpEnd.ValueChanged, cmbListKind.SelectedIndexChanged
        If _loaded AndAlso _cont IsNot Nothing Then _cont.LoadList()
    End Sub

    Private Sub btnPatient_Click(sender As Object, e As EventArgs) Handles btnPatient.Click
        _cont.SearchPatientInfo()
    End Sub

    Private Sub SaveCheck(chk As String)
        Dim it = _it
        If _cont.Save(chk) Then
            _cont.LoadList()
            ' Read back so the shown state and the kept record are the saved ones.
            _cont.SetPatientInfo(it, Nothing)
        End If
    End Sub

    Private Sub btnComplete_Click(sender As Object, e As EventArgs) Handles btnComplete.Click
        SaveCheck("1")
    End Sub

    Private Sub btnUncomplete_Click(sender As Object, e As EventArgs) Handles btnUncomplete.Click
        SaveCheck("0")
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        _cont.Clear()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
