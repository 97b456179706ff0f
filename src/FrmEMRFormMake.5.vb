' Loads a stored EMR form into the designer and provides the spreadsheet editing commands that the
' toolbar and menu handlers call. OneFormLoad fetches the form record and writes its layout and
' attribute XML to temporary copies. It reads the attributes into sprAttribute, loads the layout
' into sprForm, deletes the copies, then fills the classification combos, checkboxes and dates
' from the record. The cell helpers for alignment, colour, font, span, size and border act on
' sprForm's active sheet. Most of them apply to the selected ranges when a selection exists and
' otherwise to the active cell. XmlPropertyLoad and XmlPropertySave move the attribute table
' between sprAttribute's six columns and an XML document whose root element is "F" plus the form
' code.
Imports System.Runtime.InteropServices
Imports pelnodexVarSetup.modVariable
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon
Imports EMRDefine.FrmEMRForm
Imports EMRDefine.EMRForm_InsertDataName
Imports pelnodexModCommon.clsEmr
Imports pelnodexModCommon.clsEmr.EmrBit
Imports System.ComponentModel
Imports pelnodexVarSetup.modSquare
Imports pelnodexVarSetup
Imports pelnodexModCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Public Class FrmEMRFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns False when the record has no data, having cleared only rtxtForm; otherwise it fills
    ''' the designer and returns True. The order matters: attributes are read before the layout file
    ''' is loaded, both temporary copies are deleted right after loading, and each classification
    ''' combo is refilled from the level above before its value is selected.
    ''' </summary>
    Public Function OneFormLoad(mrfCode As String, mrfName As String) As Boolean
        Dim dbRs As pelnodexModCommon.MRFormModel
        Dim strMRFssSum As String
        Dim strMRXmlSum As String
        Dim s_kind As String
        Dim pname As String

        Dim BorderYN As Boolean

        Dim UserYN As Boolean

        rtxtForm.Text = ""

        ' The "*" and Nothing arguments are passed to GetModel as they stand; hasData on the
        ' result decides whether anything is loaded.
        dbRs = pelnodexModCommon.MRFormData.GetModel(mrfCode, "*", Nothing)

        With dbRs
            If Not dbRs.hasData Then
                Return False
            End If


            '지정된 FileName,Code의 사본파일 만들기(템프폴더)
            strMRFssSum = pelnodexModCommon.EMRFormData.FssFileCreate(.file, .code, .etc3)
            ' Both helpers return paths of copies built from the record; later steps use a path
            ' only after IO.File.Exists confirms the copy is there.
            strMRXmlSum = pelnodexModCommon.EMRFormData.XmlFileCreate(.code, .xml)

            '속성을 복사하는데 사본에 속성이 있어야 속성이 복사가 됨
            '----------------------------------------------------
            '               Xml에서 Attribute값을 읽어온다.
            Try
                ' A malformed attribute XML is caught and reported in a message box, and loading
                ' continues, so the layout still opens without its attributes.
                If IO.File.Exists(strMRXmlSum) Then
                    XmlPropertyLoad(.code, strMRXmlSum)
                End If
            Catch ex As Exception
                modCommon.Msg("Xml파일 형식이 올바르지 않습니다." + vbCrLf +
                          "Attribute 불러오는데 실패하였습니다.", MessageBoxButtons.OK, 1, "")
            End Try
            '----------------------------------------------------
            '------------로딩전에 미리 셋팅하는 항목들--------------
            s_kind = .etc4
            ' etc4, etc5 and etc6 are read before the layout loads but applied to the checkboxes
            ' near the end. etc6 packs two flags: its first character drives cell overflow and its
            ' second the shrink-to-fit box, so "10" turns overflow on and shrink off. Mid past the
            ' end of the text returns "", so a one-character etc6 leaves the second flag False.
            pname = .etc5
            BorderYN = Mid(.etc6, 1, 1) = "1"
            UserYN = Mid(.etc6, 2, 1) = "1"
            '----------------------------------------------------
            If IO.File.Exists(strMRFssSum) Then
                ' LoadFssFile and LoadSprSet both read the same copy, so the deletion that follows
                ' must stay after them.
                LoadFssFile(strMRFssSum)
                LoadSprSet(strMRFssSum)
            End If

            'Api 호출로 인해서 함수 종료되면 삭제
            DeleteFiles(strMRFssSum, strMRXmlSum)

            Me.Text = "출력편집  [" & .name & "(" & .code & ")]"

            ' In the classification block below, the large class is selected first. The middle
            ' combo is then refilled from the large class text, and a stored value the combo lacks
            ' is added through ComboDeletedBunryuAdd. The small class goes through the same steps.
            ' Each refill must come before the selection of the level beneath it, or that level
            ' would be chosen from the wrong list.
            txtMRFCode.Text = .code
            txtMRFName.Text = .name

            '대분류
            csCombo.SelectedValue(cmbLClass, 0) = .lClass

            '중분류 콤보박스 셋팅
            clsMrfBase.BaseComboSet(cmbMClass, "서식분류", cmbLClass.Text.Trim, ChrW(1))

            '대분류는 있으나 중분류는 없는경우 임시 추가시킨다.
            ComboDeletedBunryuAdd(cmbLClass, dbRs.lClass)

            '중분류
            csCombo.SelectedValue(cmbMClass, 0) = .mClass

            '소분류 콤보박스 셋팅
            clsMrfBase.BaseComboSet(cmbSClass, "서식분류", cmbLClass.Text.Trim, cmbMClass.Text.Trim)

            '중분류는 있으나 소분류는 없는경우 임시 추가시킨다.
            ComboDeletedBunryuAdd(cmbMClass, dbRs.mClass)

            '소분류
            csCombo.SelectedValue(cmbSClass, 0) = .sClass

            '소분류는 있으나 소분류 콤보박스에 없는경우 추가시킨다.
            ComboDeletedBunryuAdd(cmbSClass, dbRs.sClass)

            '종류
            cmbKind.SelectedIndex = ComboIndexSeek(cmbKind, .kind, 0, 0)
            '파트
            cmbPart.SelectedIndex = ComboIndexSeek(cmbPart, .part, 0, 0)

            '-----------------------------

            chkESign.Checked = (.eSign = "1")
            ' Each of these flags counts as set only when the field is exactly "1"; any other
            ' text, including empty, unticks the box, so nothing carries over from a previously
            ' loaded form.
            chkEssentiality.Checked = (.essentiality = "1")
            chkDeficiency.Checked = (.deficiency = "1")
            chkFidelity.Checked = (.fidelity = "1")
            chkAllUse.Checked = (.allUse = "1")
            chkNotInquire.Checked = (.notInquire = "1") '비조회
            chkInput.Checked = (.input = "1") '차트/처방서식(입출력가능 서식)

            '작성권한
            cmbInscribeAuth.SelectedIndex = ComboIndexSeek(cmbInscribeAuth, dbRs.inscribeauth, 0, 0)
            '조회권한
            cmbInquireAuth.SelectedIndex = ComboIndexSeek(cmbInquireAuth, .inquireauth, 0, 0)


            '사용기간
            dtpSymd.Value = modCommon.getDate(.symd, DateTime.MinValue)
            ' symd and eymd go through modCommon.getDate with DateTime.MinValue passed as its
            ' second argument.
            dtpEymd.Value = modCommon.getDate(.eymd, DateTime.MinValue)

            ' chkBorder is ticked only when etc1 is exactly "1".
            chkBorder.Checked = (.etc1 = "1")


            ' etc2 picks the scan image type without regard to case: "jpg" selects index 1, "png"
            ' selects index 2, and anything else, including empty, selects index 0.
            Select Case UCase$(.etc2)
                Case "JPG"
                    cmbScanType.SelectedIndex = 1
                Case "PNG"
                    cmbScanType.SelectedIndex = 2
                Case Else
                    cmbScanType.SelectedIndex = 0
            End Select


            Dim yuhyo As Double
            ' Val reads the leading number of yuhyoGubun and gives 0 for empty or non-numeric
            ' text. Only 1 to 4 are used as an index. For example "3" selects item 3, while "7" or
            ' "0" falls back to item 0.
            yuhyo = Val(dbRs.yuhyoGubun)

            If yuhyo > 0 AndAlso yuhyo < 5 Then
                cmbYuhyo.SelectedIndex = Val(dbRs.yuhyoGubun)
            Else
                cmbYuhyo.SelectedIndex = 0
            End If

            ' yuhyoValue is assigned to the input directly, with no range check here.
            iiYuhyo.Value = .yuhyoValue

            ' Any other value clears the box, so a form loaded after another does not keep its tick.
            If UCase(.oneDayOverlab) = "Y" Then
                chkOneDayOk.Checked = True
            Else
                chkOneDayOk.Checked = False
            End If

            ' As above, any other kind clears the box.
            If s_kind = "1" Then
                chkNotAuto.Checked = True
            Else
                chkNotAuto.Checked = False
            End If

            '스마트 출력 사용안함
            chkNotSmartPrint.Checked = .notSmartPrint = "1"

            '서식구분
            cmbFormGubun.Text = .efGubun & "  " & GetFieldName(.efGubun)

            '데이터저장 시 행클릭 저장 포함(미포 = 0, 포함 = 1)
            chkCareClick.Checked = pname = "1"

            '데이터 길이에 따라 확대축소 기능
            chkAllowCellOverFlow.Checked = BorderYN
            ' The same etc6 flag sets both the checkbox and sprForm.AllowCellOverflow, so the grid
            ' shows the stored behaviour at once.
            sprForm.AllowCellOverflow = BorderYN
            '셀 깨질때 폰트 크기 자동으로 줄여서 보여주기
            chkNotShrinkToFit.Checked = UserYN
            '밑줄
            DevExpressLib.ComboBoxEditL.Extensions.ComboBoxEditExtensions.SetValue(cmbUl, .etc7)

            ' etc7 feeds both the underline combo above and, together with the form code,
            ' IncompleteFieldItem1.LoadData.
            IncompleteFieldItem1.LoadData(.etc7, mrfCode)

            ' FieldLoad runs last, after every control above holds the loaded form's values.
            FieldLoad()

            Return True
        End With
    End Function

    ''' <summary>
    ''' 기존 콤보박스의 아이템들을 비교해서 없으면 아이템 추가
    ''' </summary>
    ''' <param name="cmb">컨트롤 대상</param>
    ''' <param name="Bunryu">아이템</param>
    Private Sub ComboDeletedBunryuAdd(ByVal cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal Bunryu As String)
        ' Adds a stored class value that the combo's list lacks and selects it, so a record whose
        ' class is no longer in the list still shows it. The selection overrides the
        ' csCombo.SelectedValue call made just before in OneFormLoad.
        Dim Dupli As Boolean
        Dim nListNo As Integer

        ' An empty value is skipped, so a record without this class level leaves the combo as it
        ' is.
        If Bunryu <> "" Then
            Dupli = False

            '----- 중분류,소분류 중복 확인 -----
            If cmb.Items.Count > 0 Then
                ' Items are compared by exact ToString text with no trimming or case folding, so
                ' "A " and "A" count as different items.
                For nListNo = 0 To cmb.Items.Count - 1
                    If cmb.Items(nListNo).ToString = Bunryu Then
                        Dupli = True '중분류,소분류 중복
                    End If
                Next
            End If

            If Not Dupli Then
                ' The value is added both as the item text and as its single column value, then
                ' selected by that value.
                Call csCombo.ItemsAdd(cmb, Bunryu, _
                                    New Object() {Bunryu})        '텀프 아이템 추가
                '콤보 중분류,소분류 추가후 선택
                csCombo.SelectedValue(cmb, 0) = Bunryu
            End If
        End If
    End Sub

    ''' <summary>
    ''' AlignIndex 1 to 3 (eHA_HorizalAlign HLeft, HCenter, HRight) set the horizontal alignment, 4 to 6
    ''' (VCenter, VMiddle, VBottom) the vertical one: top, middle, bottom.
    ''' </summary>
    Private Sub SpreadCellAlign(ByVal AlignIndex As Integer)
        ' Row and Col are shared with the setAlign lambda below, so they must be set before each
        ' call to it.
        Dim Row As Integer
        Dim Col As Integer
        Dim SelCell As Integer
        Dim r As Integer
        Dim c As Integer


        Try
            With sprForm.ActiveSheet

                ' An index up to 3 is written as the horizontal alignment unchanged; a larger one
                ' is shifted down by 3 and written as the vertical alignment, so 5 becomes 2.
                Dim setAlign = Sub()
                                   If AlignIndex <= 3 Then
                                       .Cells(Row, Col).HorizontalAlignment = AlignIndex
                                   Else
                                       .Cells(Row, Col).VerticalAlignment = AlignIndex - 3
                                   End If
                               End Sub

                SelCell = 0

                ' GetSelection(0) only tests whether any range exists. If one does, every range up
                ' to SelectionCount is walked cell by cell; a 2x3 range starting at row 2, column
                ' 1 covers rows 2 to 3 and columns 1 to 3.
                Dim er = .GetSelection(SelCell)
                '선택영역이 있을 경우와 없을 경우 조건에 따라 분리
                If er IsNot Nothing AndAlso er.RowCount > 0 Then

                    For SelCell = 0 To .SelectionCount - 1
                        er = .GetSelection(SelCell)
                        For r = 0 To er.RowCount - 1
                            For c = 0 To er.ColumnCount - 1
                                Row = er.Row + r
                                Col = er.Column + c
                                setAlign()
                            Next
                        Next
                    Next

                Else
                    ' With no selection only the active cell is aligned.
                    Row = .ActiveRowIndex
                    Col = .ActiveColumnIndex
                    setAlign()
                End If
            End With
            Return
        Catch ex As Exception
            ' Each failure is logged with a message for its index; an index outside 1 to 6 logs
            ' nothing.
            Select Case AlignIndex
                Case 1 '왼쪽 정렬
                    ErrLog2("글자 왼쪽정렬이 적용되지 않았습니다.", True)
                Case 2 '가운데 정렬
                    ErrLog2("글자 가운데 정렬이 되지 않았습니다.", True)
                Case 3 '우측 정렬
                    ErrLog2("글자 오른쪽 정렬이 적용되지 않았습니다.", True)
                Case 4 '위쪽 정렬
                    ErrLog2("글자 위로 정렬이 적용되지 않았습니다.", True)
                Case 5 '중간 정렬
                    ErrLog2("글자 중간정렬이 적용되지 않았습니다.", True)
                Case 6 '아래쪽 정렬
                    ErrLog2("글자 아래로 정렬이 되지 않았습니다.", True)
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' 선택영역의 Cell를 병합한다.
    ''' </summary>
    ''' <param name="notSpan">선택영역이 있어도 병합을 하지않고 하나의 컬럼만 선택한다.</param>
    Private Sub SpreadCellSpan(Optional notSpan As Boolean = False)
        Dim Row As Integer
        Dim Col As Integer
        Dim rowCount As Integer
        Dim colCount As Integer
        Dim SelCell As Integer

        Try

            With sprForm.ActiveSheet

                Row = .ActiveRowIndex
                Col = .ActiveColumnIndex
                ' SelCell is still 0, so only the first selection range can be merged.
                Dim er = .GetSelection(SelCell)

                '선택영역이 있을 경우와 없을 경우 조건에 따라 분리
                If .IsBlockSelected And Not notSpan Then
                    If er.RowCount > 0 Then
                        Row = er.Row
                        Col = er.Column
                        rowCount = er.RowCount
                        colCount = er.ColumnCount
                        AddSpanCells(sprForm.ActiveSheet, Row, Col, rowCount, colCount)
                    End If
                Else
                    .RemoveSpanCell(Row, Col)
                End If
            End With
        Catch ex As Exception
            ErrLog2("SpreadCellSpan", True)
        End Try
    End Sub

    ''' <summary>
    ''' 글자색 및 배경색을 변경한다.
    ''' </summary>
    ''' <param name="ColorIdx">1=글자색,2=배경색</param>
    Private Sub SpreadCellColor(ByVal ColorIdx As Integer)
        Dim SelectCell As Integer
        Dim Row As Integer
        Dim Col As Integer

        Dim c As Integer
        Dim r As Integer
        Dim er As FarPoint.Win.Spread.Model.CellRange

        ' The dialog opens with the active cell's current fore or back colour. A ColorIdx other
        ' than 1 or 2 opens it with its default colour and applies nothing.
        Dim objColor = New ColorDialog
        Dim vSheet = sprForm.ActiveSheet

        Try
            With objColor
                .FullOpen = True '사용자 정의 색 표시
                .ShowHelp = True '도움말표시

                Select Case ColorIdx
                    Case 1
                        objColor.Color = vSheet.Cells(vSheet.ActiveRowIndex, vSheet.ActiveColumnIndex).ForeColor
                    Case 2
                        objColor.Color = vSheet.Cells(vSheet.ActiveRowIndex, vSheet.ActiveColumnIndex).BackColor
                End Select

                ' Cancelling the dialog leaves every cell unchanged.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' SelectCell starts at 0, so this first call only tests whether any selection
                    ' exists; the loop then walks every range in turn.
                    er = vSheet.GetSelection(SelectCell)
                    If er IsNot Nothing AndAlso er.RowCount > 0 Then
                        For SelectCell = 0 To vSheet.SelectionCount - 1
                            er = vSheet.GetSelection(SelectCell)
                            For r = 0 To er.RowCount - 1
                                For c = 0 To er.ColumnCount - 1
                                    Row = er.Row + r
                                    Col = er.Column + c
                                    Select Case ColorIdx
                                        Case 1
                                            vSheet.Cells(Row, Col).ForeColor = objColor.Color
                                        Case 2
                                            vSheet.Cells(Row, Col).BackColor = objColor.Color
                                    End Select
                                Next

                            Next
                        Next
                    Else
                        ' With no selection only the active cell gets the colour.
                        Select Case ColorIdx
                            Case 1
                                vSheet.Cells(vSheet.ActiveRowIndex, vSheet.ActiveColumnIndex).ForeColor = objColor.Color
                            Case 2
                                vSheet.Cells(vSheet.ActiveRowIndex, vSheet.ActiveColumnIndex).BackColor = objColor.Color
                        End Select
                    End If
                End If
            End With
        Catch ex As Exception
            ErrLog2("글자색이 적용되지 않았습니다.", True)
        End Try
    End Sub

    ''' <summary>
    ''' 셀에 폰트를 적용한다.
    ''' </summary>
    Private Sub SpreadCellFont()
        Dim vSpreadForm = sprForm.ActiveSheet

        Dim dig As New FontDialog()
        ' The null-conditional access lets the dialog open with its own default font when the
        ' sheet has no active cell.
        dig.Font = vSpreadForm.ActiveCell?.Font

        If dig.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' GetSelectionCells supplies the cells to change; if it yields none, the chosen
                ' font is discarded.
                Dim sels = GetSelectionCells(vSpreadForm)

                If Not sels.Any() Then
                    Return
                End If

                For Each c In sels
                    c.Font = dig.Font
                Next
            Catch ex As Exception
                ' The log call passes the project and handler names as they stand, not this
                ' method's name.
                ErrLog("pelnodexEMRJupsu", "btBottom_Click", "폰트가 적용되지 않았습니다.", True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True when there is more than one range, or when the first range spans more than one
    ''' row or column. A single one-cell selection gives False. With no selection the result is
    ''' never assigned, so the default False is returned. Sheet 0 is checked unless nSheet says
    ''' otherwise.
    ''' </summary>
    Public Function IsBlockedSpr(Spread As FarPoint.Win.Spread.FpSpread, Optional nSheet As Integer = 0) As Boolean
        Dim vSheet = Spread.Sheets(nSheet)
        If vSheet.SelectionCount > 0 Then
            If vSheet.SelectionCount > 1 Or
                vSheet.GetSelection(0).RowCount > 1 Or
                vSheet.GetSelection(0).ColumnCount > 1 Then
                IsBlockedSpr = True
            Else
                IsBlockedSpr = False
            End If
        End If
    End Function

    ''' <summary>
    ''' 외곽선을 적용한다.
    ''' </summary>
    ''' <param name="LineIdx">라인유형</param>
    ''' <param name="BorderIdx">1:상단,2:하단,3:왼쪽,4:오른쪽</param>
    Private Sub SpreadCellLineBorder(ByVal LineIdx As Integer, ByVal BorderIdx As Integer)
        ' A LineIdx of 0 erases the line. Any other LineIdx is used only to mean "draw", and the
        ' style comes from cmbBorder.SelectedIndex through the mapping below; index 0 or any
        ' unlisted index falls to the last case. BorderIdx is passed straight to DrawLine.
        Dim objBorder = New clsSpread.BorderController(sprForm)
        Dim lineType As FarPoint.Win.ComplexBorderSideStyle
        If LineIdx = 0 Then
            lineType = FarPoint.Win.ComplexBorderSideStyle.None
        Else
            Select Case cmbBorder.SelectedIndex
                Case 1
                    lineType = CType(5, FarPoint.Win.ComplexBorderSideStyle)
                Case 2
                    lineType = CType(2, FarPoint.Win.ComplexBorderSideStyle)
                Case 3
                    lineType = CType(4, FarPoint.Win.ComplexBorderSideStyle)
                Case 4
                    lineType = CType(3, FarPoint.Win.ComplexBorderSideStyle)
                Case 5
                    lineType = CType(11, FarPoint.Win.ComplexBorderSideStyle)
                Case 6
                    lineType = CType(12, FarPoint.Win.ComplexBorderSideStyle)
                Case 7
                    lineType = CType(13, FarPoint.Win.ComplexBorderSideStyle)
                Case Else
                    lineType = CType(6, FarPoint.Win.ComplexBorderSideStyle)
            End Select
        End If

        objBorder.DrawLine(BorderIdx, lineType)
    End Sub


    ''' <summary>
    ''' 셀 타입을 변경한다.
    ''' </summary>
    ''' <param name="TypeIndex">셀타입 인덱스</param>
    ''' <remarks></remarks>
    Private Sub SpreadChangeCellType(ByVal TypeIndex As Integer)
        ' TypeIndex 17 calls ImageAdd, 18 writes the resource manager's result into the active
        ' cell's value, and an index above 18 does nothing.
        Dim Row As Integer
        Dim Col As Integer
        Dim SelCell As Integer

        Dim res As New ComponentModel.ComponentResourceManager(GetType(FrmEMRFormMake))

        Dim er As FarPoint.Win.Spread.Model.CellRange

        With sprForm.ActiveSheet
            Row = .ActiveRowIndex
            Col = .ActiveColumnIndex

            er = .GetSelection(SelCell)
            If TypeIndex < 17 Then
                If .IsBlockSelected Then
                    If er.RowCount > 0 Then
                    End If
                Else
                    ' Without a block selection, an index below 17 turns the active cell into a
                    ' text cell and empties its value.
                    .Cells(Row, Col).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                    .Cells(Row, Col).Value = ""
                End If
            Else
                Select Case TypeIndex
                    Case 17 '그림
                        ImageAdd()
                    Case 18
                        With sprForm.ActiveSheet
                            .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = res.GetObject("")
                        End With
                End Select
            End If

        End With
    End Sub

    Private Sub SpreadColWidth()
        Dim Col As Integer
        Dim ColWidth As Integer
        Dim buff As String
        Dim SelCell As Integer
        Dim er As FarPoint.Win.Spread.Model.CellRange

        Try

            With sprForm.ActiveSheet
                Col = .ActiveColumnIndex
                ' The prompt is pre-filled with the active column's current width. Cancelling
                ' returns empty text, which fails IsNumeric, so the current width is reapplied
                ' unchanged. Entering "25" sets a width of 25.
                ColWidth = .GetColumnWidth(Col)

                buff = InputBox("Col Width==>", _
                                "Col Width", ColWidth, -1, -1)
                If IsNumeric(buff) = True Then ColWidth = buff

                er = .GetSelection(SelCell)
                ' The width goes to every column of the first selection range. Only the active
                ' column is changed when there is no selection or that range has no columns.
                If er IsNot Nothing AndAlso er.ColumnCount > 0 Then
                    For Col = er.Column To er.Column + er.ColumnCount - 1
                        .SetColumnWidth(Col, ColWidth)
                    Next
                Else
                    .SetColumnWidth(Col, ColWidth)
                End If
            End With
        Catch ex As Exception
            ErrLog2("SpreadColWidth", True)
        End Try
    End Sub

    ''' <summary>
    ''' Labels are 1-based fixed text: column index 0 is labelled "1". They do not follow inserts or
    ''' deletes, so the column add and delete handlers call this again afterwards.
    ''' </summary>
    Private Sub SpreadHeaderSet()
        With sprForm.ActiveSheet
            '스프레드의 ColHeader 인덱스에 넘버링
            For c = 0 To .ColumnCount - 1
                .ColumnHeader.Columns(c).Label = c + 1
            Next
            For r = 0 To .RowCount - 1
                .RowHeader.Rows(r).Label = r + 1

            Next
        End With
    End Sub

    Private Sub SpreadMaxCols()
        Dim ColCount As Integer
        Dim buff As String

        With sprForm.ActiveSheet
            ' The prompt starts with the current count, and non-numeric input keeps it. Entering
            ' 30 on a sheet of 25 columns gives 30 columns.
            ColCount = .ColumnCount

            buff = InputBox("Max Cols==>", "MaxCols", ColCount, -1, -1)
            If IsNumeric(buff) = True Then ColCount = buff

            .ColumnCount = ColCount

        End With
    End Sub

    Private Sub SpreadMaxRows()
        Dim RowCount As Integer
        Dim buff As String

        With sprForm.ActiveSheet
            ' Works like SpreadMaxCols for rows; cancelling or non-numeric input keeps the current
            ' RowCount.
            RowCount = .RowCount
            buff = InputBox("Max Rows==>", _
                "MaxRows", RowCount, -1, -1)
            If IsNumeric(buff) = True Then RowCount = buff

            .RowCount = RowCount

        End With

    End Sub

    Private Sub SpreadRowHeight()
        Dim Row As Integer
        Dim RowHeight As Integer
        Dim buff As String

        Dim SelCell As Integer
        Dim er As FarPoint.Win.Spread.Model.CellRange
        Try

            With sprForm.ActiveSheet
                Row = .ActiveRowIndex
                ' The prompt starts with the active row's height. The entered height goes to every
                ' row of the first selection range; a range starting at row 4 with 3 rows sets
                ' rows 4, 5 and 6. Without a selection only the active row changes.
                RowHeight = .GetRowHeight(Row)

                buff = InputBox("Row Height==>", _
                                "Row Height", RowHeight, -1, -1)
                If IsNumeric(buff) = True Then RowHeight = buff

                SelCell = 0
                er = .GetSelection(SelCell)
                '선택영역이 있을 경우와 없을 경우 조건에 따라 분리
                If er IsNot Nothing AndAlso er.RowCount > 0 Then
                    For Row = er.Row To er.Row + er.RowCount - 1
                        .SetRowHeight(Row, RowHeight)
                    Next
                Else
                    .SetRowHeight(Row, RowHeight)
                End If
            End With
        Catch ex As Exception
            ErrLog2("SpreadRowHeight", True)
        End Try
    End Sub

    Private Sub XmlPropertyLoad(ByVal MrfCode As String, ByVal XmlFile As String)
        Dim xPropertyList As System.Xml.XmlNodeList
        Dim xPropertyNode As System.Xml.XmlElement
        Dim xAttributeNode As pelnodexModCommon.EMRFormData.FormAttribute = Nothing
        Dim nAttributeCount As Integer


        ' The data in both the property and attribute sheets is cleared first, so a previously
        ' loaded form's rows do not mix with this one's, while the row counts stay as they are.
        With sprProperty.ActiveSheet

            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
        End With

        With sprAttribute.ActiveSheet

            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
        End With



        '1. Create Xml DOMDocument class instance
        Dim xDoc As New System.Xml.XmlDocument

        'Xml파일로드
        xDoc.Load(XmlFile)

        'Attribute Tag 엘리머트를 얻는다.
        xPropertyList = xDoc.SelectNodes("F" & MrfCode)
        ' Only the first node matching "F" plus the form code is read below, and each of its child
        ' elements becomes one attribute row. This matches the root element that XmlPropertySave
        ' writes.
        If xPropertyList Is Nothing Then
            xPropertyList = Nothing
            Exit Sub
        End If


        '엘리먼트 하나씩 가져와  Attribute로 분리하여 정보를 입력함.
        With sprAttribute.ActiveSheet

            For Each xPropertyNode In xPropertyList(0).ChildNodes
                xAttributeNode = New pelnodexModCommon.EMRFormData.FormAttribute


                xAttributeNode.Type = ""
                xAttributeNode.Name = xPropertyNode.Name
                ' Type, Value, InputType, Row, Col and Size are read by attribute name, and Row,
                ' Col and Size go through CInt, so a non-numeric value throws and OneFormLoad's
                ' handler reports it.
                xAttributeNode.Type = xPropertyNode.Attributes.GetNamedItem("Type").InnerText
                xAttributeNode.Value = xPropertyNode.Attributes.GetNamedItem("Value").InnerText
                xAttributeNode.inputType = xPropertyNode.Attributes.GetNamedItem("InputType").InnerText

                xAttributeNode.Row = CInt(xPropertyNode.Attributes.GetNamedItem("Row").InnerText)
                xAttributeNode.Col = CInt(xPropertyNode.Attributes.GetNamedItem("Col").InnerText)
                xAttributeNode.Size = CInt(xPropertyNode.Attributes.GetNamedItem("Size").InnerText)

                ' HTMLTypeToControlType receives the Type and inputType just read, before they are
                ' written to the sheet.
                pelnodexModCommon.EMRFormData.HTML.HTMLTypeToControlType(xAttributeNode.Type, xAttributeNode.inputType)

                ' Each attribute goes one row past the last row holding data, so rows are appended
                ' in document order; if the last data row is 4, the attribute goes to row 5.
                nAttributeCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

                ' The row count is grown whenever the target row is at or past the end, leaving
                ' one spare row after the one being written.
                If nAttributeCount >= .RowCount Then
                    .RowCount = nAttributeCount + 1
                End If

                ' The column layout is 0 name, 1 type, 2 input type, 3 row, 4 col and 5 size, the
                ' same layout XmlPropertySave reads back. The Value read above is not written to
                ' the sheet.
                .Cells(nAttributeCount, 0).Value = xAttributeNode.Name
                .Cells(nAttributeCount, 1).Value = xAttributeNode.Type
                .Cells(nAttributeCount, 2).Value = xAttributeNode.inputType
                .Cells(nAttributeCount, 3).Value = xAttributeNode.Row
                .Cells(nAttributeCount, 4).Value = xAttributeNode.Col
                .Cells(nAttributeCount, 5).Value = xAttributeNode.Size

            Next

        End With

        xPropertyList = Nothing
    End Sub


    ''' <summary>
    ''' 템플릿 속성을 Xml에 저장
    ''' </summary>
    ''' <param name="XmlFile"></param>
    ''' <param name="MrfCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function XmlPropertySave(ByVal XmlFile As String, ByVal MrfCode As String)
        Dim xFormMakeProErr As System.Xml.XmlElement
        Dim RowIdxOrg As Integer
        ' One FormAttribute instance is reused for every row, and each of its fields is reassigned
        ' per row before use.
        Dim xAttributeNode As New pelnodexModCommon.EMRFormData.FormAttribute
        Dim xPropertyNode As System.Xml.XmlElement
        Dim bxPText As String

        Dim xDoc As New System.Xml.XmlDocument()

        'Create Xml Processing instruction for top comment
        Dim xProcessDec As System.Xml.XmlProcessingInstruction = xDoc.CreateProcessingInstruction("xml", "version=""1.0""" + _
                                                                                                    " encoding=""ks_c_5601-1987"" ")

        'Create Xml Node List of Attribute Tag
        xDoc.InsertBefore(xProcessDec, xDoc.ChildNodes.Item(0))

        ' The root element is "F" plus the form code, so code "123" gives "F123", which is the
        ' name XmlPropertyLoad selects.
        xFormMakeProErr = xDoc.CreateElement("F" + MrfCode)
        xDoc.AppendChild(xFormMakeProErr)

        With sprAttribute.ActiveSheet
            ' Every row up to the last one holding data is written, skipping blank rows in
            ' between. Column 0 becomes the element name, so it must be a valid XML name or
            ' CreateElement throws.
            For RowIdxOrg = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If Trim(.GetText(RowIdxOrg, 0)) = "" Then Continue For
                'Get Attribute sets
                xAttributeNode.Name = Trim(.GetText(RowIdxOrg, 0))
                xAttributeNode.Type = Trim(.GetText(RowIdxOrg, 1))
                xAttributeNode.inputType = Trim(.GetText(RowIdxOrg, 2))
                xAttributeNode.Row = 0
                ' Row, Col and Size default to 0 when their cell text is not numeric.
                If IsNumeric(.GetText(RowIdxOrg, 3)) Then _
                    xAttributeNode.Row = CLng(.GetText(RowIdxOrg, 3))
                xAttributeNode.Col = 0
                If IsNumeric(.GetText(RowIdxOrg, 4)) Then _
                    xAttributeNode.Col = CLng(.GetText(RowIdxOrg, 4))
                xAttributeNode.Size = 0
                If IsNumeric(.GetText(RowIdxOrg, 5)) Then _
                    xAttributeNode.Size = CLng(.GetText(RowIdxOrg, 5))
                ' Value is always saved as empty text.
                xAttributeNode.Value = ""

                bxPText = xAttributeNode.Name

                xPropertyNode = xDoc.CreateElement(bxPText)
                xFormMakeProErr.AppendChild(xPropertyNode)

                'Insert Attribute sets in the each Tag
                EMRFormData.InsertAttribute(xDoc, xPropertyNode, "Name", xAttributeNode.Name)
                EMRFormData.InsertAttribute(xDoc, xPropertyNode, "Type", xAttributeNode.Type)
                EMRFormData.InsertAttribute(xDoc, xPropertyNode, "InputType", xAttributeNode.inputType)
                EMRFormData.InsertAttribute(xDoc, xPropertyNode, "Row", xAttributeNode.Row)
                EMRFormData.InsertAttribute(xDoc, xPropertyNode, "Col", xAttributeNode.Col)
                EMRFormData.InsertAttribute(xDoc, xPropertyNode, "Size", xAttributeNode.Size)
                EMRFormData.InsertAttribute(xDoc, xPropertyNode, "Value", xAttributeNode.Value)

                xPropertyNode = Nothing
            Next RowIdxOrg
        End With

        'Save Xml doc file!'
        xDoc.Save(XmlFile)

        xFormMakeProErr = Nothing
        xDoc = Nothing
        ' Returns the same path it was given, after the document has been saved there.
        Return XmlFile
    End Function

#Region "컨트롤 이벤트"
#Region "폰트 컨트롤 이벤트-----------------------------------------------------------------------"
    Private Sub btBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btBackColor.Click
        SpreadCellColor(2)
    End Sub


    Private Sub btBottom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btBottom.Click
        ' Index 6 is the last of the vertical values, handled in SpreadCellAlign as vertical
        ' alignment 3.
        SpreadCellAlign(6)
    End Sub

    Private Sub btCenter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btCenter.Click
        SpreadCellAlign(2)
    End Sub


    Private Sub btFont_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btFont.Click
        SpreadCellFont()
    End Sub

    Private Sub btForeColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btForeColor.Click
        SpreadCellColor(1)
    End Sub


    Private Sub btLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btLeft.Click
        SpreadCellAlign(1)
    End Sub
#End Region

#Region "스프레드1 컨트롤 이벤트-----------------------------------------------------------------------"
    Private Sub BtImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtImage.Click
        ' The -1, -1 and False arguments are passed to ControlInsert as they stand; the check box
        ' handler below passes the same.
        ControlInsert("Image", -1, -1, False)
    End Sub

    Private Sub btCheckBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btCheckBox.Click
        ControlInsert("Check", -1, -1, False)

    End Sub

    Private Sub btColAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btColAdd.Click
        Dim c As Integer

        With sprForm.ActiveSheet
            c = .ActiveColumnIndex

            ' Change_AttributeRowCol gets the column index from before the insert, so it must run
            ' before AddColumns shifts the columns.
            Change_AttributeRowCol(c, False, True)

            .AddColumns(c, 1)
            ' Every column from the active one to the last is reset to width 20, not just the new
            ' column, and the headers are then renumbered.
            For c = .ActiveColumnIndex To .ColumnCount - 1
                .SetColumnWidth(c, 20)
            Next

            SpreadHeaderSet()
        End With
    End Sub

    Private Sub btColDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btColDel.Click
        Dim c As Integer

        With sprForm.ActiveSheet
            c = .ActiveColumnIndex

            ' The whole column is selected first so that AttributeClear acts on it while it still
            ' exists. The attribute positions are then adjusted and the column is removed last.
            .AddSelection(0, c, .RowCount, 1)
            AttributeClear()

            Change_AttributeRowCol(c, False, False)

            .RemoveColumns(c, 1)
        End With

        SpreadHeaderSet()

    End Sub

    Private Sub btColWidth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btColWidth.Click
        SpreadColWidth()
    End Sub

    Private Sub btMaxCols_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btMaxCols.Click
        SpreadMaxCols()

    End Sub

    Private Sub btMaxRows_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btMaxRows.Click
        SpreadMaxRows()
    End Sub

    Private Sub Label_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label.Click
        ' Index 0 is below 17, so the active cell becomes an empty text cell unless a block is
        ' selected.
        SpreadChangeCellType(0)
    End Sub

    Private Sub 이미지추가_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 이미지추가.Click
        SpreadChangeCellType(17)
    End Sub

    Private Sub 이미지초기화_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 이미지초기화.Click
        SpreadChangeCellType(18)
    End Sub

    Private Sub 콤보박스설정_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 콤보박스설정.Click
        ' sprForm_CellClick leaves the right-clicked combo cell in the Tag; 항상보이게 shows the combo buttons of every cell.
        Dim cell = TryCast(콤보박스설정.Tag, Cell)
        If cell Is Nothing OrElse TypeOf cell.CellType IsNot CellType.ComboBoxCellType Then Exit Sub
        ' The flag is wrapped in a list so the settings dialog can change it in place; the value
        ' is read back after the dialog closes.
        Dim alwaysVisible As New List(Of Boolean) From {sprForm.ButtonDrawMode = ButtonDrawModes.Always}
        Using f As New frmComboboxSetting(cell.CellType, alwaysVisible)
            f.ShowDialog()
        End Using
        sprForm.ButtonDrawMode = If(alwaysVisible(0), ButtonDrawModes.Always, ButtonDrawModes.CurrentCell)
    End Sub

    Private Sub btMerge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btMerge.Click
        ' False allows a block selection to be merged; without one, the active cell's span is
        ' removed instead.
        SpreadCellSpan(False)
    End Sub
#End Region
#End Region

End Class
