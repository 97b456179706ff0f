' The code drives a read-only viewer for saved chart forms. It loads a chart-form record into
' ecfkey, fetches its page rows from the form's own table (live or log), and shows them either as
' a strip of images in PicList or as one tab per page. Selecting a tab loads that page into the
' sprForm spread. Printing, Excel export, patient and form searches, log-list filtering and
' prev/next page paging all work from the shared ecfkey and the page currently shown, so a record
' must be loaded through EMRFormLoad before those handlers have anything to act on. Each page is
' keyed by its emrf_dup number, which is also the tab's text.
Imports Dapper
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports System.Drawing.Printing
Imports System.IO
Imports welneLor.modEMRNewViewer
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class FrmEMRHtmlViewer
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "프로쯔 변수"
    Private Function EMRFormLoad(ecfAuto As Double, readLog As Boolean, logAuto As Double) As Boolean
        FormClear()
        modEMRNewViewer.ecfReadFromAuto(ecfAuto, ecfkey, readLog, logAuto)
        ' FormClear sets ecfkey to Nothing, so the read into ecfkey on the line above must follow
        ' it; this line then takes the form code, name and log time back out of ecfkey.
        Dim loaded = Me.emrFormsLoad(ecfAuto, ecfkey.mrfCode, ecfkey.mrfName, readLog, ecfkey.LogDatetime)
        ' The prev/next labels start hidden and reappear only when the mouse moves over their area
        ' with at least two tabs present.
        lblPrev.Visible = False : lblNext.Visible = False
        ' This returns False when emrFormsLoad found no rows.
        Return loaded
    End Function

    Private Function emrFormsLoad(ecfAuto As Double, mrfCode As String, mrfName As String, readLog As Boolean, logDatetime As Date) As Boolean

        Dim emrf As String = If(readLog, $"EMRFLOG{mrfCode}", $"EMRF{mrfCode}")
        modEMRNewViewer.EmrfTableCreate(mrfCode)

        ' Rows come back ordered by emrf_dup, so index 0 is the page with the lowest dup number.
        Dim ecfList = EMRF_Data.GetList(mrfCode, ecfAuto, 0, Nothing, "emrf_etc1, emrf_dup, emrf_image",
                                       "ORDER BY emrf_dup", readLog, logDatetime)

        If ecfList.Count = 0 Then Return False

        Dim ecf = ecfList(0)
        ecfkey.YeonNO = ecf.etc1
        ' The all-pages print checkbox is offered only when the record has more than one page.
        chkAllPrint.Visible = (ecfList.Count > 1)
        ' Only the first page decides imageExists; FormDisplay uses this flag to choose between
        ' the image strip and the tab layout.
        Me.ecfkey.imageExists = (ecf.image IsNot Nothing)
        FormDisplay(ecfList)
        Return True
    End Function

    ''' <summary>
    ''' Shows pages as pictures instead of tabs: the tab strip is hidden and PicList is raised above
    ''' it, with the header fields filled from ecfkey.
    ''' </summary>
    Private Sub SetImages(images As IEnumerable(Of Image))
        txtMrfCode.Text = ecfkey.mrfCode
        txtMrfName.Text = ecfkey.mrfName
        lblYeonNO.Text = ecfkey.YeonNO
        tabForms.Visible = False
        PicList.BringToFront()
        PicList.SetImages(images.ToArray)
    End Sub

    ''' <summary>
    ''' For kind "동의서" with an image on the first page, each row's stored bytes are decompressed,
    ''' loaded and wrapped in a new Bitmap, then handed to PicList. Any other kind, or "동의서" without
    ''' an image, builds one tab per page titled with its dup and loads the selected tab.
    ''' </summary>
    Private Sub FormDisplay(emrfList As List(Of EMRF_Model))
        Dim vtype = ecfkey.mrfKind
        Select Case vtype
            Case "동의서"
                If Me.ecfkey.imageExists Then
                    Dim imageArray = emrfList _
                        .Select(Function(x) New Bitmap(modCommon.ImgLoad(modCommon.DecompressByte_FromByte(x.image)))) _
                        .ToArray
                    SetImages(imageArray)
                    Exit Select
                End If
                ' VB cases do not fall through, so the jump sends an imageless "동의서" record into
                ' the same tab-building branch as every other kind.
                GoTo defaultCase
            Case Else
defaultCase:
                tabForms.Visible = True
                PicList.SendToBack()
                For Each emrf In emrfList
                    tabForms.CreateTab(emrf.dup)
                Next
                ' The handler is called directly with Nothing arguments; it reads only
                ' tabForms.SelectedTab, so the first page is loaded without waiting for a
                ' tab-change event.
                Me.tabForms_SelectedTabChanged(Nothing, Nothing)
        End Select
    End Sub
    ''' <summary>
    ''' Reads one page identified by (ecfAuto, dup). It returns its serial text, image bytes, file
    ''' bytes, and whether the first character of the form's mrf_etc6 is "1". readLog here is the
    ''' form's member, not a parameter, and it selects the emrlog schema tables.
    ''' </summary>
    Private Function GetTupleEMRF(mrfCode As String, ecfAuto As Long, dup As Integer) As (text As String, image As Byte(), file As Byte(), storeCellOverflow As Boolean)
        Dim liveTable = $"emrf{mrfCode}"
        Dim emrfTable = If(readLog, "emrlog." & $"emrflog{mrfCode}", $"emrf{mrfCode}")
        Dim ecfTable = If(readLog, "emrlog.emrchartformslog", "emrchartforms")
        Dim sqlText = ""
        ' The log query matches the form code with IN, where the live query uses =, and only the
        ' log query adds the time filter below.
        If readLog Then
            sqlText = $" 
