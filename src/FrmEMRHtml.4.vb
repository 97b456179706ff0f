' Event handlers for an EMR form editor built on a spreadsheet (sprForm), whose cells carry
' attribute models in their tags. Clicking a cell builds a strip of toolbox buttons from that
' attribute's items, and btnobj_Click routes each button by its caption. Double-clicking a patient
' row or a written-form row loads the patient keys into the shared ecfKey and opens a form.
' Double-clicking a row in sprFormList opens a template. The current form code in txtMrfCode, the
' date Ymd and ecfKey are shared by most handlers, and the patient keys must be in place before
' FormSetting and the form load run.
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports welneLor.MedicalRecord
Imports Dapper
Imports pelnodexExcel2
Imports DevExpress.Utils.Drawing
Imports pelnodexModCommon
Imports DevComponents.DotNetBar

Partial Public Class FrmEMRHtml
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Routes a toolbox button by its caption, with the button's Tag passed on as text for a sign
    ''' request. The sender must be a ButtonX or the DirectCast throws, and nothing runs until a
    ''' form code is present.
    ''' </summary>
    Private Sub btnobj_Click(sender As Object, e As EventArgs)
        Dim sTitle As String
        Dim sText As String

        Dim sMrfCode As String = txtMrfCode.Text
        If Trim(sMrfCode) = "" Then
            Msg("서식을 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' A numeric code is zero-padded to ten digits, so "123" becomes "0000000123". A
        ' non-numeric code stays as typed. Only the diagnosis lookup receives this value.
        If IsNumeric(sMrfCode) Then sMrfCode = Format(Val(sMrfCode), "0000000000")

        Dim b = DirectCast(sender, ButtonX)
        sTitle = b.Text
        sText = b.Tag


        If Trim(sTitle) = "" Then Exit Sub
        ' UCase only changes Latin letters, so "pt약속조회" also matches the PT case. Two captions
        ' share SeekOfImageClear, and SeekOfCc takes "01" or "05" with True for lookup and False
        ' for registration.
        Select Case UCase(sTitle)

            Case "높이 조정"
                SetPrefHeightInTextArea(True)

            Case "상병조회"
                SeekOfSK(sMrfCode)
            Case "약속코드조회"
                SeekOfMRSo(True)
            Case "약속코드등록"
                SeekOfMRSo(False)

            Case "용도조회"
                SeekOfYongdo(True)
            Case "용도등록"
                SeekOfYongdo(False)

            Case "이미지추가"
                SeekOfImage()
            Case "이미지삭제"
                SeekOfImageClear()
            Case "서명요청"
                SeekOfSignRequest(sText)
            Case "서명초기화"
                SeekOfImageClear()

            Case "사인패드설정"
                SeekOfSignPadSetup()
            Case "사용자사인"
                ' A Nothing result leaves the cell untouched. Otherwise the active cell becomes an
                ' image cell holding the returned value.
                Dim drv = UserSignSeek()
                If drv Is Nothing Then Exit Sub
                With sprForm.ActiveSheet
                    .Cells(.ActiveRowIndex, .ActiveColumnIndex).CellType = _imgCell
                    .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = drv
                End With
            Case "증상조회"
                SeekOfCc("01", True)
            Case "증상등록"
                SeekOfCc("01", False)
            Case "PT약속조회"
                SeekOfCc("05", True)
            Case "PT약속등록"
                SeekOfCc("05", False)
        End Select

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        FormClear(False)
        HideToolBox()

    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        ' The incomplete-record entry for ecfKey is removed, and the list reloaded, only after
        ' FormDelete reports success.
        If FormDelete() Then
            _incompleteManagement.Delete(ecfKey)
            FormClear(False)
            ListLoad()
        End If

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        Dispose()

    End Sub

    Private Sub cmdFormMake_Click(sender As Object, e As EventArgs) Handles cmdFormMake.Click

        ' When FormActing returns True for the form-make window, no second dialog is opened.
        If FormActing(NameOf(FrmEMRFormMake), True) Then Exit Sub

        Dim frm = New FrmEMRFormMake
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click, cmdPreview.Click

        ' FormSave's result is ignored here, so printing goes ahead even if the save did not
        ' succeed.
        If BaseListR.EMR서식.서식등록출력시저장 = True Then FormSave()

        ' sender is Object, so .Name is late-bound. Preview mode is chosen when the clicked
        ' control is the preview button.
        FormPrint(sender.Name = cmdPreview.Name)
        ListLoad()

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        ' Forms stored as images are refused before any save is attempted.
        If ecfKey.imageExists Then
            Msg("이미지로 작성된 서식은 저장할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' After a successful save the form is cleared with True, whereas cancel passes False.
        If FormSave() Then
            FormClear(True)
            ListLoad()
        End If

    End Sub


    ''' <summary>
    ''' On a left click, edit mode is reset to replace and non-permanent, and the toolbox is rebuilt
    ''' only when the cell's attribute has both a name and a code. Multiline text cells then switch
    ''' to permanent edit mode so the editor stays open instead of replacing the content.
    ''' </summary>
    Private Sub sprForm_CellClick(sender As Object, e As CellClickEventArgs) Handles sprForm.CellClick
        Dim sp As SheetView = sprForm.ActiveSheet
        Dim atr = MrAttrData.GetModelFromSpreadTag(sprForm, e.Row, e.Column)
        Select Case e.Button
            Case MouseButtons.Left
                sprForm.EditModeReplace = True
                sprForm.EditModePermanent = False
                HideToolBox()
                If atr.name <> "" AndAlso atr.code <> "" Then MakeToolBox(atr)
                If GetMultilineProperty(e.Row, e.Column) Then
                    sprForm.EditModePermanent = True
                    sprForm.EditModeReplace = False
                Else
                    Exit Sub
                End If
            ' On a right click, the doctor-sign menu item shows only for attributes whose
            ' upper-cased name contains CSDOCTORSIGN. The clicked cell is made active because the
            ' doctor-sign combo writes into the active cell. The context menu appears only over
            ' image values, with the cell kept in the resize item's Tag.
            Case MouseButtons.Right
                If UCase(atr.name).Contains("CSDOCTORSIGN") Then
                    의사서명불러오기.Visible = True
                Else
                    의사서명불러오기.Visible = False
                End If
                sp.SetActiveCell(e.Row, e.Column)
                Dim cell = sp.Cells(e.Row, e.Column)
                If TypeOf cell.Value Is Image Then
                    이미지사이즈조정.Tag = cell
                    ctmsForm.Show(Cursor.Position)
                End If
        End Select
    End Sub

    Private Function GetMultilineProperty(row As Integer, col As Integer) As Boolean
        ' Uses non-short-circuit And, and treats cell (0,0) as never multiline. Only a
        ' TextCellType with Multiline set returns True.
        If row = 0 And col = 0 Then Return False
        Dim type = sprForm.ActiveSheet.Cells(row, col).CellType
        Dim multiline As Boolean = False
        If TypeOf type Is TextCellType Then
            multiline = DirectCast(type, TextCellType).Multiline
        End If
        Return multiline
    End Function

    Private Sub 의사서명불러오기_Click(sender As Object, e As EventArgs) Handles 의사서명불러오기.Click
        ' The panel is placed 200 px right of and 10 px above the cursor, converted to sprForm
        ' coordinates. The combo is refilled for the current Ymd.
        Dim pt = sprForm.PointToClient(Cursor.Position)

        pnlDoctorList.Location = New Point(pt.X + 200, pt.Y - 10)
        pnlDoctorList.Visible = True

        cmbDoctorList.Items.Clear()
        ComboSet_Doctor(cmbDoctorList, Ymd, False, True, False)
        cmbDoctorList.Focus()
    End Sub
    Private Sub cmbDoctorList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDoctorList.SelectedIndexChanged

        ' An empty selection is ignored. A found signature goes into the active cell that the
        ' right click set, and the panel hides whether or not one was found.
        Dim SabunNo = CSComboString(cmbDoctorList)
        If SabunNo = "" Then Exit Sub

        Dim drv = clsKicho.getDoctorSign(SabunNo, Ymd)
        If drv IsNot Nothing Then
            With sprForm.ActiveSheet
                .Cells(.ActiveRowIndex, .ActiveColumnIndex).CellType = _imgCell
                .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = drv
            End With
        Else
            Msg("선택한 의사의 서명이 없습니다.")
        End If

        pnlDoctorList.Visible = False
    End Sub

    Private Sub cmbDoctorList_Leave(sender As Object, e As EventArgs) Handles cmbDoctorList.Leave
        pnlDoctorList.Visible = False
    End Sub

    ''' <summary>
    ''' Builds the button strip: TEXTAREA attributes get a leading height item, followed by database
    ''' items in sequence order. A Nothing type compares unequal, so no height item is added for it.
    ''' With no items it returns False and leaves the panel as it was.
    ''' </summary>
    Private Function MakeToolBox(attr As MrAttrModel) As Boolean
        Dim mrAttrItems As New List(Of MrattrsitemModel)
        If attr.type?.ToUpper = "TEXTAREA" Then mrAttrItems.Add(New MrattrsitemModel With {.item = "높이 조정"})

        Dim lstAddItem As List(Of MrattrsitemModel) = MrattrsitemData.GetList("mrai_item", $"AND mrai_code = '{attr.code}' ORDER BY mrai_sequence ASC")
        mrAttrItems.AddRange(lstAddItem)

        If mrAttrItems.Count = 0 Then Return False

        pnlButton.Visible = True

        Dim posLeft = 3
        ' Buttons sit 91 px apart starting at x=3.
        For Each _attr In mrAttrItems
            AddmnuButton(_attr.item, attr.name, posLeft)
            posLeft += 91
        Next

        ' Adds roughly one pixel per button: with three items posLeft is 276, 276\91 = 3, plus 1
        ' gives 4, so the width is 280.
        pnlButton.Width = posLeft + (posLeft \ 91 + 1)

        Return True
    End Function

    ''' <summary>
    ''' Needs rows and a form code. A null cell type does nothing, an empty cell passes its
    ''' background image if it has one, and an image cell passes its current value.
    ''' </summary>
    Private Sub sprForm_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprForm.CellDoubleClick
        Dim sp As SheetView = sprForm.ActiveSheet
        If sp.RowCount = 0 Then Exit Sub

        Dim mRfCode As String = txtMrfCode.Text
        If Trim(mRfCode) = "" Then Exit Sub
        If sp.Cells(e.Row, e.Column).CellType Is Nothing Then '빈셀 더블클릭.
        ElseIf TypeOf sp.Cells(e.Row, e.Column).CellType Is EmptyCellType Then ''' 빈셀에 이미지추가.
            Dim emptyCell As EmptyCellType = DirectCast(sp.Cells(e.Row, e.Column).CellType, EmptyCellType)
            Dim img As Image = Nothing
            If emptyCell.BackgroundImage IsNot Nothing Then img = emptyCell.BackgroundImage.Image
            ImageEditShow(sprForm, e.Row, e.Column, mRfCode, img)

        ElseIf TypeOf sp.Cells(e.Row, e.Column).CellType Is ImageCellType Then
            Dim img = DirectCast(sp.Cells(e.Row, e.Column).Value, Image)
            ImageEditShow(sprForm, e.Row, e.Column, mRfCode, img)

        End If
        sp = Nothing

    End Sub

    Public Sub ImageEditShow(sprObj As Object, Row As Integer, Col As Integer, mrfCode As String, Img As Image)
        ' Only cells whose tag attribute type is IMAGE are editable. sprObj is Object, so
        ' ActiveSheet below is late-bound.
        If UCase(MrAttrData.GetModelFromSpreadTag(DirectCast(sprObj, FpSpread), Row, Col).type) <> "IMAGE" Then Exit Sub

        Dim clsEMR As New clsEMRNewViewer()
        ' With no existing image, the clipboard image is used as the starting point.
        If Img Is Nothing Then Img = Clipboard.GetImage
        Dim newImg = clsEMR.ImageEdit(Img, Nothing)
        If newImg IsNot Nothing Then  ''' 컷트아웃 이미지.

            With sprObj.ActiveSheet
                ' Null or empty cells are converted to the shared image cell type, while existing
                ' image cells keep their type. The edited result is copied back to the clipboard.
                If .Cells(Row, Col).CellType Is Nothing OrElse TypeOf .Cells(Row, Col).CellType Is EmptyCellType Then
                    .Cells(Row, Col).CellType = _imgCell
                End If
                .Cells(Row, Col).Value = newImg
            End With

            Clipboard.SetImage(newImg)

        End If

    End Sub

    ''' <summary>
    ''' Does nothing without a chart number. Otherwise it fills the date, age, admission date and
    ''' BsCode from patient and inpatient lookups before FormSetting reads them.
    ''' </summary>
    Private Sub SetEcfKey()
        If String.IsNullOrWhiteSpace(ecfKey.Chart) Then Exit Sub
        Dim WjModel = WjData.GetModel(ecfKey.Chart, " * ", Nothing, False)
        Dim ItIch = clsIt.GetIbwonData(ecfKey.Chart, Ymd, "*")

        ecfKey.Ymd = Ymd
        ecfKey.Nai = AgeCalculate2(Ymd, WjModel.birthday)
        ecfKey.Ibymd = ItIch.ibYmd
        ecfKey.BsCode = ItIch.bsCode

        FormSetting()
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        ' The permission check runs before any row is read.
        If Not AuthChk(mUsrR, "서식등록", "S", True) Then Exit Sub

        Dim sp As SheetView = sprList.ActiveSheet
        ' Or evaluates both sides. Header double-clicks are ignored.
        If sp.RowCount = 0 Or e.ColumnHeader Then Exit Sub

        Select Case sp.SheetName
            ' Patient-list rows keep an ItIch in column 0's Tag. When a form is open for a
            ' different chart, the user may save it first, and ecfKey is then replaced wholesale
            ' with Weibgu fixed to "1".
            Case "재원환자리스트"
                Dim ItIch As ItIch = Nothing
                If sp.Cells(e.Row, 0).Tag IsNot Nothing AndAlso TypeOf sp.Cells(e.Row, 0).Tag Is ItIch Then
                    ItIch = DirectCast(sp.Cells(e.Row, 0).Tag, ItIch)
                End If
                If ItIch Is Nothing Then Exit Sub

                Dim mrfCode As String = Trim(txtMrfCode.Text)
                Dim mrfName As String = Trim(txtMrfName.Text)
                If mrfCode <> "" AndAlso ItIch.Chart <> ecfKey.Chart Then
                    If Msg("현재 서식을 저장하고 환자를 변경하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then FormSave()
                End If
                ecfKey = New EMRChartFormsModel
                With ecfKey
                    .Saup = Trim(ItIch.Saup)
                    .Weibgu = "1"
                    .Chart = Trim(ItIch.Chart)
                    .Yuhyung = Trim(ItIch.Yuhyung)
                    .Jinchal = Trim(ItIch.Jinchal)
                    .Ymd = Ymd
                    .Suname = Trim(ItIch.Suname)
                    .Sex = Trim(ItIch.Sex)
                    .Nai = Trim(ItIch.Age)
                    .Gaewol = Trim(ItIch.Gaewol)
                    .BsCode = Trim(ItIch.BsCode)
                    .Ibymd = Trim(ItIch.IbYmd)
                End With

                ' Order matters: tables are ensured, then the model is filled from inpatient data,
                ' then FormSetting runs. NewFormLoad then reopens the form code and name captured
                ' before ecfKey was replaced, even when that code is empty.
                TableCreate_EMR()
                EMRFormData.SetEMRChartFormModel_It(ecfKey)
                FormSetting()

                NewFormLoad(mrfCode, mrfName, Ymd, False)

            ' Written-form rows keep an EMRChartFormsModel in column 1's Tag, and an Auto of 0 is
            ' skipped. The list is disabled during loading so further double-clicks cannot start
            ' another load.
            Case Else
                Dim ecfModel As EMRChartFormsModel = Nothing
                If sp.Cells(e.Row, 1).Tag IsNot Nothing AndAlso TypeOf sp.Cells(e.Row, 1).Tag Is EMRChartFormsModel Then
                    ecfModel = CType(sp.Cells(e.Row, 1).Tag, EMRChartFormsModel)
                End If
                If ecfModel Is Nothing OrElse ecfModel.Auto = 0 Then Exit Sub

                sprList.Enabled = False

                EMRFormData.HTML.SetEMRChartFormModel_MRFormSetting(ecfModel, ecfModel.mrfCode)
                EMRFormLoad(ecfModel.Auto)

                sprList.Enabled = True

        End Select
        sp = Nothing
    End Sub

    Private Sub VisiblePanel()
        ' Both panels are hidden first, so any tab other than the two named ones shows neither.
        pnlGigan.Visible = False
        stPnlJaewon.Visible = False
        Select Case tabEMR.SelectedTab.Text
            Case "재원환자리스트"
                stPnlJaewon.Visible = True

            Case "작성리스트"
                pnlGigan.Visible = True
        End Select

    End Sub

    Private Sub tabEMR_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabEMR.SelectedTabChanged
        ' _formLoadChk gates this handler so tab changes before it is set do not trigger list
        ' loads.
        If Not _formLoadChk Then Exit Sub

        VisiblePanel()
        ListLoad()
    End Sub

    Private Sub FormsLoad(Optional ShowMsg As Boolean = True)
        Dim DtR As DataTable = Nothing
        Dim sQry = ""
        Dim iRow As Integer
        Dim ChkShowAll As Boolean = bChkShowAll.Checked

        If sprForm.Sheets(0) IsNot Nothing Then sprFormList.Sheets(0).RowCount = 0

        ' Joins the user's form list with the form master and excludes SCAN and chart-type forms.
        ' Unless show-all is checked, only forms valid on Ymd are returned.
        sQry = " SELECT euf_mrfcode, euf_mrfname, mrf_symd, mrf_eymd FROM emrusersform, mrform "
        sQry &= " WHERE euf_mrfcode = mrf_code "
        sQry &= " AND NOT( mrf_kind IN ( 'SCAN', '차트서식' )) "
        If Not ChkShowAll Then
            sQry &= $" AND mrf_symd <= '{Ymd}' "
            sQry &= $" AND mrf_eymd >= '{Ymd}' "
        End If
        sQry &= Get_ClassQuery()

        ' CareClick switches the filter from the current user's forms to forms flagged in
        ' mrf_etc5.
        If CareClick Then
            sQry &= " AND mrf_etc5 = '1' "
        Else
            sQry &= $" AND euf_user = '{mUsrR.ID}' "
        End If

        sQry &= " ORDER BY euf_seq ASC "

        DtR = My_SELECT(myCon, sQry, "emr")
        If DtR.Rows.Count = 0 Then
            If ShowMsg Then Msg("등록된 서식이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            DtR = Nothing : Exit Sub
        End If

        With sprFormList.Sheets(0)
            .RowCount = DtR.Rows.Count

            For Each DtRow As DataRow In DtR.Rows
                If ChkShowAll Then
                    Dim SYmd As String = Trim(DtRow("mrf_symd") & "")
                    Dim EYmd As String = Trim(DtRow("mrf_eymd") & "")

                    ' With show-all checked, forms whose start/end strings fall outside Ymd by
                    ' string comparison are painted red but still listed.
                    If SYmd > Ymd OrElse EYmd < Ymd Then
                        .Rows(iRow).ForeColor = Color.Red
                    End If

                End If

                ' Name goes in column 0 and code in column 1, which is where
                ' sprFormList_CellDoubleClick reads them back.
                .Cells(iRow, 0).Value = Trim(DtRow("euf_mrfname") & "")
                .Cells(iRow, 1).Value = Trim(DtRow("euf_mrfcode") & "")
                iRow += 1

            Next

        End With
        DtR.Dispose() : DtR = Nothing

    End Sub

    Private Sub sprFormList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellDoubleClick
        With sprFormList.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            Dim mrfCode As String = CStr(.Cells(e.Row, 1).Value)
            If Trim(mrfCode) = "" Then Exit Sub

            Dim mrfName As String = CStr(.Cells(e.Row, 0).Value)
            ' The textboxes are updated before the tab's list reloads. The tab is matched by Name
            ' here, whereas VisiblePanel matches by Text.
            txtMrfCode.Text = mrfCode
            txtMrfName.Text = mrfName

            Select Case tabEMR.SelectedTab.Name
                Case tabiIbwonList.Name
                    IbWonListLoad()
                Case tabiWriterList.Name
                    WriterListLoad()
            End Select

            ' The new form opens with True, whereas the patient-row path passes False.
            NewFormLoad(mrfCode, mrfName, Ymd, True)
        End With
    End Sub


End Class
