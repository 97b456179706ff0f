' Handles the EMR form's list grids and its form spread. It loads the written-forms list for a
' date range and the inpatient list filtered by doctor and ward. It fills tagged form cells from
' lookup dialogs, moves focus to the next tagged cell, and resizes or rotates images in cells.
' Combo and date handlers reload lists, and they share the _formLoadChk flag, which is cleared
' while combos are repopulated so that those changes do not trigger reloads. ecfKey holds the
' current patient key used both in queries and to pick out that patient's row, and Ymd is the
' reference date for the inpatient list.
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Threading.Tasks
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports FarPoint.Win
Imports Dapper
Imports pelnodexControls.cComboBox
Imports ConvenientLib
Imports System.DateTime
Imports pelnodexModCommon
Imports pelnodexModComSpread


Partial Public Class FrmEMRHtml
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub sprFormList_CellClick(sender As Object, e As CellClickEventArgs) _
        Handles sprFormList.CellClick

        ' Reacts only to a right-click on the header area. The corner cell, which is both column
        ' header and row header, opens the popup menu. Any other column header opens a search
        ' window for that column, titled with the header text.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.ColumnHeader Then
            If e.RowHeader Then
                ' 우클릭시 나타나는 메뉴
                popFormList.ShowPopup(Windows.Forms.Cursor.Position)
            Else
                ' 우클릭 검색 윈도우
                SprSearchShow(sprFormList, 0, e.Column, sprFormList.Sheets(0).ColumnHeader.Cells(0, e.Column).Text)
            End If
        End If
    End Sub

    Private Sub SetPrefHeightInTextArea(ignoreBaseHeight As Boolean)
        ' Heights are adjusted only when SetCellInfo reports a target text area and row, and
        ' ignoreBaseHeight is passed straight through.
        If _heightManager.SetCellInfo() Then '설정할 텍스트영역/행높이정보 셋팅
            _heightManager.SetHeight(ignoreBaseHeight)
        End If
    End Sub

    Private Sub sprForm_EditModeOff(sender As Object, e As EventArgs) _
        Handles sprForm.EditModeOff
        ' After each edit the text area's row height is recalculated while keeping the base
        ' height.
        SetPrefHeightInTextArea(False)
    End Sub

    ''' <summary>
    ''' 워커리스트 로드
    ''' </summary>
    Private Sub WriterListLoad()
        ' Rows are cleared first, so an empty result leaves the sheet blank instead of showing
        ' stale rows.
        Dim sheet = sprList.Sheets("작성리스트")
        sheet.RowCount = 0

        Dim sYmd = dtiWriterSymd.Value.ToString("yyyyMMdd")
        Dim eYmd = dtiWriterEymd.Value.ToString("yyyyMMdd")

        ' The query uses the trimmed form code, the chosen date range and the current patient's
        ' chart number from ecfKey.
        Dim lst = FrmEMRHtmlViewer.GetEcfRList(Trim(txtMrfCode.Text), sYmd, eYmd, ecfKey.Chart, Nothing, Nothing, False)

        If lst.Count = 0 Then
            Return
        End If

        ' The row count is fixed up front and each sorted record fills the next row index.
        sheet.RowCount = lst.Count

        Dim sYmd2 As String = Nothing
        Dim row As Integer = -1
        ' Newest date comes first, then form code, Saup and Weibgu. The date cell is written only
        ' on the first row of each date group. For example, three records sharing one Ymd show the
        ' date on the first row and leave it blank on the next two.
        For Each x In lst.OrderByDescending(Function(s) s.Ymd).ThenBy(Function(s) s.mrfCode).ThenBy(Function(s) s.Saup).ThenBy(Function(s) s.Weibgu)
            Dim cYmd = x.Ymd

            row += 1
            If sYmd2 <> cYmd Then
                sheet.Cells(row, sheet.Columns("작성일자").Index).Value = sFormat(x.Ymd, "0000-00-00")
                sYmd2 = Trim(cYmd)
            End If
            ' Column 1's Tag keeps the whole record so later handlers can read it back from the
            ' selected row.
            sheet.Cells(row, 1).Tag = x
            sheet.Cells(row, sheet.Columns("차트번호").Index).Value = x.Chart
            sheet.Cells(row, sheet.Columns("수진자").Index).Value = x.Suname
            sheet.Cells(row, sheet.Columns("성").Index).Value = x.Sex
            sheet.Cells(row, sheet.Columns("나이").Index).Value = x.Nai
            sheet.Cells(row, sheet.Columns("서식명칭").Index).Value = x.mrfName
            sheet.Cells(row, sheet.Columns("서식코드").Index).Value = x.mrfCode
            ' An insert date that getDate cannot convert falls back to Date.MinValue before
            ' formatting.
            sheet.Cells(row, sheet.Columns("작성일시").Index).Value = getDate(x.insertDate, Date.MinValue).ToString("yyyy-MM-dd HH:mm:ss")
        Next
    End Sub

    ''' <summary>
    ''' 서식작성 리스트 로드
    ''' </summary>
    Private Sub IbWonListLoad()
        Dim rowPos As Integer = 0

        Dim mrfCode = Trim(txtMrfCode.Text)
        ' An empty selected value means no filter on that combo.
        Dim Jinchal As String = csCombo.SelectedValue(cmbJinchal, 0)
        Dim Station As String = csCombo.SelectedValue(cmbStation, 0)
        ' An empty ward list for the station means rows are not filtered by ward.
        Dim Wards = BsBaseData.GetWardsByStation(Station)

        Dim sheet = sprList.Sheets("재원환자리스트")
        Bar.Visible = True
        Bar.Value = 0
        Bar.Text = ""
        If sheet IsNot Nothing Then sheet.RowCount = 0

        ' Loads the inpatients for the reference date Ymd, then narrows the list by doctor and by
        ' ward.
        Dim ibwons As List(Of ItIch) = ItIch.GetIbwonList(Ymd)

        If Jinchal <> "" Then
            ibwons = ibwons.FindAll(Function(x) x.Jinchal = Jinchal)
        End If

        If Wards.Count > 0 Then
            ' A patient matches a ward when the first three characters of the room code BsCode are
            ' in the station's ward list.
            ibwons = ibwons.FindAll(Function(x) Wards.Contains(Strings.Left(x.BsCode, 3)))
        End If


        With sheet
            Dim rowsCount = ibwons.Count
            .RowCount = rowsCount
            For Each x In ibwons
                ' Both times start at Date.MinValue and are read after EMRFExists as the form's
                ' completion and modification times. A value still equal to Nothing
                ' (Date.MinValue) means none was reported.
                Dim fTime As Date = Date.MinValue
                Dim fModeTime As Date = Date.MinValue
                ' 서식완료 체크
                FrmEMRFieldList.EMRFExists(mrfCode, x.Saup, x.Chart, fTime, fModeTime)

                If fTime <> Nothing Then
                    ' 서식완료일자
                    .Cells(rowPos, .Columns("서식작성일").Index).Value = fTime.ToShortDateString
                    ' yyyyMMdd strings have a fixed width, so comparing them as text orders them
                    ' like dates. A modification day earlier than Ymd paints the completion date
                    ' red.
                    If (fModeTime <> Nothing AndAlso Format(fModeTime, "yyyyMMdd") < Ymd) _
                        Then
                        ' 서식수정일 < 기준(처방)일 : 변동 있음
                        .Cells(rowPos, .Columns("서식작성일").Index).ForeColor = Color.Red
                    End If
                End If

                .Cells(rowPos, 0).Tag = x
                .Cells(rowPos, .Columns("차트번호").Index).Value = x.Chart
                .Cells(rowPos, .Columns("수진자명").Index).Value = x.Suname
                .Cells(rowPos, .Columns("성").Index).Value = x.Sex
                .Cells(rowPos, .Columns("나이").Index).Value = x.Age
                .Cells(rowPos, .Columns("병실").Index).Value = Bstrim(x.BsCode, 1)
                .Cells(rowPos, .Columns("입원일자").Index).Value = Format(Val(x.IbYmd), "0000-00-00")
                .Cells(rowPos, .Columns("유형").Index).Value = x.Yuhyung
                .Cells(rowPos, .Columns("진료실").Index).Value = x.Jinchal

                ' 선택된 환자가 있으면, 찾아서 화면 이동
                If ecfKey.Chart = x.Chart Then
                    ' The current patient's row is scrolled to the top of the viewport and made
                    ' the active cell.
                    sprList.SetViewportTopRow(0, rowPos)
                    .SetActiveCell(rowPos, 0)
                End If


                rowPos += 1
                ' Shows progress as a whole percentage: after 25 of 200 rows, 25/200*100 = 12.5
                ' and Int gives 12, displayed as "12%". The loop runs only when rows exist, so
                ' rowsCount is never zero here.
                Bar.Value = Int(rowPos / rowsCount * 100)
                Bar.Text = Bar.Value & "%"
            Next
        End With
        Bar.Visible = False
    End Sub


    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) _
            Handles sprList.CellClick

        ' Header sorting and the right-click search apply only to the inpatient sheet.
        If sprList.ActiveSheet.SheetName = "재원환자리스트" Then
            modComSpread.SpreadSort(sprList, e)

            If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.ColumnHeader Then
                With sprList.ActiveSheet
                    ' The rows are sorted ascending by the clicked column before the search window
                    ' opens on it.
                    .SortRows(e.Column, True, False)
                    SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                End With
            End If
        End If
    End Sub

    Private Sub btnJinryo_Click(sender As Object, e As EventArgs) _
        Handles btnJinyo.Click, btnBoho.Click

        Dim frm As New frmShowData
        Dim msg = ""

        ' The category is chosen by the sender's name, and any other sender leaves without opening
        ' the dialog.
        Select Case sender.Name
            Case btnSK.Name
                msg = "상병"
            Case btnJinyo.Name
                msg = "진료"
            Case btnBoho.Name
                msg = "보호자"
            Case Else
                Exit Sub
        End Select

        ' The dialog loads that category's data for the current patient key. Its lists are read
        ' afterwards.
        frm.FormLoadEvent(msg, ecfKey.Saup, ecfKey.Chart, ecfKey.Ymd, ecfKey.Weibgu, ecfKey.Jinchal, ecfKey.Ibymd, ecfKey.Yuhyung)

        Dim sheet = sprForm.Sheets(0)
        ' One helper is shared across the whole loop. Its i is the index of the next list entry,
        ' and SetValue advances it only when an entry found a tagged cell.
        Dim args = New Structure1 With {.sheet = sheet, .i = 0, .bCheck = False}
        Dim setValue = New Action(Of String(,))(AddressOf args.SetValue)

        Select Case msg
            Case "상병"
                Dim lstSk = frm.ListSkCodes
                ' The loop counter i only numbers the cell tags, such as SKCODE1, while args.i
                ' picks the entry. With three codes but only SKCODE1 and SKCODE2 tags, entries 0
                ' and 1 fill slots 1 and 2. Entry 2 then finds no SKCODE3, so it is retried under
                ' SKCODE4 and so on up to 100. The loop stops once every entry is used.
                For i = 1 To 100
                    If lstSk.Count <= args.i Then Exit For
                    ' bCheck is reset so that SetValue judges only the entry about to be placed.
                    args.bCheck = False

                    Dim a = lstSk(args.i)
                    Dim v = New String(,) {{$"SKCODE{i}", a.Item1}, {$"SKMYUNG{i}", a.Item2}}
                    setValue.Invoke(v)
                Next

            Case "진료"
                Dim lstJoy = frm.ListJyMyung
                For i = 1 To 100
                    If lstJoy.Count <= args.i Then Exit For
                    args.bCheck = False

                    Dim a = lstJoy(args.i)
                    ' Besides the separate fields, one combined tag gets the daily dose, count and
                    ' total joined by slashes, for example "1/3/7".
                    Dim v = New String(,) {{$"JYMYUNG{i}", a.myung}, {$"JYILTO{i}", a.ilto}, {$"JYHAESU{i}", a.haesu},
                                {$"JYCHONGTO{i}", a.chongto},
                                {$"JYILTOHAESUCHONGTO{i}", a.ilto & "/" & a.haesu & "/" & a.chongto}, {$"JYYONGBUP{i}", a.yongbup},
                                {$"JYYONGBUPNAME{i}", a.yongbupName}}
                    setValue.Invoke(v)
                Next


            Case "보호자"
                Dim lst = frm.LIstBoho
                For i = 1 To 100
                    If lst.Count <= args.i Then Exit For
                    args.bCheck = False

                    Dim a = lst(args.i)
                    Dim v = New String(,) {{$"BOHONAME{i}", a.name}, {$"BOHOTEL{i}", a.tel}, {$"BOHOKWANGE{i}", a.kwange}}
                    setValue.Invoke(v)
                Next
        End Select

    End Sub


    ''' <summary>Fills one list entry into the cells tagged with its names; an entry that found a cell is used up.</summary>
    Private Class Structure1
        ''' <summary>
        ''' The target sheet that is scanned for tagged cells.
        ''' </summary>
        Public sheet As SheetView
        ''' <summary>
        ''' Index of the next list entry to place; it advances only after a successful match.
        ''' </summary>
        Public i As Integer
        ''' <summary>
        ''' Set when any cell matched during the current entry's SetValue call, and reset by the
        ''' caller before each entry.
        ''' </summary>
        Public bCheck As Boolean

        ''' <summary>
        ''' Scans every cell of the sheet against every name/value pair in v, so a name tagged on
        ''' several cells fills all of them. Cells without a Tag are skipped.
        ''' </summary>
        Public Sub SetValue(v As String(,))
            For r = 0 To sheet.RowCount - 1
                For c = 0 To sheet.ColumnCount - 1
                    For k = 0 To v.GetUpperBound(0)
                        If sheet.Cells(r, c).Tag IsNot Nothing AndAlso sheet.Cells(r, c).Tag.ToString() = v(k, 0) Then
                            sheet.Cells(r, c).Value = v(k, 1)
                            bCheck = True
                        End If
                    Next
                Next
            Next
            ' The entry counts as used only if at least one of its names matched a cell.
            If bCheck Then i += 1
        End Sub
    End Class

#Region "스프레드 아래쪽으로 포커스 이동"

    Private Sub sprForm_DialogKey(sender As Object, e As DialogKeyEventArgs) _
            Handles sprForm.DialogKey
        ' Tab is marked handled to stop the default tab behaviour, while Return is left unhandled,
        ' and both jump to the next tagged cell.
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Tab
                e.Handled = True
                Spread_EnterFocus()

            Case Windows.Forms.Keys.Return
                Spread_EnterFocus()

            Case Windows.Forms.Keys.Q, Windows.Forms.Keys.W
                ' Alt+Q and Alt+W draw a top border on the selection with different
                ' ComplexBorderSideStyle values cast from integers.
                If e.Alt = True Then
                    Dim borderManager = New clsSpread.BorderController(sprForm)
                    Dim cbs As ComplexBorderSideStyle
                    cbs = If(e.KeyCode = Windows.Forms.Keys.Q, 13, 0)
                    borderManager.DrawLine(clsSpread.BorderController.LinePosition.Top, cbs)
                End If
        End Select
    End Sub

    Private Sub sprForm_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) _
        Handles sprForm.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            Spread_EnterFocus()
        End If
    End Sub

    ''' <summary>
    ''' Finds the next input cell in row-major order, starting just right of the active cell. Only
    ''' cells with a non-blank Tag count as input cells. If none is found, the active cell stays
    ''' where it is.
    ''' </summary>
    Private Sub Spread_EnterFocus()
        With sprForm.Sheets(0)
            Dim i As Integer = .ActiveRowIndex
            Dim j As Integer = .ActiveColumnIndex + 1

            For k As Integer = i To .RowCount - 1
                ' From active cell (2,5), the search checks (2,6) onward. After that row, j is
                ' reset to 0, so row 3 is checked from column 0.
                For l As Integer = j To .ColumnCount - 1
                    ' A cell with no Tag becomes an empty string after Trim, so it is skipped.
                    If Trim(.Cells(k, l).Tag) <> "" Then
                        .SetActiveCell(k, l)
                        Exit Sub
                    End If
                Next
                j = 0
            Next
        End With
    End Sub