SELECT emrf_etc1, emrf_image, emrf_file,
(SELECT SUBSTRING(mrf_etc6, 1, 1) FROM mrform 
WHERE mrf_code IN (SELECT ecf_mrfcode FROM {ecfTable} WHERE ecf_auto = {ecfAuto})
) allowcelloverflow
FROM {emrfTable}
WHERE emrf_ecfauto = {ecfAuto} 
AND emrf_dup = {dup} "
            ' In the log branch, only log rows stamped at or after the chart's log time count; the
            ' time is written as a yyyyMMddHHmmss number, and LIMIT 1 keeps the earliest of those
            ' rows.
            If readLog Then sqlText &= $"
AND emrf_logdatetime >= {ecfkey.LogDatetime.ToString("yyyyMMddHHmmss")} ORDER BY emrf_logdatetime LIMIT 1"
        Else
            sqlText = $" 
SELECT emrf_etc1, emrf_image, emrf_file,
(SELECT SUBSTRING(mrf_etc6, 1, 1) FROM mrform 
WHERE mrf_code = (SELECT ecf_mrfcode FROM emrchartforms WHERE ecf_auto = {ecfAuto})
) allowcelloverflow
FROM {liveTable}
WHERE emrf_ecfauto = {ecfAuto} 
AND emrf_dup = {dup} "
        End If

        ' Only the first row read is used; the live query has no ordering, so one row per
        ' (ecfauto, dup) is expected.
        Using mReader = MyReader(myCon, sqlText, "emr")
            If mReader.Read Then
                ' A NULL column (no image on a written page, no file on a scanned one) gives Nothing.
                Dim vtext As Func(Of String, Byte()) = Function(x) TryCast(mReader($"{x}"), Byte())
                ' Appending "" turns a DBNull into an empty string before Trim. NULL or any value
                ' other than "1" gives False, and this flag later sets sprForm.AllowCellOverflow.
                Dim storeCellOverflow As Boolean = (Trim(mReader("allowcelloverflow") & "") = "1")
                Return (Trim(mReader("emrf_etc1") & ""), vtext("emrf_image"), vtext("emrf_file"), storeCellOverflow)
            End If
        End Using

        ' Returning Nothing yields a default tuple with Nothing arrays and False, which
        ' EMRFormsOneLoad treats as a missing page.
        Return Nothing
    End Function

    ''' <summary>
    ''' Loads one page into sprForm according to ecfkey.mrfKind. "SCAN" and "차트서식" go in as an image
    ''' at cell 0,0. "HTML", "WORD" and "기타서식" put nothing in the sheet. Every other kind writes the
    ''' stored file to a temporary path and loads it as a spread. Returns False for a missing page,
    ''' a failed conversion or any exception.
    ''' </summary>
    Private Function EMRFormsOneLoad(ecfAuto As Double, Dup As Integer) As Boolean
        Dim fss As String = Nothing

        ' Clearing first means a page that fails to load leaves an empty sheet instead of the
        ' previous page.
        FormSpreadClear()

        Try
            Dim emrfTuple = GetTupleEMRF(ecfkey.mrfCode, ecfAuto, Dup)
            ' Both arrays are Nothing when GetTupleEMRF found no row.
            If emrfTuple.image Is Nothing AndAlso emrfTuple.file Is Nothing Then Return False

            ecfkey.YeonNO = emrfTuple.text
            ' UCase lets "scan" or "Html" match the Latin cases; the Korean kind names are
            ' unaffected by it.
            Select Case UCase(ecfkey.mrfKind)
                Case "SCAN", "차트서식"
                    ScanImageInsert(GetImage(emrfTuple.image, ecfkey.Etc3), 0, 0, sprForm, 0)
                Case "HTML", "WORD", "기타서식"
                Case Else
                    fss = pelnodexModCommon.EMRFormData.FssFileCreate(emrfTuple.file, ecfkey.mrfCode, ecfkey.Etc3)
