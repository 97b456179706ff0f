' Lists chart-form records for a date range in one of three tabs (by date, by patient, edit log),
' opens a double-clicked record, and batch-prints the listed records. ListLoad checks the dates
' and picks a loader by tab; ListRead and chartListRead both call GetEcfRList, which queries the
' live or log table and, in some cases, appends tablet-patient entries. Every filled row keeps its
' EMRChartFormsModel in the Tag of column 0; the double-click handler and GetEcfsInList read
' models back from there. PrintAll walks those models and prints each stored dup entry as an image
' or as a spread file.
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DotNetBar.Controls
Imports cspModCommon.modCommon
Imports cspVarSetup.clsVarSetup
Imports cspModComSpread.modComSpread
Imports cspModCommon
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRHtmlViewer
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Dates are turned into fixed-width yyyyMMdd strings, so the plain string comparison below
    ''' matches calendar order.
    ''' </summary>
    Private Sub ListLoad()
        Dim Symd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim Eymd As String = Format(dtpEymd.Value, "yyyyMMdd")

        If Trim(Symd) > Trim(Eymd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        Dim mrfCode As String = txtMrfCode.Text
        Dim Chart As String = Trim(txtChart.Text)

        Select Case tabViewer.SelectedTabIndex
            Case 0
                ListRead(Symd, Eymd, mrfCode, False)
            Case 1
                '환자별
                If Trim(Chart) = "" Then
                    Msg("차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    txtChart.Focus()
                    Return
                Else
                    chartListRead(Chart, Symd, Eymd, mrfCode, sprList1.ActiveSheetIndex)
                End If
            ' The edit-log tab takes its range from the log date pickers rather than
            ' dtpSymd/dtpEymd.
            Case 2
                '수정기록
                ListRead(Format(dtpLogSymd.Value, "yyyyMMdd"), Format(dtpLogEymd.Value, "yyyyMMdd"), mrfCode, True)
        End Select
    End Sub

    ''' <summary>
    ''' Builds one SQL query from escaped literals and maps each row to a model. Unless a form code
    ''' is given or log mode is on, it then appends tablet-patient entries for the same range.
    ''' Callers re-sort the result because those entries are appended at the end.
    ''' </summary>
    Friend Shared Function GetEcfRList(mrfCode As String, Symd As String, Eymd As String,
                                       Optional Chart As String = "", Optional clickCare As String = Nothing,
                                       Optional GetClassQuery As Func(Of String) = Nothing,
                                       Optional readLog As Boolean = False) As List(Of EMRChartFormsModel)
        Dim ecfList As List(Of EMRChartFormsModel) = New List(Of EMRChartFormsModel)
        Dim sQuery As String

        '추가 Where 조건
        Dim sClassQuery As String = If(GetClassQuery IsNot Nothing, GetClassQuery.Invoke(), Nothing)

        ' Log mode reads the log table with the same columns plus three log columns, which are
        ' added just below.
        Dim tableName As String = If(readLog, "emrlog.emrchartformslog", "emr.emrchartforms")
        '서식쿼리
        sQuery = vbCrLf & "SELECT ecf_auto, ecf_ymd, ecf_bscode, ecf_mrfcode, ecf_mrfname, ecf_saup, ecf_weibgu, ecf_chart, ecf_yuhyung," & vbCrLf &
                        "        ecf_jinchal, ecf_suname, ecf_sex, ecf_nai, ecf_etc3 , ecf_insertdate "
        If readLog Then
            sQuery &= ", ecf_logauto, ecf_logdatetime, ecf_loggubun " & vbCrLf
        End If
        ' Both date bounds are inclusive. Nothing is escaped as an empty string.
        sQuery &= String.Format("FROM {0}
INNER JOIN mrform
ON ecf_mrfcode = mrf_code
WHERE ecf_ymd >= '{1}'
AND ecf_ymd <= '{2}' ", tableName, MySqlHelper.EscapeString(If(Symd, "")), MySqlHelper.EscapeString(If(Eymd, "")))
        ' The extra condition from GetClassQuery is appended as given, so it must begin with its
        ' own AND. Concatenating Nothing adds no text.
        sQuery &= sClassQuery
        ' When clickCare equals 1, only forms whose mrf_etc5 is '1' are kept.
        If clickCare = 1 Then sQuery &= " 
AND mrf_etc5 = '1' "
        If Trim(mrfCode) <> "" Then sQuery &= " 
AND ecf_mrfcode = '" & MySqlHelper.EscapeString(mrfCode) & "' "
        ' ListRead passes an empty chart, so only the patient tab narrows the query to one chart.
        If Chart <> "" Then sQuery &= vbCrLf & String.Format(" 
AND ecf_chart = '{0}'", MySqlHelper.EscapeString(Chart))
        sQuery &= " 
ORDER BY ecf_ymd DESC, ecf_mrfcode ASC, ecf_saup ASC, ecf_weibgu ASC "

        Dim dt As DataTable = My_SELECT(myCon, sQuery, "emr")

        ' Log fields are copied only in log mode, because only then does the SELECT return those
        ' columns.
        If dt.Rows.Count > 0 Then
            For Each r As DataRow In dt.Rows
                Dim ecf As EMRChartFormsModel = New EMRChartFormsModel(r)
                If readLog Then
                    ecf.LogAuto = r("ecf_logauto")
                    ecf.LogDatetime = r("ecf_logdatetime")
                    ecf.LogGubun = r("ecf_loggubun")
                End If
                ecfList.Add(ecf)
            Next
        End If
        dt.Dispose()

        ' Log mode skips the tablet entries as well, so the log tab shows only table rows.
        If (mrfCode <> "" Or readLog) Then Return ecfList                          '서식코드로 조회시에는 태블릿서식 제외
        ' Tablet rows use the same date range and optional chart filter. Each one needs its own
        ' patient lookup for name, sex and birthday, and age is computed against the record's own
        ' date.
        Dim tpList As List(Of TabletPatientModel) = TabletPatientData.GetList(
            "tp_auto, tp_chart, tp_ymd, tp_kind, tp_update",
             String.Concat(
                 String.Format("AND tp_ymd >= '{0}' AND tp_ymd <= '{1}' ", MySqlHelper.EscapeString(If(Symd, "")), MySqlHelper.EscapeString(If(Eymd, ""))),
                 If(Chart <> "", String.Format("AND tp_chart = '{0}'", MySqlHelper.EscapeString(Chart)), "")
             )
        )
        For Each tp As TabletPatientModel In tpList
            Dim wj As WjModel = WjData.GetModel(tp.Chart, "wj_suname, wj_sex, wj_birthday", Nothing, False)
            Dim nai As Integer = AgeCalculate2(tp.Ymd, wj.birthday)
            ' AppKind "tablet" later drives the row colour and the double-click branch. Kind "1"
            ' gets the first display name; any other kind gets the second.
            ecfList.Add(New EMRChartFormsModel With {
                .Auto = tp.Auto,
                .Chart = tp.Chart,
                .Ymd = tp.Ymd,
                .mrfKind = "TABLET",
                .AppKind = "tablet",
                .kind = tp.Kind,
                .mrfName = If(tp.Kind = "1", "경과기록(Tablet)", "초진차트(Tablet)"),
                .Suname = wj.suname,
                .Sex = wj.sex,
                .Nai = CStr(nai),
                .insertDate = tp.Update
            })
        Next
        Return ecfList
    End Function

    ''' <summary>
    ''' Fills the main list or the log list from GetEcfRList. ldYmd and beYmd track the previous
    ''' row's date so that each date is shown only once in 작성일자.
    ''' </summary>
    Private Sub ListRead(Symd As String, Eymd As String, smrfCode As String, readLog As Boolean)
        Dim row As Integer = -1
        Dim ldYmd As String
        Dim beYmd As String = ""

        Dim sheet As FarPoint.Win.Spread.SheetView = If(readLog, Me.sprLogList.ActiveSheet, Me.sprList.ActiveSheet)
        ' Old rows are cleared before the refill so that none are left over from the previous
        ' search.
        sheet.RowCount = 0

        Dim ecfList As List(Of EMRChartFormsModel) = GetEcfRList(smrfCode, Symd, Eymd, "", clickCare, AddressOf Get_ClassQuery, readLog)

        If ecfList.Count > 0 Then
            With sheet
                .RowCount = ecfList.Count
                ' Re-sorts in memory so that the appended tablet entries fall in among the other
                ' rows of the same date.
                For Each ecf As EMRChartFormsModel In ecfList.OrderByDescending(Function(s) s.Ymd).ThenBy(Function(s) s.mrfCode).ThenBy(Function(s) s.Saup).ThenBy(Function(s) s.Weibgu)
                    ldYmd = ecf.Ymd
                    row += 1

                    ' Log rows always show the full log timestamp. Rows whose log kind is "D" are
                    ' painted red and marked 1 in the DC column.
                    If readLog Then
                        .Cells(row, .Columns("작성일자").Index).Value = ecf.LogDatetime.ToString("yyyy-MM-dd HH:mm:ss")
                        If ecf.LogGubun = "D" Then
                            .Rows(row).BackColor = Color.IndianRed
                            .Cells(row, .Columns("DC").Index).Value = 1
                        End If

                    Else
                        ' For example, dates A, A, B show the date on the first and third rows
                        ' only, which groups rows visually by day.
                        If Trim(beYmd) <> Trim(ldYmd) Then
                            .Cells(row, .Columns("작성일자").Index).Value = sFormat(ecf.Ymd, "0000-00-00")
                            beYmd = Trim(ldYmd)
                        End If
                    End If

                    ' The model in this Tag is what the double-click handler and GetEcfsInList
                    ' read back.
                    .Cells(row, 0).Tag = ecf
                    .Cells(row, .Columns("차트번호").Index).Value = ecf.Chart
                    .Cells(row, .Columns("수진자").Index).Value = ecf.Suname
                    .Cells(row, .Columns("성").Index).Value = ecf.Sex
                    .Cells(row, .Columns("나이").Index).Value = ecf.Nai
                    .Cells(row, .Columns("서식명칭").Index).Value = ecf.mrfName
                    .Cells(row, .Columns("일자").Index).Value = ecf.Ymd
                    .Cells(row, .Columns("서식코드").Index).Value = ecf.mrfCode
                    .Cells(row, .Columns("Auto").Index).Value = ecf.Auto
                    .Cells(row, .Columns("사업").Index).Value = ecf.Saup
                    .Cells(row, .Columns("외입").Index).Value = ecf.Weibgu
                    .Cells(row, .Columns("유형").Index).Value = ecf.Yuhyung
                    .Cells(row, .Columns("진찰").Index).Value = ecf.Jinchal
                    .Cells(row, .Columns("nGubun").Index).Value = ecf.Etc3
                    CellX(sheet, row, "작성일시").Value = getDate(ecf.insertDate, Date.MinValue).ToString("yyyy-MM-dd HH:mm:ss")
                    ' The ward is the first three characters of BsCode. If the fourth character is
                    ' "0", the room is characters 5–7; otherwise it is characters 4–7. For
                    ' example, "ABC0123" gives room "123호" and "ABC1234" gives "1234호".
                    CellX(sheet, row, "병동").Value = Microsoft.VisualBasic.Left(ecf.BsCode, 3)
                    If Mid(ecf.BsCode, 4, 1) = "0" Then
                        CellX(sheet, row, "병실").Value = Mid(ecf.BsCode, 5, 3) & "호"
                    Else
                        CellX(sheet, row, "병실").Value = Mid(ecf.BsCode, 4, 4) & "호"
                    End If

                    ' Tablet rows get a light blue background across every column. Other rows are
                    ' set back to the default with Nothing.
                    sheet.Cells(row, 0, row, .ColumnCount - 1).BackColor = If(ecf.AppKind <> "tablet", Nothing, Color.FromArgb(200, 220, 240))
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Fills one sheet of the patient list. Sheet 1 groups by form code, with dates newest first
    ''' inside each group. Any other sheet groups by date, newest first, with form codes in order.
    ''' </summary>
    Private Sub chartListRead(sChart As String, Symd As String, Eymd As String, smrfCode As String, nSheet As Integer)

        Dim sc As String
        Dim bcode As String = ""

        Me.sprList1.Sheets(nSheet).RowCount = 0

        Dim ecfList As List(Of EMRChartFormsModel) = GetEcfRList(smrfCode, Symd, Eymd, sChart, clickCare, AddressOf Get_ClassQuery, False)

        Dim sortList As List(Of EMRChartFormsModel)
        sortList =
            If(nSheet = "1",
               ecfList.OrderBy(Function(s) s.mrfCode).ThenByDescending(Function(s) s.Ymd).ThenBy(Function(s) s.Saup).ThenBy(Function(s) s.Weibgu).ToList,
               ecfList.OrderByDescending(Function(s) s.Ymd).ThenBy(Function(s) s.mrfCode).ThenBy(Function(s) s.Saup).ThenBy(Function(s) s.Weibgu).ToList)
        With Me.sprList1.Sheets(nSheet)
            Dim x As Integer = -1
            For Each ecf As EMRChartFormsModel In sortList
                x = x + 1
                ' The row count grows by one per record instead of being set once up front.
                .RowCount = x + 1
                Select Case nSheet
                    Case "1"
                        sc = ecf.mrfCode
                        ' The group label is written only when the key changes. For example, codes
                        ' X, X, Y put the form name on rows 0 and 2.
                        If Trim(bcode) <> Trim(sc) Then
                            .Cells(x, 0).Value = ecf.mrfName
                            bcode = Trim(sc)
                        End If
                        ' Val turns the eight-digit date into a number, and the "0000-00-00"
                        ' format inserts the dashes.
                        .Cells(x, 1).Value = Format(Val(ecf.Ymd), "0000-00-00")
                    Case Else
                        sc = ecf.Ymd
                        If Trim(bcode) <> Trim(sc) Then
                            .Cells(x, 0).Value = Format(Val(ecf.Ymd), "0000-00-00")
                            bcode = Trim(sc)
                        End If
                        .Cells(x, 1).Value = ecf.mrfName
                End Select
                ' The model in this Tag is what the double-click handler and GetEcfsInList read
                ' back.
                .Cells(x, 0).Tag = ecf
                .Cells(x, 2).Value = ecf.Ymd
                .Cells(x, 3).Value = ecf.mrfCode
                .Cells(x, 4).Value = ecf.Auto
                .Cells(x, 5).Value = ecf.Saup
                .Cells(x, 6).Value = ecf.Weibgu
                .Cells(x, 7).Value = ecf.Yuhyung
                .Cells(x, 8).Value = ecf.Jinchal
                CellX(Me.sprList1.Sheets(nSheet), x, "작성일시").Value = getDate(ecf.insertDate, Date.MinValue).ToString("yyyy-MM-dd HH:mm:ss")
            Next
        End With
    End Sub

    ''' <summary>
    ''' Opens the double-clicked record from any of the three lists after a permission check. Tablet
    ''' entries load their images by Auto; others go through EMRFormLoad with the log key. The
    ''' spread is disabled while loading, which blocks repeat double-clicks during that time.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick, sprList1.CellDoubleClick, sprLogList.CellDoubleClick
        If AuthChk(mUsrR, "서식리스트", "S", True) = False Then Return

        ' The log flag comes from which spread raised the event and is stored in form state before
        ' loading.
        readLog = (CType(sender, FarPoint.Win.Spread.FpSpread).Name = "sprLogList")
        If e.Row >= 0 Then
            Dim spread As FarPoint.Win.Spread.FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)
            With spread.ActiveSheet
                If TypeOf .Cells(e.Row, 0).Tag Is EMRChartFormsModel Then
                    spread.Enabled = False
                    Dim ecf As EMRChartFormsModel = CType(.Cells(e.Row, 0).Tag, EMRChartFormsModel)
                    If ecf.AppKind = "tablet" Then
                        Me.ecfkey = ecf
                        Dim imgList As List(Of Image) = TabletImageData.GetImagesByTpAuto(ecf.Auto)
                        SetImages(imgList)
                    Else
                        EMRFormLoad(ecf.Auto, readLog, ecf.LogAuto)
                    End If

                    spread.Enabled = True
                End If
            End With
        End If
    End Sub

    Private Function GetEcfsInList() As List(Of EMRChartFormsModel)
        ' The "환자별" tab reads the patient list's active sheet; any other tab reads the main list.
        Dim s As FarPoint.Win.Spread.SheetView = If(Me.tabViewer.SelectedTab.Text = "환자별", Me.sprList1.ActiveSheet, Me.sprList.ActiveSheet)
        Dim ecfList As New List(Of EMRChartFormsModel)

        For e As Integer = 0 To s.RowCount - 1
            Dim obj As Object = s.Cells(e, 0).Tag
            ' Only Tags of exactly EMRChartFormsModel are collected. Blank rows and Nothing Tags
            ' are skipped through the null-conditional check.
            If obj?.GetType() = GetType(EMRChartFormsModel) Then ecfList.Add(CType(obj, EMRChartFormsModel))
        Next

        Return ecfList
    End Function

    ''' <summary>
    ''' Returns the dup values stored for one form record. They are sorted as strings, so "10" comes
    ''' before "2".
    ''' </summary>
    Private Function GetDupsInEMRF(mrfCode As String, ecfAuto As Long) As List(Of String)
        Dim emrfList As List(Of EMRF_Model) = EMRF_Data.GetList(mrfCode, ecfAuto, 0, Nothing, "emrf_dup", Nothing, False, Date.MinValue)
        Return emrfList.Select(Function(x) x.dup).OrderBy(Function(x) x).ToList
    End Function

    '이미지 뷰어출력
    Private Sub PrintImage(imageBuffer As Byte(), ecfEtc3 As String)
        ' The single image is wrapped in a one-item list for the print controller.
        Dim img As Image = GetImage(imageBuffer, ecfEtc3)
        Dim printDoc As ImagePrintController = New ImagePrintController(New List(Of Image) From {img})
        printDoc.Print()
    End Sub

    '스프레드뷰어출력
    Private Sub PrintFile(fileBuffer As Byte(), ecf As EMRChartFormsModel, allowCellOverflow As Boolean)
        ' The buffer is written to a file first. A positive Etc3 loads that file directly;
        ' otherwise it is converted into a sheet. If conversion yields Nothing, the method returns
        ' without printing, and Using still disposes the spread.
        Dim path As String = EMRFormData.FssFileCreate(fileBuffer, ecf.mrfCode, ecf.Etc3)

        Using fp As FarPoint.Win.Spread.FpSpread = New FarPoint.Win.Spread.FpSpread()
            If Val(ecf.Etc3) > 0 Then
                LoadFssFile(path, fp, 0, allowCellOverflow)
            Else
                Dim conv As clsEMRNewViewer = New clsEMRNewViewer
                Dim s As FarPoint.Win.Spread.SheetView = conv.axSpreadConvert(path)
                If s Is Nothing Then Return
                fp.Sheets.Add(s)
                fp.AllowCellOverflow = allowCellOverflow
            End If

            With New clsEMRNewViewer
                ' The flag passed here is True whenever Etc2 is not "기본서식".
                .PrintInfoSetting(fp, fp.ActiveSheetIndex, ecf.mrfCode, False, ecf.Etc2 <> "기본서식", "", False)
                fp.SafePrint(fp, 0)
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Prints every record in the currently shown list after a Yes/No confirmation, with a progress
    ''' bar owned by this form. ecfReadFromAuto is called with each record's Auto before its dup
    ''' entries are fetched.
    ''' </summary>
    Private Sub PrintAll()
        Dim ecfList As List(Of EMRChartFormsModel) = GetEcfsInList()
        If ecfList.Count = 0 Then
            Msg("출력할 서식이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        If Msg("일괄출력을 진행하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Return

        Using bar As csBar = New csBar("일괄출력 진행 중..")
            bar.Show(Me)

            For i As Integer = 0 To ecfList.Count - 1
                Dim ecf As EMRChartFormsModel = ecfList(i)
                ecfReadFromAuto(ecf.Auto, ecf, False, 0)

                Dim dupList As List(Of String) = GetDupsInEMRF(ecf.mrfCode, CLng(ecf.Auto))
                ' Each dup entry is printed separately. Progress is reported per dup but counts
                ' records, so a record with several dups repeats the same step number.
                For Each y As String In dupList
                    bar.Progress(i + 1, ecfList.Count, String.Format("{0} {1}", sFormat(ecf.Ymd, "0000-00-00"), ecf.mrfName), True)

                    Dim getBin As (String, emrKeyImages As Byte(), emrKeyBin As Byte(), allowCellOverflow As Boolean) = GetTupleEMRF(ecf.mrfCode, CLng(ecf.Auto), CInt(y))
                    ' When image bytes exist they are printed instead of the spread file; an entry
                    ' with neither is skipped.
                    If getBin.emrKeyImages IsNot Nothing Then
                        PrintImage(getBin.emrKeyImages, ecf.Etc3)
                    ElseIf getBin.emrKeyBin IsNot Nothing Then
                        PrintFile(getBin.emrKeyBin, ecf, getBin.allowCellOverflow)
                    End If
                Next

            Next
        End Using
    End Sub

End Class