#End Region

    Private Sub dtpYmd_EditValueChanged(sender As Object, e As EventArgs) _
    Handles dtpYmd.EditValueChanged
        ' Date changes made while _formLoadChk is False, during loading or combo repopulation, do
        ' not reload anything.
        If _formLoadChk = False Then Exit Sub
        FormsLoad(True)

        ' The inpatient list depends on the date, so it is reloaded only when its tab is showing.
        If tabEMR.SelectedTab.Name = tabiIbwonList.Name Then
            ' 입원환자리스트 재로드
            IbWonListLoad()
        End If
    End Sub

    Private Sub cmbL_SelectedIndexChanged(sender As Object, e As EventArgs) _
            Handles cmbS.SelectedIndexChanged, cmbM.SelectedIndexChanged, cmbL.SelectedIndexChanged
        ' The handler returns early only when the form is not loaded and the combo lacks focus. A
        ' change the user makes in a focused combo still reloads.
        If _formLoadChk = False And sender.Focused = False Then Exit Sub

        FormsLoad(False)
        ListLoad()

    End Sub

    ''' <summary>
    ''' Builds an SQL AND-fragment for the form list from the class combos. Each value is escaped
    ''' with MySqlHelper.EscapeString. The levels are hierarchical: for large "A", medium empty and
    ''' small "X", only mrf_lclass is added, because small is checked only inside medium.
    ''' </summary>
    Private Function Get_ClassQuery() As String
        Dim str_L As String = csCombo.SelectedValue(cmbL, 0)
        Dim str_M As String = csCombo.SelectedValue(cmbM, 0)
        Dim str_S As String = csCombo.SelectedValue(cmbS, 0)

        ' 서식 리스트조회 쿼리에 추가
        Dim sqlAddWhere As String = ""
        If str_L <> "" Then
            sqlAddWhere = " AND mrf_lclass = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(str_L) & "' "
            If str_M <> "" Then
                sqlAddWhere = sqlAddWhere & " AND mrf_mclass = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(str_M) & "' "
                If str_S <> "" Then
                    sqlAddWhere = sqlAddWhere & " AND mrf_sclass = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(str_S) & "' "
                End If
            End If
        End If

        Return sqlAddWhere
    End Function

    ''' <summary>
    ''' 작상자 조회
    ''' </summary>
    Private Sub btnWriterSearch_Click(sender As Object, e As EventArgs) _
        Handles btnWriterSearch.Click

        WriterListLoad()

    End Sub

    Private Sub 이미지사이즈조정_Click(sender As Object, e As EventArgs) Handles 이미지사이즈조정.Click
        ' The context menu item's Tag holds the cell it was opened on.
        Dim targetCell = DirectCast(이미지사이즈조정.Tag, Cell)
        Dim img = DirectCast(targetCell.Value, Image)
        ' The resize works on a Bitmap copy that Using disposes. When ImageSizeChange returns an
        ' image, the cell's old image is disposed and replaced by it. Nothing leaves the cell
        ' unchanged.
        Using bmp As Bitmap = New Bitmap(img)
            Dim newBmp = ImageSizeChange(bmp)
            If newBmp Is Nothing = False Then
                DirectCast(targetCell.Value, Image).Dispose()
                targetCell.Value = newBmp
            End If
        End Using

    End Sub

    Private Sub ImageLotate(targetImage As Image, rotateKind As RotateType)
        ' Left maps to a 270-degree turn and right to 90. RotateFlip changes the image in place,
        ' so the spread must be refreshed to redraw it.
        Dim dRotate = If(rotateKind = RotateType.left, RotateFlipType.Rotate270FlipNone, RotateFlipType.Rotate90FlipNone)
        targetImage.RotateFlip(dRotate)
        sprForm.Refresh()
    End Sub

    Private ReadOnly Property CellImage As Image
        Get
            ' Reads the image from the cell stored on the resize menu item's Tag. The rotate items
            ' use the same cell.
            Return DirectCast(이미지사이즈조정.Tag, Cell).Value
        End Get
    End Property

    Private Sub 이미지좌측회전_Click(sender As Object, e As EventArgs) Handles 이미지좌회전.Click
        ImageLotate(CellImage, RotateType.left)
    End Sub

    Private Sub 이미지우측회전_Click(sender As Object, e As EventArgs) Handles 이미지우회전.Click
        ImageLotate(CellImage, RotateType.right)
    End Sub

    Private Sub cmbStation_Enter(sender As Object, e As EventArgs) Handles cmbStation.Enter
        ' The combo is refilled on every entry, with _formLoadChk cleared meanwhile so the refill
        ' does not trigger ListLoad.
        _formLoadChk = False
        ComboSet_Station(cmbStation, True)
        _formLoadChk = True
    End Sub

    Private Sub cmbJinchal_Enter(sender As Object, e As EventArgs) Handles cmbJinchal.Enter
        ' The doctor list is rebuilt for the current reference date Ymd, under the same guard.
        _formLoadChk = False
        ComboSet_Doctor(cmbJinchal, Ymd, True, True, False)
        _formLoadChk = True
    End Sub

    Private Sub cmbJinchal_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbJinchal.SelectedIndexChanged, cmbStation.SelectedIndexChanged
        If _formLoadChk = False Then Exit Sub
        ListLoad()
    End Sub

    Private Sub dtpYmd_Properties_ButtonClick(sender As Object, e As ButtonPressedEventArgs) _
    Handles dtpYmd.ButtonClick
        ' The "Today" button sets the date, and that fires EditValueChanged to reload the forms.
        If e.Button.Caption = "Today" Then
            dtpYmd.DateTime = Date.Now
        End If
    End Sub

    Private Sub bChkShowAll_CheckedChanged(sender As Object, e As ItemClickEventArgs) _
        Handles bChkShowAll.CheckedChanged
        FormsLoad(True)
    End Sub

    Private Sub btnSK_Click(sender As Object, e As EventArgs) _
        Handles btnSK.Click
        ' ShowInputSk gets the form sheet, the current patient key copied into an InfoDto, and a
        ' callback for the chosen values.
        Dim helper = New clsEMRNewViewer()


        helper.ShowInputSk(sprForm.Sheets(0),
                           New InfoDto With {.Saup = ecfKey.Saup, .Chart = ecfKey.Chart,
                                        .Ymd = ecfKey.Ymd, .Weibgu = ecfKey.Weibgu,
                                        .Jinchal = ecfKey.Jinchal,
                                        .IbYmd = ecfKey.Ibymd, .Yuhyung = ecfKey.Yuhyung},
                           Sub(result)
                               With sprForm.Sheets(0)
                                   ' Each result pair is a cell name and its value. Exit Sub
                                   ' leaves the callback at the first name with no cell, so the
                                   ' pairs after it stay unset.
                                   For Each kv In result
                                       Dim cellName = kv.Item1
                                       Dim value = kv.Item2

                                       Dim c = .Cells(cellName)
                                       If c Is Nothing Then Exit Sub

                                       c.Value = value
                                   Next
                               End With

                           End Sub)

    End Sub

    Private Sub chkRemoteSign_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkRemoteSign.CheckedChanged

        If chkRemoteSign.Checked Then
            ' Nothing happens in either branch when _remoteSign has not been created.
            _remoteSign?.Show(Me, sprForm)
        Else
            _remoteSign?.CloseRemoteForm()
        End If
    End Sub

    Private Sub cmdSetup_Click(sender As Object, e As EventArgs) _
        Handles cmdSetup.Click

        ' Toggles the settings panel; it also hides itself when focus leaves it.
        If pnlSetting.Visible Then
            pnlSetting.Visible = False
        Else
            pnlSetting.Visible = True
        End If

    End Sub

    Private Sub sprForm_EnterCell(sender As Object, e As EnterCellEventArgs) _
        Handles sprForm.EnterCell

    End Sub

    Private Sub pnlSetting_Leave(sender As Object, e As EventArgs) _
        Handles pnlSetting.Leave

        pnlSetting.Visible = False

    End Sub

    Private Sub chkEditMode_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkEditMode.CheckedChanged

        ' The checkbox state is saved to the CellEditMode setting. ApplyEditModeReplace reads the
        ' checkbox directly.
        SettingsBase(Of Boolean).SetValue(CellEditMode, chkEditMode.Checked)

    End Sub

    ''' <summary>
    ''' 이지모드 커서 적용시 남아있는값 제거
    ''' </summary>
    Private Async Sub ApplyEditModeReplace(activeSet As Boolean)
        ' Async Sub, so callers do not wait for it. It only acts after loading with edit mode
        ' checked, and only on a valid active cell that is a text cell or has no cell type.
        If _formLoadChk = False OrElse Not chkEditMode.Checked Then Return

        Dim sheet = sprForm.ActiveSheet
        If sheet Is Nothing Then
            Exit Sub
        End If

        Dim rowIndex As Integer = sheet.ActiveRowIndex
        Dim colIndex As Integer = sheet.ActiveColumnIndex

        If rowIndex < 0 OrElse colIndex < 0 OrElse Not (rowIndex < sheet.RowCount AndAlso colIndex < sheet.ColumnCount) Then
            Exit Sub
        End If

        Dim activeCell As Cell = sheet.Cells(rowIndex, colIndex)
        If (activeCell Is Nothing) Then Exit Sub

        Dim activeCellType As ICellType = activeCell.CellType

        If Not (TypeOf activeCellType Is TextCellType) AndAlso activeCellType IsNot Nothing Then
            Exit Sub
        End If

        sprForm.SuspendLayout()

        ' With activeSet, the active cell is moved to (0,0) and, after a 1 ms yield, back to its
        ' original position, so the spread enters the cell afresh. A cell already at (0,0) is not
        ' moved.
        If activeSet Then
            If rowIndex = 0 AndAlso colIndex = 0 Then

            Else
                sheet.SetActiveCell(0, 0)
                Await Task.Delay(1)

                sheet.SetActiveCell(rowIndex, colIndex)

            End If

        Else
            ' Without activeSet, there is only the 1 ms yield before layout resumes.
            Await Task.Delay(1)

        End If

        sprForm.ResumeLayout()
        ' Once the cell has been re-entered, replace-on-edit is switched off for text and untyped
        ' cells.
        If (TypeOf activeCellType Is TextCellType) OrElse (activeCellType Is Nothing) Then
            sprForm.EditModeReplace = False
        Else
            sprForm.EditModeReplace = True
        End If

    End Sub

End Class
