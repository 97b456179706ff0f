Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports pelnodexModCommon
Imports pelnodexModComSpread
Public Class FrmEMRBase
    ''' <summary>
    ''' 최초 form load flag변수
    ''' </summary>
    ''' <remarks></remarks>
    Dim FormLoadChk As Boolean = False

    ''' <summary>
    ''' 소스코드명 : Base_Maker.frm
    ''' 소스코드설명: EMR 항목 관리용 Form
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call modComSpread.SpreadSetCursor(Me)

        ' Runs while FormLoadChk is still False, so selecting the first tab here does not trigger
        ' Clear or ListLoad through the tab-changed handler.
        tabClass.SelectedTabIndex = 0
    End Sub

    Private Sub FrmEMRBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ListLoad()

        ' Set after the first ListLoad; from here on, tab, option and combo changes refresh the
        ' screen.
        FormLoadChk = True

    End Sub

    ''' <summary>
    ''' 코드 유형 - 기초정보
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property Get_BaseIndex() As String
        Get

            ' Select Case True picks the first checked option. With none checked the result is
            ' Nothing, which concatenates into the queries as an empty quoted value.
            Select Case True
                Case optAttr.Checked
                    Return "A"
                Case optMR.Checked
                    Return "I"
                Case optForm.Checked
                    Return "F"
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' 코드유형 - 분류
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property Get_ClassIndex() As String
        Get
            ' The letter follows the selected tab, so every query, save and delete built from it
            ' targets the level the user is looking at.
            Dim sTabName As String = tabClass.SelectedTab.Name

            Select Case True
                Case sTabName = tabiL.Name
                    Return "L"
                Case sTabName = tabiM.Name
                    Return "M"
                Case sTabName = tabiS.Name
                    Return "S"
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Each tab has its own code box, and this lets the shared handlers address the visible one
    ''' without branching.
    ''' </summary>
    Private ReadOnly Property txtCode As DevComponents.DotNetBar.Controls.TextBoxX
        Get
            Dim sTabName As String = tabClass.SelectedTab.Name

            Select Case True
                Case sTabName = tabiL.Name
                    Return txtCode0
                Case sTabName = tabiM.Name
                    Return txtCode1
                Case sTabName = tabiS.Name
                    Return txtCode2
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property txtName As DevComponents.DotNetBar.Controls.TextBoxX
        Get
            Dim sTabName As String = tabClass.SelectedTab.Name

            Select Case True
                Case sTabName = tabiL.Name
                    Return txtName0
                Case sTabName = tabiM.Name
                    Return txtName1
                Case sTabName = tabiS.Name
                    Return txtName2
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' The large tab has no parent class, so this yields Nothing there. Clear and DataLoad test for
    ''' that before touching it.
    ''' </summary>
    Private ReadOnly Property cmbLClass As DevComponents.DotNetBar.Controls.ComboBoxEx
        Get
            Dim sTabName As String = tabClass.SelectedTab.Name

            Select Case True
                Case sTabName = tabiM.Name
                    Return cmblClass1
                Case sTabName = tabiS.Name
                    Return cmblClass2
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' SQL 문자열 값 이스케이프
    ''' </summary>
    ''' <param name="Value">값</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SqlText(ByVal Value As String) As String
        ' Doubles backslashes and single quotes so the value stays inside a quoted SQL literal,
        ' and turns Nothing into an empty string. For example, a'b\c becomes a''b\\c.
        Return If(Value, "").Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim sBaseIndex As String = Get_BaseIndex, sClassIndex As String = Get_ClassIndex, sCode As String _
            , sName As String, sLclass As String = "", sMclass As String = ""
        Dim sSQL As String = ""

        '------------------------------------------------------------
        '코드 체크
        '------------------------------------------------------------
        sCode = txtCode.Text.Trim()
        ' A blank code means a new entry, and the next number for the current base type and level
        ' is taken from MaxCodeSeek.
        If Trim(sCode) = "" Then
            '코드 채번
            sCode = MaxCodeSeek(sBaseIndex, sClassIndex)
        End If

        '------------------------------------------------------------
        '분류명칭 체크
        '------------------------------------------------------------
        sName = txtName.Text.Trim()
        If Trim(sName) = "" Then
            Call Msg(" 분류명칭을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        '------------------------------------------------------------
        '기타 체크
        '------------------------------------------------------------
        Dim sTabName As String = tabClass.SelectedTab.Name

        ' The middle level needs its parent large class, and the small level needs both large and
        ' middle classes. The values are stored as the trimmed combo text.
        Select Case True
            Case sTabName = tabiM.Name
                sLclass = Trim(cmblClass1.Text)
                If Trim(sLclass) = "" Then
                    Call Msg("대분류를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                    Return
                End If
            Case sTabName = tabiS.Name
                sLclass = Trim(cmblClass2.Text)     '대분류
                If Trim(sLclass) = "" Then
                    Call Msg("대분류를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                    Return
                End If
                sMclass = Trim(cmbmClass.Text)      '중분류
                If Trim(sMclass) = "" Then
                    Call Msg("중분류를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                    Return
                End If
        End Select

        '------------------------------------------------------------
        '저장
        '------------------------------------------------------------
        sSQL = " REPLACE INTO mrbase "
        ' REPLACE INTO is MySQL syntax that removes any existing row clashing on a primary or
        ' unique key before inserting. So when the key covers these columns, saving a loaded code
        ' overwrites it rather than failing. The user ID fills mrb_username and the five etc
        ' columns are stored empty.
        sSQL = sSQL & " ( mrb_baseindex, mrb_classindex, mrb_code, mrb_name, mrb_lclass, mrb_mclass, mrb_username, mrb_etc1, mrb_etc2, mrb_etc3, mrb_etc4, mrb_etc5 ) "
        sSQL = sSQL & " VALUES ( "
        sSQL = sSQL & " '" & sBaseIndex & "', '" & sClassIndex & "', '" & SqlText(sCode) & "', '" & SqlText(sName) & "', '" & SqlText(sLclass) & "', '" & SqlText(sMclass) & "', '" & eUsrR.ID & "', " & "'', '', '', '', ''" & " ) "

        My_EXECUTE(myCon, sSQL, "emr")

        '------------------------------------------------------------
        '화면 Clear및 List Refresh
        '------------------------------------------------------------
        Call Clear()
        ' Clear runs before ListLoad, so the editors are empty and the combos reloaded when the
        ' refreshed grid appears.
        Call ListLoad()
    End Sub

    ''' <summary>
    ''' 코드 채번
    ''' </summary>
    ''' <param name="BaseIndex">코드유형-기초정보</param>
    ''' <param name="ClassIndex">코드유형-분류</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MaxCodeSeek(ByVal BaseIndex As String, ByVal ClassIndex As String) As String
        Dim rs As DataTable = Nothing, sSQL As String = "", sCode As String

        ' MAX wrapped in IFNULL returns one row holding 0 when no code exists yet for this base
        ' type and level.
        sSQL = " SELECT IFNULL(MAX(mrb_code), 0) AS maxcode FROM mrbase "
        sSQL = sSQL & " WHERE mrb_baseindex = '" & BaseIndex & "' "
        sSQL = sSQL & " AND mrb_classindex = '" & ClassIndex & "' "

        rs = My_SELECT(myCon, sSQL, "emr")

        If rs.Rows.Count = 0 Then
            sCode = "00000001"
        Else
            With rs.Rows(0)
                ' Adds one to the highest code and pads it to eight digits. A maximum of 00000041
                ' becomes 42 and then 00000042, and an empty level gives 0 plus 1, that is
                ' 00000001.
                sCode = If(.IsNull("maxcode"), "00000001", .Item("maxcode") + 1)
                sCode = Format(Val(sCode), "00000000")
            End With
        End If
        rs.Dispose()
        rs = Nothing

        Return sCode
    End Function

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim sSQL As String = "", sCode As String = "", sName As String
        sCode = txtCode.Text.Trim()

        ' A code is required, either typed or loaded from the grid, before anything is deleted.
        If Trim(sCode) = "" Then
            Call Msg("삭제할 코드를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        sName = txtName.Text.Trim()

        '------------------------------------------------------------
        ' DB 데이터 삭제
        '------------------------------------------------------------
        sSQL = " DELETE FROM mrbase "
        ' The delete is limited to the current base type and level, so the same code number under
        ' another tab or option is untouched.
        sSQL = sSQL & " WHERE mrb_baseindex = '" & Get_BaseIndex & "' "
        sSQL = sSQL & " AND mrb_classindex = '" & Get_ClassIndex & "' "
        sSQL = sSQL & " AND mrb_code = '" & SqlText(sCode) & "' "

        My_EXECUTE(myCon, sSQL, "emr")

        Call Clear()
        Call ListLoad()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Call Clear()
    End Sub

    ''' <summary>
    ''' 초기화
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Clear()
        ' The properties resolve to the current tab's controls, so only that tab's editors are
        ' cleared.
        txtCode.Text = Nothing
        txtName.Text = Nothing

        If cmbLClass IsNot Nothing Then
            cmbLClass.SelectedIndex = -1
            ' The large-class list is reloaded for the current base type with no filter.
            Call ClassLoad(cmbLClass, Get_BaseIndex, "L", "")
        End If

        ' Only the small tab has a middle-class combo. It is reloaded here with no large-class
        ' filter, and cmblClass2's change handler narrows it later.
        If tabiS.IsSelected Then
            cmbmClass.SelectedIndex = -1
            Call ClassLoad(cmbmClass, Get_BaseIndex, "M", "")
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub

    Private Sub ListLoad()
        Dim rs As DataTable = Nothing, sSQL As String = ""
        ' Emptying the grid first means an empty result leaves no stale rows from the previous tab
        ' or option.
        sprEMRBase.ActiveSheet.RowCount = 0

        sSQL = " SELECT mrb_code, mrb_name, mrb_lclass, mrb_mclass FROM mrbase "
        sSQL = sSQL & " WHERE mrb_baseindex = '" & Get_BaseIndex & "' "
        sSQL = sSQL & " AND mrb_classindex = '" & Get_ClassIndex & "' "

        rs = My_SELECT(myCon, sSQL, "emr")

        If rs.Rows.Count = 0 Then
            rs.Dispose()
            rs = Nothing

            Return
        End If

        '------------------------------------------------------------
        'Grid Set Data
        '------------------------------------------------------------
        With sprEMRBase.ActiveSheet
            Dim i As Integer = -1

            ' Rows are sized once up front and then filled by index. There is no ORDER BY, so they
            ' appear in the order the query returns them.
            .RowCount = rs.Rows.Count

            For Each row As DataRow In rs.Rows
                i = i + 1

                ' Concatenating an empty string turns a DBNull field into text before trimming.
                ' Columns are looked up by key, so their position in the grid does not matter.
                .Cells(i, .Columns("분류명칭").Index).Value = Trim(row.Item("mrb_name") & "")
                .Cells(i, .Columns("코드").Index).Value = Trim(row.Item("mrb_code") & "")
                .Cells(i, .Columns("대분류").Index).Value = Trim(row.Item("mrb_lclass") & "")
                .Cells(i, .Columns("중분류").Index).Value = Trim(row.Item("mrb_mclass") & "")
            Next
        End With

        rs.Dispose()
        rs = Nothing
    End Sub

    Private Sub sprEMRBase_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprEMRBase.CellDoubleClick
        ' Double-clicks on the column header carry no data row and are ignored.
        If e.ColumnHeader Then Return

        With sprEMRBase.ActiveSheet
            ' The clicked row's code is loaded under the current base type and level, which are
            ' the ones the grid was listed for.
            Dim sCode As String = Trim(.Cells(e.Row, .Columns("코드").Index).Value)

            If Trim(sCode) <> "" Then Call DataLoad(sCode)
        End With
    End Sub

    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode0.KeyDown
        If e.KeyCode <> Keys.Enter Then Return

        Dim Code As DevComponents.DotNetBar.Controls.TextBoxX = sender
        Dim sCode As String = Trim(Code.Text)

        ' Numeric input is padded to the stored eight-digit form before the lookup, so typing 42
        ' searches for 00000042. Other text is searched as typed.
        If IsNumeric(sCode) Then
            sCode = Format(Val(sCode), "00000000")
            Code.Text = sCode
        End If

        ' KeyDown reads the text before the pressed key is applied, and a lookup runs when Enter
        ' is pressed.
        Call DataLoad(sCode)
    End Sub

    ''' <summary>
    ''' 데이터 로드
    ''' </summary>
    ''' <param name="Code">코드</param>
    ''' <remarks></remarks>
    Private Sub DataLoad(ByVal Code As String)
        Dim sBaseIndex As String = Get_BaseIndex, sClassIndex As String = Get_ClassIndex
        Dim rs As DataTable = Nothing, sSQL As String = ""

        sSQL = " SELECT mrb_code, mrb_name, mrb_lclass, mrb_mclass FROM mrbase "
        sSQL = sSQL & " WHERE mrb_baseindex = '" & sBaseIndex & "' "
        sSQL = sSQL & " AND mrb_classindex = '" & sClassIndex & "' "
        sSQL = sSQL & " AND mrb_code = '" & SqlText(Code) & "' "

        rs = My_SELECT(myCon, sSQL, "emr")

        ' When nothing matches, the editors are left as they were rather than cleared.
        If rs.Rows.Count = 0 Then
            rs.Dispose()
            rs = Nothing

            Return
        End If

        ' Clear runs before the fields are filled because it reloads the combos and resets their
        ' selection. Running it afterwards would wipe what is set below.
        Call Clear()

        ' The values are read out before the table is disposed.
        Dim sName As String = Trim(rs.Rows(0).Item("mrb_name") & "")
        Dim sLclass As String = Trim(rs.Rows(0).Item("mrb_lclass") & "")
        Dim sMclass As String = Trim(rs.Rows(0).Item("mrb_mclass") & "")

        rs.Dispose()
        rs = Nothing

        txtCode.Text = Code
        txtName.Text = sName

        ' The large class is selected before the middle class. On the small tab, a change in
        ' cmblClass2 reloads the middle list filtered by that large class, so setting the middle
        ' class last keeps it from being lost to that reload.
        If cmbLClass IsNot Nothing Then csCombo.SelectedValue(cmbLClass, 0) = sLclass

        If sClassIndex = "S" Then csCombo.SelectedValue(cmbmClass, 0) = sMclass
    End Sub

    Private Sub cmblClass2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmblClass2.SelectedIndexChanged
        If FormLoadChk = True Then
            ' Refills the middle-class list with only the entries under the chosen large class
            ' text.
            Call ClassLoad(cmbmClass, Get_BaseIndex, "M", Trim(cmblClass2.Text))
        End If
    End Sub

    Private Sub tabClass_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabClass.SelectedTabChanged
        If FormLoadChk = True Then
            ' Clear and ListLoad read the newly selected tab, so they reset the editors and list
            ' that tab's level.
            Call Clear()
            Call ListLoad()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three base-type options.
    ''' </summary>
    Private Sub optAttr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optForm.CheckedChanged, optMR.CheckedChanged, optAttr.CheckedChanged
        If FormLoadChk = True Then
            ' A new base type starts back at the large-class tab before the grid is reloaded.
            tabClass.SelectedTabIndex = 0
            ListLoad()
        End If
    End Sub

    Private Sub txtCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode0.Leave, txtCode1.Leave, txtCode2.Leave
        Dim Code As DevComponents.DotNetBar.Controls.TextBoxX = sender
        Dim sCode As String = Trim(Code.Text)

        ' Applies the same eight-digit padding as the Enter lookup when leaving any of the three
        ' code boxes, so a typed 7 is shown and saved as 00000007.
        If IsNumeric(sCode) Then
            sCode = Format(Val(sCode), "00000000")
            Code.Text = sCode
        End If
    End Sub
End Class