#Disable Warning BC42016 ' 암시적 변환: 'Object'에서 'String'(으)로.
                    ' Dir returns an empty string when the path does not exist, and in that case
                    ' oneFormLoad is called with the form code.
                    If Dir(fss) = "" Then
                        oneFormLoad(ecfkey.mrfCode)
                    End If
#Enable Warning BC42016 ' 암시적 변환: 'Object'에서 'String'(으)로.

                    ' Val(Etc3) picks the loader. For example, Etc3 "2" gives 2 and uses
                    ' LoadFssFile, while "" or "0" gives 0 and uses axSpreadConvert, which runs
                    ' only if the temporary file exists.
                    If Val(ecfkey.Etc3) > 0 Then
                        sprForm.Visible = True
                        LoadFssFile(fss, sprForm, 0, emrfTuple.storeCellOverflow)
                    ElseIf File.Exists(fss) Then
                        Dim formW As clsEMRNewViewer = New clsEMRNewViewer
                        Dim vspd2View = formW.axSpreadConvert(fss)

                        ' This early return skips the DeleteFiles call at the end, so the
                        ' temporary file is removed here first.
                        If vspd2View Is Nothing Then DeleteFiles(fss) : Return False
                        sprForm.Sheets.Item(0) = vspd2View
                        Me.sprForm.AllowCellOverflow = emrfTuple.storeCellOverflow
                    End If
            End Select
            txtMrfCode.Text = ecfkey.mrfCode
            txtMrfName.Text = ecfkey.mrfName
            lblYeonNO.Text = emrfTuple.text
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Return False
        End Try

        ' fss is still Nothing for the image and "HTML"/"WORD"/"기타서식" kinds, since no file was
        ' written for them.
        DeleteFiles(fss)

        Return True
    End Function

    Private Sub tabForms_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) _
        Handles tabForms.SelectedTabChanged

        ' The page number comes from the tab text. For example, tab "3" gives dup 3, while
        ' non-numeric text leaves 0 and nothing is loaded.
        Dim dup As Integer = 0 'BUG-8609
        With Me.tabForms
            If .SelectedTab Is Nothing Then Return
            If IsNumeric(.SelectedTab.Text) Then dup = Val(.SelectedTab.Text)
        End With

        ' An Auto of 0 or a dup of 0 means no record or no page, so the load is skipped.
        If ecfkey.Auto <> 0 And dup <> 0 Then
            With Me.sprList.ActiveSheet
                Dim emrfIdx As String = .GetText(.ActiveRowIndex, 13)
                EMRFormsOneLoad(ecfkey.Auto, dup)
            End With
        End If

    End Sub
#End Region

#Region "한줄 양식 출력"
    ''' <summary>
    ''' Prints or previews the page on screen. A numeric form code is padded to ten digits for the
    ''' certificate check, so "123" becomes "0000000123". Nothing prints if the check fails.
    ''' </summary>
    Private Sub FormPrint(Optional ByVal Preview As Boolean = False)

        Dim vMrfCode As String = txtMrfCode.Text
        If Trim(vMrfCode) = "" Then
            Msg("서식을 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If IsNumeric(vMrfCode) Then vMrfCode = Format(Val(vMrfCode), "0000000000")

        Dim cFormChk As Cert.EMRCertCheck = New Cert.EMRCertCheck(RequestKind.EmrView) With {
                .code = vMrfCode,
                .saup = ecfkey.Saup,
                .chart = ecfkey.Chart,
                .ymd = ecfkey.Ymd,
                .eAuto = ecfkey.Auto
              }

        If cFormChk.CertCheck() = False Then Exit Sub

        ' Edit mode is ended, and DoEvents lets the spread process that before its sheet is handed
        ' to the print spread.
        If Me.sprForm.EditMode Then
            Me.sprForm.EditMode = False
            Application.DoEvents()
        End If

        ' The print spread is a temporary control, disposed by Using once SafePrint returns.
        Using sprPrint As FpSpread = New FpSpread
            sprPrint.Sheets.Add(sprForm.Sheets(0))
            sprPrint.Sheets(0).PrintInfo = Me.sprForm.Sheets(0).PrintInfo
            Dim modForm As New clsEMRNewViewer
            ' The flag argument is True for any Etc2 other than "기본서식".
            modForm.PrintInfoSetting(sprPrint, sprPrint.ActiveSheetIndex, vMrfCode, Preview, ecfkey.Etc2 <> "기본서식", "", False)
            sprPrint.SafePrint(sprPrint, 0)
        End Using

    End Sub

    ''' <summary>
    ''' 화면 초기화 Button 클릭
    ''' </summary>
    Private Sub FormClear()

        '환자정보
        ecfkey = Nothing
        '탭화면 
        For i As Integer = tabForms.Tabs.Count - 1 To 0 Step -1
            ' Removing from the last index down keeps the remaining indexes valid; going forward
            ' would skip every other tab.
            tabForms.Tabs.RemoveAt(i)
        Next

        ' The tab strip is shown and PicList is emptied, so the next record starts from the tab
        ' layout.
        tabForms.Visible = True
        PicList.Clear()

        chkAllPrint.Visible = False
        ' The three category combos are reset here, while they lack focus, so their change handler
        ' does not reload the lists.
        csCombo.SelectedValue(cmbL, 0) = Nothing
        csCombo.SelectedValue(cmbM, 0) = Nothing
        csCombo.SelectedValue(cmbS, 0) = Nothing
        FormSpreadClear()

    End Sub

    Private Sub FormSpreadClear()

        ' Setting row and column counts to zero empties the active sheet in place; the check
        ' covers a spread with no active sheet.
        Dim vsprite = sprForm.ActiveSheet
        If Not vsprite Is Nothing Then
            vsprite.RowCount = 0
            vsprite.ColumnCount = 0
        End If
        lblYeonNO.Text = ""
    End Sub

#Region " 수진자 Text "
    ''' <summary>
    ''' 차트번호 입력
    ''' </summary>
    Private Sub txtChart_TextChanged(sender As Object, e As EventArgs) Handles txtChart.TextChanged
        ' Any non-numeric content sends a Backspace, deleting the character before the caret. An
        ' empty box is also non-numeric, so clearing it sends a Backspace with nothing to delete.
        If Not IsNumeric(txtChart.Text) Then SendKeys.Send("{BS}")
    End Sub

    Private Sub txtChart_DoubleClick(sender As Object, e As EventArgs) Handles txtChart.DoubleClick

        Dim vChart As String = Trim(txtChart.Text)
        ' Numeric chart numbers are zero-padded to eight digits, so "1234" becomes "00001234".
        If IsNumeric(vChart) Then vChart = Format(Val(vChart), "00000000")
        wjSeek("차트", vChart)

    End Sub

    Private Sub txtChart_GotFocus(sender As Object, e As EventArgs) Handles txtChart.GotFocus
        txtChart.SelectionStart = 0
        ' Eight characters matches the padded chart-number width, so the whole number is selected
        ' on entry.
        txtChart.SelectionLength = 8
        txtChart.ImeMode = ImeMode.Alpha
    End Sub

    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChart.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Dim vChart As String = Trim(txtChart.Text)
                If IsNumeric(vChart) Then vChart = Format(Val(vChart), "00000000")

                If Trim(vChart) <> "" Then
                    ' The patient load takes the chart number together with the start date from
                    ' dtpSymd in yyyyMMdd form.
                    Dim vYmd = Format(Me.dtpSymd.Value, "yyyyMMdd")
                    InjukLoad(vChart, vYmd)
                End If
        End Select
    End Sub

    Private Sub txtSuname_DoubleClick(sender As Object, e As EventArgs) Handles txtSuname.DoubleClick
        Dim vSuname As String = Trim(txtSuname.Text)
        wjSeek("수진자명", vSuname)
    End Sub

    Private Sub txtSuname_GotFocus(sender As Object, e As EventArgs) Handles txtSuname.GotFocus
        txtSuname.SelectionStart = 0
        ' The whole name is selected, and the IME is switched to Hangul for name entry.
        txtSuname.SelectionLength = Len(txtSuname.Text)
        txtSuname.ImeMode = ImeMode.Hangul
    End Sub

    Private Sub txtSuname_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSuname.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Dim vSuname As String = Trim(txtSuname.Text)

                If Trim(vSuname) <> "" Then
                    wjSeek("수진자명", vSuname)
                End If
        End Select
    End Sub

#End Region

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        FormClear()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Disposing the form closes the viewer.
        Me.Dispose()
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ListLoad()
    End Sub

    Private Sub cmdPreview_Click(sender As Object, e As EventArgs) _
        Handles cmdPreview.Click, cmdPrint.Click

        ' Both buttons require print rights on "서식리스트" before anything happens.
        If AuthChk(mUsrR, "서식리스트", "p", True) = False Then Exit Sub
        ' One handler serves both buttons; preview is chosen only when the sender is cmdPreview.
        Dim preview As Boolean = (sender.Name = cmdPreview.Name)
        Select Case UCase(ecfkey.mrfKind)
            Case "SCAN", "동의서", "TABLET"
                ImagePrint(preview)
            Case Else
                FormPrint(preview)
        End Select
    End Sub

    ''' <summary>
    ''' Gathers the images to print. "동의서" and "TABLET" take all or the selected PicList bitmap.
    ''' Other kinds with all-pages checked read every page's emrf_image from the live table in dup
    ''' order, whatever readLog is; otherwise they take cell 0,0 of the sheet if it holds an Image.
    ''' </summary>
    Private Sub ImagePrint(Optional ByVal Preview As Boolean = False)
        Dim images = New List(Of Image)
        Select Case UCase(ecfkey.mrfKind)
            Case "동의서", "TABLET"
                If Me.chkAllPrint.Checked Then
                    images.AddRange(PicList.GetAllBitmap)
                Else
                    images.Add(PicList.GetSelectedBitmap)
                End If
            Case Else
                If Me.chkAllPrint.Checked Then
                    Dim selectSQL = $"
SELECT emrf_image FROM emrf{ecfkey.mrfCode} 
WHERE emrf_ecfauto = {ecfkey.Auto} 
ORDER BY emrf_dup "
                    Using mReader = MyReader(myCon, selectSQL, "emr")
                        If mReader.HasRows Then
                            Do While mReader.Read
                                Dim img = GetImage(mReader("emrf_image"), ecfkey.Etc3)
                                images.Add(img)
                            Loop
                        End If
                    End Using
                Else
                    Dim sheet = sprForm.ActiveSheet
                    ' If cell 0,0 does not hold an Image, the list stays empty and the controller
                    ' below is still called.
                    If TypeOf sheet.Cells(0, 0).Value Is Image Then
                        images.Add(sheet.Cells(0, 0).Value)
                    End If
                End If
        End Select
        Dim controller As ImagePrintController = New ImagePrintController(images)
        controller.Preview = Preview
        controller.Print()
    End Sub

#End Region

    ''' <summary>
    ''' Scales the sheet to fit within 1100 total row height and 780 total column width. For
    ''' example, rows summing to 2200 give h_coeff 0.5 and halve every row, while widths summing to
    ''' 700 keep w_coeff 1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sheet = Me.sprForm.Sheets(0)
        Dim SizeH As Single
        Dim h_coeff = 1.0F
        Dim SizeW As Single
        Dim w_coeff = 1.0F

        For r = 0 To sheet.RowCount - 1
            SizeH += sheet.Rows(r).Height
        Next

        If SizeH > 1100 Then
            h_coeff = 1100 / SizeH
        End If

        For c = 0 To sheet.ColumnCount - 1
            SizeW += sheet.Columns(c).Width
        Next

        If SizeW > 780 Then
            w_coeff = 780 / SizeW
        End If

        For r = 0 To sheet.RowCount - 1
            sheet.Rows(r).Height = sheet.Rows(r).Height * h_coeff
            For c = 0 To sheet.ColumnCount - 1
                ' Columns are scaled only in the first row pass, so with zero rows the widths are
                ' left unchanged.
                If r = 0 Then
                    sheet.Columns(c).Width = sheet.Columns(c).Width * w_coeff
                End If

                Dim aFont = sheet.Cells(r, c).Font
                If Not aFont Is Nothing Then
                    Dim newFont As Font
                    ' Every set font shrinks to 85 percent on each click, so two clicks give 0.85
                    ' × 0.85 = 0.7225 of the original size.
                    newFont = New Font(aFont.FontFamily.Name, CType(aFont.SizeInPoints * 0.85, Single), aFont.Style, aFont.Unit, aFont.GdiCharSet, aFont.GdiVerticalFont)
                    sheet.Cells(r, c).Font = newFont
                End If
            Next
        Next

    End Sub

#Region "서식리스트 spread"
    ''' <summary>
    ''' 서식리스트 더블클릭
    ''' </summary>
    Private Sub sprFormList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellDoubleClick

        With Me.sprFormList.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            ' Column 1's Tag carries the form model; the picked code and name are placed in the
            ' text boxes before ListLoad runs.
            If TypeOf .Cells(e.Row, 1).Tag Is EMRChartFormsModel Then
                Dim ecfBase = CType(.Cells(e.Row, 1).Tag, EMRChartFormsModel)
                txtMrfCode.Text = ecfBase.mrfCode
                txtMrfName.Text = ecfBase.mrfName
                ListLoad()
            End If
        End With
    End Sub

    ''' <summary>
    ''' 전체검색
    ''' </summary>
    Private Sub btnAllSearch_Click(sender As Object, e As EventArgs) Handles btnAllSearch.Click
        txtMrfCode.Text = ""
        txtMrfName.Text = ""
        csCombo.SelectedValue(cmbL, 0) = Nothing
        csCombo.SelectedValue(cmbM, 0) = Nothing
        csCombo.SelectedValue(cmbS, 0) = Nothing
        ' All filters are blanked first, so the form list and chart list are reloaded unfiltered.
        FormsLoad(1)
        ListLoad()
    End Sub

    ''' <summary>
    ''' spread Row Filter
    ''' </summary>
    Private Sub sprFormList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellClick
        ' A right-click on a column header opens the row search for that column, labelled with the
        ' header text.
        If e.Button = MouseButtons.Right AndAlso e.ColumnHeader Then
            SprSearchShow(sprFormList, 0, e.Column, sprFormList.Sheets(0).ColumnHeader.Cells(0, e.Column).Text)
        End If
    End Sub
#End Region

#Region "sprList1 SheetChanged "
    Private Sub sprList1_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList1.ActiveSheetChanged
        ' FormLoadchk keeps sheet switches made during form start-up from reloading the list.
        If FormLoadchk Then ListLoad()
    End Sub

#End Region

    Private Sub sprForm_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprForm.CellDoubleClick
        If e.ColumnHeader Then Return
        With Me.sprForm.Sheets.Item(0)
            ' Only image cells open the viewer, and cancelling the event stops the spread's own
            ' double-click handling.
            If TypeOf .Cells(e.Row, e.Column).CellType Is FarPoint.Win.Spread.CellType.ImageCellType Then
                e.Cancel = True
                Dim form As clsEMRNewViewer = New clsEMRNewViewer
                form.ImgViewer(.Cells(e.Row, e.Column).Value)
            End If
        End With
    End Sub
    Private Sub cmbL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbL.SelectedIndexChanged, cmbM.SelectedIndexChanged,
    cmbS.SelectedIndexChanged
        ' Reloads only after start-up, and only for a change made in a focused combo, so code that
        ' resets the combos does not trigger a reload.
        If (Not FormLoadchk) _
            Or (sender.Focused = False) Then Return
        FormsLoad(False)
        ListLoad()
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        If AuthChk(mUsrR, "서식리스트", "p", True) = False Then Exit Sub
        SaveExcel($"엑셀저장-{txtMrfName.Text}", sprForm, True)
    End Sub

    Private Sub btnPrintAll_Click(sender As Object, e As EventArgs) Handles btnPrintAll.Click
        PrintAll()
    End Sub

    Private Sub sprForm_EditModeStarting(sender As Object, e As EditModeStartingEventArgs) Handles sprForm.EditModeStarting
        ' Cancelling every edit start keeps the displayed form read-only.
        e.Cancel = True
    End Sub

    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click, cmdPrev.Click,
        lblPrev.Click, lblNext.Click


        SelectNextPrevTab(sender)

    End Sub

    ''' <summary>
    ''' The direction comes from the sender's name, and an unrecognised sender means forward. Tabs
    ''' change only when the active cell is an image cell, so spread-based pages do not page through
    ''' this path.
    ''' </summary>
    Private Sub SelectNextPrevTab(sender As Object)
        Dim sendBackward As Boolean = False
        Select Case sender.name
            Case cmdNext.Name, lblNext.Name
                sendBackward = False
            Case cmdPrev.Name, lblPrev.Name
                sendBackward = True
        End Select

        With Me.sprForm.Sheets(0)
            If .RowCount > 0 Then
                If TypeOf .Cells(.ActiveRowIndex, .ActiveColumnIndex).CellType Is FarPoint.Win.Spread.CellType.ImageCellType Then
                    If sendBackward = False Then tabForms.SelectNextTab() Else tabForms.SelectPreviousTab()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the label while x lies within the label's horizontal span; y is not used. For example,
    ''' Left 10 and width 40 make x from 10 to 50 visible. With fewer than two tabs it returns False
    ''' and leaves visibility unchanged.
    ''' </summary>
    Private Function SetNavigaterVisible(lbl As Label, x As Integer, y As Integer) As Boolean
        If tabForms.Tabs.Count < 2 Then Return False
        Dim sx As Integer = lbl.Left
        Dim ex As Integer = sx + lbl.Size.Width
        Dim isVisible As Boolean = (x >= sx) AndAlso (x <= ex)
        lbl.Visible = isVisible
        Return isVisible
    End Function

    Private Sub sprForm_MouseDown(sender As Object, e As MouseEventArgs) Handles sprForm.MouseDown
        Me._mousePressed = True
        ' When both labels are visible, the previous-page label is checked first and wins.
        If lblPrev.Visible Then
            SelectNextPrevTab(lblPrev)
            Return
        End If
        If lblNext.Visible Then SelectNextPrevTab(lblNext)
    End Sub

    Private Sub sprForm_MouseUp(sender As Object, e As MouseEventArgs) Handles sprForm.MouseUp
        Me._mousePressed = False
    End Sub

    Private Sub sprForm_MouseMove(sender As Object, e As MouseEventArgs) Handles sprForm.MouseMove
        ' Each move re-evaluates both labels, so a label disappears as soon as the pointer leaves
        ' its column range.
        If SetNavigaterVisible(lblPrev, e.X, e.Y) Then
            If Me._mousePressed = True Then Me._mousePressed = True
        End If
        If SetNavigaterVisible(lblNext, e.X, e.Y) Then
            If Me._mousePressed = True Then Me._mousePressed = True
        End If
    End Sub

    Private Sub sprForm_TopChange(sender As Object, e As TopChangeEventArgs) Handles sprForm.TopChange
        lblButtonRefresh() '스크롤 될때 iflabel 이 밀리는 현상 때문에 Refresh
    End Sub

    Private Sub sprForm_LeftChange(sender As Object, e As LeftChangeEventArgs) Handles sprForm.LeftChange
        lblButtonRefresh() '스크롤 될때 iflabel 이 밀리는 현상 때문에 Refresh
    End Sub

    Private Sub lblButtonRefresh()
        lblPrev.Refresh()
        lblNext.Refresh()
    End Sub

    Private Sub sprLogList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprLogList.CellClick
        ' Right-clicking header 1 opens the chart-number filter box, and header 2 opens the name
        ' filter box; only one is shown at a time.
        If Not FormLoadchk Then Exit Sub

        If e.Button = MouseButtons.Right AndAlso e.ColumnHeader Then
            Select Case e.Column
                Case 1
                    txtLogChart.Visible = True
                    txtLogSuname.Visible = False
                    txtLogChart.Text = ""
                    txtLogChart.Focus()
                Case 2
                    txtLogChart.Visible = False
                    txtLogSuname.Visible = True
                    txtLogSuname.Text = ""
                    txtLogSuname.Focus()
            End Select

        End If
    End Sub

    Private Sub txtLogChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLogChart.KeyDown
        If Not FormLoadchk Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Dim vChart As String = Trim(txtLogChart.Text & "")
            ' The chart filter matches column 1, and the name filter below matches column 2.
            LogListFilter(vChart, 1)
            txtLogChart.Visible = False
        End If
    End Sub

    Private Sub txtLogSuname_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLogSuname.KeyDown
        If Not FormLoadchk Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Dim vSuname As String = Trim(txtLogSuname.Text & "")
            LogListFilter(vSuname, 2)
            txtLogSuname.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Hides rows whose trimmed, upper-cased cell does not contain the search text. Matching uses
    ''' Like with wildcards on both sides, so an empty search shows every row, and characters such
    ''' as ?, # or [ in the text act as pattern symbols.
    ''' </summary>
    Private Sub LogListFilter(SearchText As String, Col As Integer)
        With Me.sprLogList.ActiveSheet
            If .RowCount = 0 Then Exit Sub
            ' Layout is suspended while row visibility changes, then resumed once the loop is
            ' done.
            Me.sprLogList.SuspendLayout()
            For i As Integer = 0 To .RowCount - 1
                If UCase(Trim(.Cells(i, Col).Value)) Like $"*{UCase(SearchText)}*" Then
                    .Rows(i).Visible = True
                Else
                    .Rows(i).Visible = False
                End If
            Next
            Me.sprLogList.ResumeLayout()
        End With
    End Sub

    Private Sub txtLogChart_Leave(sender As Object, e As EventArgs) Handles txtLogChart.Leave, txtLogSuname.Leave
        If Not FormLoadchk Then Exit Sub

        ' Leaving either filter box hides it, even if no search was run.
        CType(sender, TextBox).Visible = False
    End Sub

End Class
