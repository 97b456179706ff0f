' Shows a per-patient grid of the latest recorded EMR field values as of a chosen reference day,
' with a checkbox list of the user's required forms above it. FirstSetting fills the date and the
' ward and Jinchal combos, then ListLoad reloads the form list and rebuilds the grid. Changes to
' the date or ward, and the search button, repeat ListLoad once Load has set FormloadChk.
' IbwonList recreates the dynamic field columns through FieldColumnSetting, then fills each
' patient row through LastFieldDataSet and EMRFExists. Those methods find their columns by the Tag
' values that FieldColumnSetting wrote. Checking a form stores its code in ChkingMrfCode, which
' the last-written-date column and the double-click handler both read.
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports welneLor.modEMRNewViewer

Public Class FrmEMRFieldList
    ''' <summary>
    ''' Stays False until Load fires, which happens at Me.Show at the end of FirstSetting. As a
    ''' result, the ValueChanged and SelectedIndexChanged events raised while FirstSetting fills the
    ''' controls do not trigger extra reloads.
    ''' </summary>
    Dim FormloadChk As Boolean = False
    ''' <summary>
    ''' Holds the code of the one form checked in sprList, or is empty. IbwonList passes it to
    ''' EMRFExists, and the double-click handler passes it on to the viewer.
    ''' </summary>
    Dim ChkingMrfCode As String

    Friend LoadingHwnd As Integer
    ''' <summary>
    ''' Must be filled before FirstSetting runs. mrFormListLoad filters forms by its ID, and the
    ''' combo setup reads its Bu and Jinchal.
    ''' </summary>
    Friend mUsrR As pelnodexVarSetup.clsVarSetup.userRecord

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        modComSpread.SpreadSetCursor(Me)

        ' Clears the design-time rows so that both grids stay empty until the loads fill them.
        sprList.Sheets(0).RowCount = 0
        sprField.Sheets(0).RowCount = 0

        ' Wires the two custom buttons and the Enter key of the chart box; the handlers are
        ' attached here rather than through Handles clauses.
        txtChartEvent_Set(txtChart)
        AddHandler sprField.CellDoubleClick, AddressOf sprField_CellDoubleClick
    End Sub

    Private Sub FrmEMRFieldList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FrmEMRFieldList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormloadChk = True
    End Sub

    ''' <summary>
    ''' Entry point for callers. Ymd is expected as eight digits in yyyyMMdd form.
    ''' </summary>
    Friend Sub FirstSetting(Ymd As String)
        ' Val followed by the "0000-00-00" format turns yyyyMMdd digits into yyyy-MM-dd, which
        ' IsDate accepts. Non-numeric input gives Val 0, which formats as "0000-00-00"; that is
        ' not a date, so today's date is used instead.
        If IsDate(Format(Val(Ymd), "0000-00-00")) = True Then
            dtpYmd.Value = Format(Val(Ymd), "0000-00-00")
        Else
            dtpYmd.Value = Date.Now
        End If

        ' Both combos are filled before ListLoad because IbwonList reads cmbWard and cmbJinchal.
        ' JinchalComboset also reads dtpYmd, so the date must be set first.
        WardComboset(cmbWard)
        JinchalComboset()

        ListLoad()

        Me.Show()

    End Sub

    ''' <summary>
    ''' Passing False disables the form list and the top panel and shows the progress bar; passing
    ''' True reverses this. Both calls reset the bar to 0 with no text.
    ''' </summary>
    Private Sub CtrlEnabled(bool As Boolean)
        sprList.Enabled = bool
        pnlTop.Enabled = bool

        Bar.Visible = IIf(bool, False, True)
        Bar.Value = 0
        Bar.Text = ""
    End Sub

    Private Sub ListLoad()
        CtrlEnabled(False)

        mrFormListLoad()
        IbwonList(Format(dtpYmd.Value, "yyyyMMdd"))


        CtrlEnabled(True)
    End Sub

    Private Sub dtpYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtpYmd.ValueChanged
        If FormloadChk = True Then
            ListLoad()
        End If
    End Sub

    ''' <summary>
    ''' Lists the forms assigned to the current user whose mrf_essentiality is '1', in euf_seq
    ''' order. Each row gets its own checkbox cell type, with the form name as its caption, and
    ''' column 1 holds the form code.
    ''' </summary>
    Private Sub mrFormListLoad()
        Dim Sql As String = ""
        Sql = " SELECT euf_mrfcode, euf_mrfname FROM emrusersform, mrform "
        Sql = Sql & " WHERE euf_mrfcode = mrf_code "
        Sql = Sql & " AND euf_user = '" & MySqlHelper.EscapeString(mUsrR.ID & "") & "' "
        Sql = Sql & " AND mrf_essentiality = '1' "
        Sql = Sql & " ORDER BY euf_seq ASC "
        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, Sql, "emr")

        ' When there are no rows, a message is shown and sprList is left as it was; its RowCount
        ' is not reset here.
        If dt.Rows.Count = 0 Then
            modCommon.Msg("등록된 서식이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            dt = Nothing
            Exit Sub
        End If

        Dim chkRow As Integer

        With sprList.Sheets(0)
            .RowCount = dt.Rows.Count

            For Each row As DataRow In dt.Rows
                Dim cellType As New FarPoint.Win.Spread.CellType.CheckBoxCellType()
                cellType.FocusRectangle = FarPoint.Win.FocusRectangle.Overlay
                cellType.Caption = Trim(row("euf_mrfname") & "")
                .Cells(chkRow, 0).CellType = cellType
                .Cells(chkRow, 1).Value = Trim(row("euf_mrfcode") & "")
                chkRow += 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Setting ColumnCount to 9 drops the dynamic columns left from the previous run and keeps the
    ''' nine fixed ones. One column group is then appended per ef_gubun. The query pairs each
    ''' group's ef_index 0 row, which supplies the group title, with its ef_index 1 rows, which
    ''' supply the field names, ordered by ef_dup.
    ''' </summary>
    Private Sub FieldColumnSetting()
        With sprField.Sheets(0)
            .ColumnCount = 9

            Dim Sql As String = " SELECT A.ef_gubun efgubun, A.ef_fieldname header, B.ef_fieldname header2 FROM "
            Sql = Sql & " (SELECT * FROM emrfield WHERE ef_index = 0) A, "
            Sql = Sql & " (SELECT * FROM emrfield WHERE ef_index = 1) B "
            Sql = Sql & " WHERE A.ef_gubun = B.ef_gubun "
            Sql = Sql & " ORDER BY A.ef_gubun, B.ef_dup "
            Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, Sql, "emr")

            ' U is -1 when the query returns no rows, so the loop is skipped and only the fixed
            ' columns remain.
            Dim U As Integer = dt.Rows.Count - 1
            Dim AddColumnCnt As Integer = 0
            Dim Start_Col As Integer
            Dim addChk As Boolean = True

            For i = 0 To U
                Dim Cur_Col As Integer
                With dt.Rows(i)
                    Dim efgubun As String = Trim(.Item("efgubun") & "")
                    Dim header As String = Trim(.Item("header") & "")
                    Dim header2 As String = Trim(.Item("header2") & "")

                    ' When ColAdd is True, this appends a column and makes it current; otherwise
                    ' it writes to the current column. Header row 1 text is stored as the column
                    ' Tag prefixed with efgubun, which is the key ColHeaderIndex matches later.
                    ' The width is the larger of (measured text + 3) × 1.1 and the preferred width
                    ' × 1.1. For example, text measuring 50 px gives 58.3, stored as 58.
                    Dim HdrAddWidth = Sub(hRow As Integer, hText As String, ColAdd As Boolean)
                                          If ColAdd = True Then
                                              AddColumnCnt = AddColumnCnt + 1
                                              sprField.Sheets(0).ColumnCount += 1
                                              Cur_Col = sprField.Sheets(0).ColumnCount - 1
                                          End If

                                          sprField.Sheets(0).ColumnHeader.Cells(hRow, Cur_Col).Value = hText

                                          If hRow = 1 Then
                                              sprField.Sheets(0).Columns(Cur_Col).Tag = efgubun & hText
                                              sprField.Sheets(0).Columns(Cur_Col).Locked = True
                                          End If

                                          sprField.Sheets(0).Columns(Cur_Col).HorizontalAlignment = CellHorizontalAlignment.Center
                                          sprField.Sheets(0).Columns(Cur_Col).VerticalAlignment = CellVerticalAlignment.Center

                                          Dim AllCellSize As Integer = (TextRenderer.MeasureText(hText, sprField.Sheets(0).ColumnHeader.Cells(1, Cur_Col).Font).Width + 3) * 1.1
                                          Dim ColAutoWidth As Integer = sprField.Sheets(0).Columns(Cur_Col).GetPreferredWidth * 1.1
                                          sprField.Sheets(0).Columns(Cur_Col).Width = IIf(ColAutoWidth >= AllCellSize, ColAutoWidth, AllCellSize)
                                      End Sub

                    ' On a group's first row, the group title goes into header row 0 of a new
                    ' column. The same column then gets header&"작성일" in row 1, and a second new
                    ' column gets header&"종료일". These tags match the lookups in LastFieldDataSet,
                    ' and AddColumnCnt is now 2.
                    If addChk = True Then
                        HdrAddWidth(0, header, True)
                        Start_Col = Cur_Col
                        HdrAddWidth(1, header & "작성일", False)
                        HdrAddWidth(1, header & "종료일", True)
                        addChk = False
                    End If

                    ' Adds one column per field. A group with three fields therefore spans 2 + 3 =
                    ' 5 columns.
                    HdrAddWidth(1, header2, True)

                    ' The span in header row 0 is closed on the last row, or when the next row's
                    ' header text differs. The comparison uses the title text, not efgubun.
                    If i = U Then
                        sprField.Sheets(0).AddColumnHeaderSpanCell(0, Start_Col, 1, AddColumnCnt)
                    Else
                        If header <> Trim(dt.Rows(i + 1).Item("header") & "") Then
                            '병합종료
                            sprField.Sheets(0).AddColumnHeaderSpanCell(0, Start_Col, 1, AddColumnCnt)
                            AddColumnCnt = 0
                            addChk = True
                        End If
                    End If
                End With
            Next

        End With
    End Sub

    ''' <summary>
    ''' Ymd is in yyyyMMdd form. Chart is the first eight characters of the box, which holds "chart
    ''' (name)". Jinchal is the first two characters of the combo; "전체" is not numeric, so it means
    ''' no filter.
    ''' </summary>
    Private Sub IbwonList(Ymd As String)
        Dim Chart As String = Trim(Microsoft.VisualBasic.Left(txtChart.Text, 8))
        Dim Jinchal As String = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)
        If IsNumeric(Jinchal) = False Then Jinchal = ""

        sprField.Sheets(0).RowCount = 0

        ' The columns are rebuilt before the query, so an empty result still leaves a fresh
        ' header.
        FieldColumnSetting()

        Dim Sql As String = " SELECT it_auto, it_teymd, it_chart, it_sex, it_birthday, it_jinchal, it_ibymd, it_suname, it_bscode, ch_saup, ch_yuhyung FROM it, ich "
        Sql = Sql & " WHERE it_auto = ch_itauto "
        Sql = Sql & " AND it_ibymd <= '" & Ymd & "' "
        Sql = Sql & " AND ch_startymd <= '" & Ymd & "' "
        ' A stay counts when it started on or before Ymd and has either no end or an end on or
        ' after Ymd. The yyyyMMdd strings compare correctly as text.
        Sql = Sql & " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & Ymd & "' )) "
        Sql = Sql & " AND ch_jabo < '1' "
        ' Keeps patients whose first three it_bscode characters are among the wards that bsbase
        ' maps to the selected station. The "" value means all stations.
        If cmbWard.SelectedValue <> "" Then Sql = Sql & " AND LEFT(it_bscode, 3) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = '" & MySqlHelper.EscapeString(CStr(cmbWard.SelectedValue)) & "') "
        If Jinchal <> "" Then Sql = Sql & " AND it_jinchal = '" & Jinchal & "' "
        If Chart <> "" Then Sql = Sql & " AND it_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
        ' The stay with the latest start date among those in effect on the reference day is used.
        Sql = Sql & " AND ch_startymd = (SELECT MAX(c2.ch_startymd) FROM ich c2 WHERE c2.ch_itauto = it_auto AND c2.ch_startymd <= '" & Ymd & "' AND ( c2.ch_endymd = '' OR ( c2.ch_endymd <> '' AND c2.ch_endymd >= '" & Ymd & "' )) AND c2.ch_jabo < '1') "
        Sql = Sql & " GROUP BY it_auto, it_chart, it_ibymd "
        Sql = Sql & " ORDER BY it_chart ASC, it_ibymd ASC, ch_startymd DESC "

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count <= 0 Then
            Exit Sub
        End If

        With sprField.Sheets(0)
            Dim RowCount As Integer = dt.Rows.Count
            .RowCount = RowCount

            Dim ChkRow As Integer = 0

            For Each row As DataRow In dt.Rows
                ' Lets the progress bar repaint while the rows are filled. The list and top panel
                ' stay disabled meanwhile through CtrlEnabled.
                Application.DoEvents()

                Dim it_ichRow As New it_ichRecord
                it_ichRow.Auto = row("it_auto")
                it_ichRow.Chart = Trim(row("it_chart") & "")
                it_ichRow.Teymd = Trim(row("it_teymd") & "")
                it_ichRow.Sex = Trim(row("it_sex") & "")
                it_ichRow.Birthday = Trim(row("it_birthday") & "")
                ' Age is the numeric value of the first three characters returned by AgeCalculate
                ' for the reference day.
                it_ichRow.Age = Val(Microsoft.VisualBasic.Left(AgeCalculate(Ymd, it_ichRow.Birthday), 3))
                it_ichRow.Jinchal = Trim(row("it_jinchal") & "")
                it_ichRow.IbYmd = Trim(row("it_ibymd") & "")
                it_ichRow.Suname = Trim(row("it_suname") & "")
                it_ichRow.BsCode = Trim(row("it_bscode") & "")
                it_ichRow.Saup = Trim(row("ch_saup") & "")
                it_ichRow.Yuhyung = Trim(row("ch_yuhyung") & "")

                LastFieldDataSet(ChkRow, it_ichRow.Chart, Ymd)

                ' The record is kept on the row's first cell so that the double-click handler can
                ' open the viewer for this patient.
                .Cells(ChkRow, 0).Tag = it_ichRow

                Dim SDate As Date = Nothing
                Dim eDate As Date = Nothing
                ' SDate and eDate start as Nothing, which is Date.MinValue. They stay that way
                ' when no form is checked, because EMRFExists returns before touching them.
                EMRFExists(ChkingMrfCode, it_ichRow.Saup, it_ichRow.Chart, SDate, eDate)
                If SDate <> Nothing Then
                    .Cells(ChkRow, .Columns("필수서식최종작성일").Index).Value = SDate.ToShortDateString
                    ' The date turns red when the form's validity end falls before the reference
                    ' day. An eDate of Nothing means the form has no validity period.
                    If eDate <> Nothing AndAlso Format(eDate, "yyyyMMdd") < Ymd Then
                        .Cells(ChkRow, .Columns("필수서식최종작성일").Index).ForeColor = Color.Red
                    End If
                End If

                ' The fixed columns are found by their key names.
                .Cells(ChkRow, .Columns("차트번호").Index).Value = it_ichRow.Chart
                .Cells(ChkRow, .Columns("수진자명").Index).Value = it_ichRow.Suname       '수진자명
                .Cells(ChkRow, .Columns("성").Index).Value = it_ichRow.Sex                '성별
                .Cells(ChkRow, .Columns("나이").Index).Value = it_ichRow.Age      '나이
                .Cells(ChkRow, .Columns("유형").Index).Value = it_ichRow.Yuhyung       '유형
                .Cells(ChkRow, .Columns("진료실").Index).Value = it_ichRow.Jinchal          '진료실
                .Cells(ChkRow, .Columns("병실").Index).Value = modCommon.Bstrim(it_ichRow.BsCode, 1)         '병실
                .Cells(ChkRow, .Columns("입원일자").Index).Value = Format(Val(it_ichRow.IbYmd), "0000-00-00")

                ChkRow += 1
                ' Progress as a whole percent; for example, row 3 of 8 gives Int(37.5) = 37.
                Bar.Value = Int(ChkRow / RowCount * 100)
                Bar.Text = Bar.Value & "%"


            Next
        End With

    End Sub


    ''' <summary>
    ''' Looks up the patient's last write date of the form in table "emrf"&amp;MRFCode. The validity
    ''' end comes from mrform's mrf_yuhyogubun/mrf_yuhyovalue. It returns False when the code is
    ''' empty, the table is absent, or no row exists for this saup and chart.
    ''' </summary>
    Friend Shared Function EMRFExists(MRFCode As String, Saup As String, Chart As String, ByRef sDate As Date, ByRef eDate As Date) As Boolean

        If Trim(MRFCode) = "" Then Return False

        sDate = Nothing
        eDate = Nothing

        '테이블 존재여부
        Dim Table_Name As String = "emrf" & MRFCode
        If modCommon.TableExist(modCommon.myCon, "", "emr", Table_Name, False) = False Then Return False

        Dim Sql As String
        Dim LastymdStr As String = ""
        ' Backticks in the table name are doubled so that the name stays one quoted identifier.
        Sql = " SELECT MAX(emrf_ymd), mrf_yuhyogubun, mrf_yuhyovalue FROM `" & Table_Name.Replace("`", "``") & "`"
        Sql = Sql & " INNER JOIN mrform "
        Sql = Sql & " ON mrf_code = '" & MySqlHelper.EscapeString(MRFCode) & "' "
        Sql = Sql & " WHERE emrf_saup = '" & MySqlHelper.EscapeString(Saup & "") & "' AND emrf_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
        Sql = Sql & " GROUP BY emrf_chart "
        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, Sql, "emr")

        If dt.Rows.Count > 0 Then
            ' MAX(emrf_ymd) is stored as yyyyMMdd digits and is reformatted to yyyy-MM-dd so that
            ' IsDate and CDate can read it.
            LastymdStr = Format(Val(dt.Rows(0)(0) & ""), "0000-00-00")

            Dim FormYUhyoGubun As String = Trim(dt.Rows(0).Item("mrf_yuhyogubun") & "")
            Dim FormYUhyoValue As Integer = dt.Rows(0).Item("mrf_yuhyovalue")

            If IsDate(LastymdStr) = True Then
                sDate = CDate(LastymdStr)
                ' "0001-01-01" equals Date.MinValue, which VB treats as Nothing. Any validity type
                ' other than 2, 3 or 4 therefore means no end date for the caller.
                eDate = "0001-01-01"

                ' Type 2 adds years, 3 adds months and 4 adds days. For example, type 3 with a
                ' value of 6 puts eDate six months after the last write.
                Select Case Val(FormYUhyoGubun)
                    Case 2
                        eDate = sDate.AddYears(FormYUhyoValue)
                    Case 3
                        eDate = sDate.AddMonths(FormYUhyoValue)
                    Case 4
                        eDate = sDate.AddDays(FormYUhyoValue)
                End Select
            End If

            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' For each field group, takes this chart's entries from the latest efl_ymd on or before Ymd,
    ''' through subquery B. C supplies the group title, and D supplies the field's definition with
    ''' up to five range/colour pairs. The inner join keeps only the field names defined at ef_index
    ''' 1.
    ''' </summary>
    Private Sub LastFieldDataSet(RowIdx As Integer, Chart As String, Ymd As String)
        Dim Sql As String = " SELECT A.efl_efgubun efgubun, A.efl_ymd eflymd, A.efl_eymd efleymd, A.efl_fieldname fieldname, A.efl_fieldvalue fieldvalue,"
        Sql = Sql & "  C.ef_fieldname header, D.ef_range1 range1, D.ef_rgb1 rgb1, D.ef_range2 range2, D.ef_rgb2 rgb2, "
        Sql = Sql & "  D.ef_range3 range3, D.ef_rgb3 rgb3, D.ef_range4 range4, D.ef_rgb4 rgb4, D.ef_range5 range5, D.ef_rgb5 rgb5 "
        Sql = Sql & " FROM emrfieldlist A INNER JOIN "
        Sql = Sql & " (SELECT efl_efgubun efgubun, MAX(efl_ymd) lastymd FROM emrfieldlist WHERE efl_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' AND efl_ymd <= '" & MySqlHelper.EscapeString(Ymd & "") & "' GROUP BY efl_efgubun) B "
        Sql = Sql & " ON A.efl_efgubun = B.efgubun AND A.efl_ymd = B.lastymd "
        Sql = Sql & " INNER JOIN emrfield C "
        Sql = Sql & " ON A.efl_efgubun = C.ef_gubun AND C.ef_index = 0 "
        Sql = Sql & " INNER JOIN emrfield D "
        Sql = Sql & " ON A.efl_efgubun = D.ef_gubun AND D.ef_index = 1 AND A.efl_fieldname = D.ef_fieldname "
        Sql = Sql & " WHERE A.efl_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
        Sql = Sql & " ORDER BY A.efl_efgubun "

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, Sql, "emr")
        If dt.Rows.Count > 0 Then
            With sprField.Sheets(0)
                Dim PreEfgubun As String = ""
                For Each row As DataRow In dt.Rows
                    Dim efgubun As String = Trim(row("efgubun") & "")
                    Dim ChkColTag As String = Trim(row("header") & "")
                    Dim StartYmd As String = Trim(row("eflymd") & "")
                    Dim EndYmd As String = Trim(row("efleymd") & "")
                    Dim ChkCol As Integer = -1
                    ' The rows are ordered by group, so the start and end date columns are written
                    ' once per group, on its first row.
                    If PreEfgubun <> efgubun Then
                        ChkCol = ColHeaderIndex(efgubun & ChkColTag & "작성일")
                        If ChkCol <> -1 Then .Cells(RowIdx, ChkCol).Value = Format(Val(StartYmd), "0000-00-00")
                        ChkCol = ColHeaderIndex(efgubun & ChkColTag & "종료일")
                        ' An empty end date is shown blank rather than formatted, because Val("")
                        ' would print "0000-00-00".
                        If ChkCol <> -1 Then .Cells(RowIdx, ChkCol).Value = IIf(Trim(EndYmd) = "", "", Format(Val(EndYmd), "0000-00-00"))

                        '종료기간만료인 경우 빨간색표시
                        If Trim(EndYmd) <> "" AndAlso EndYmd < Ymd Then
                            .Cells(RowIdx, ChkCol).ForeColor = Color.Red
                        End If

                        PreEfgubun = efgubun
                    End If

                    ' The value column is found by efgubun plus the field name, the same tag
                    ' FieldColumnSetting gave it.
                    ChkCol = ColHeaderIndex(efgubun & Trim(row("fieldname") & ""))
                    If ChkCol <> -1 Then
                        Dim fRange1 As String = Trim(row("range1") & "")
                        Dim fColor1 As Color = ColorFromArgb_Str(Trim(row("rgb1") & ""))
                        Dim fRange2 As String = Trim(row("range2") & "")
                        Dim fColor2 As Color = ColorFromArgb_Str(Trim(row("rgb2") & ""))
                        Dim fRange3 As String = Trim(row("range3") & "")
                        Dim fColor3 As Color = ColorFromArgb_Str(Trim(row("rgb3") & ""))
                        Dim fRange4 As String = Trim(row("range4") & "")
                        Dim fColor4 As Color = ColorFromArgb_Str(Trim(row("rgb4") & ""))
                        Dim fRange5 As String = Trim(row("range5") & "")
                        Dim fColor5 As Color = ColorFromArgb_Str(Trim(row("rgb5") & ""))
                        Dim fValue As String = Trim(row("fieldvalue") & "")
                        .Cells(RowIdx, ChkCol).Value = fValue
                        ' The first range, from 1 to 5, that matches the value sets the colour. If
                        ' none matches, the cell keeps its default colour.
                        If FieldDataCheck(fRange1, fValue) = True Then
                            .Cells(RowIdx, ChkCol).ForeColor = fColor1
                        ElseIf FieldDataCheck(fRange2, fValue) = True Then
                            .Cells(RowIdx, ChkCol).ForeColor = fColor2
                        ElseIf FieldDataCheck(fRange3, fValue) = True Then
                            .Cells(RowIdx, ChkCol).ForeColor = fColor3
                        ElseIf FieldDataCheck(fRange4, fValue) = True Then
                            .Cells(RowIdx, ChkCol).ForeColor = fColor4
                        ElseIf FieldDataCheck(fRange5, fValue) = True Then
                            .Cells(RowIdx, ChkCol).ForeColor = fColor5
                        End If
                    End If
                Next

            End With
        End If
    End Sub

    ''' <summary>
    ''' RangeStr is a comma-separated list. An item "a:b" whose two parts are numeric, checked
    ''' against a numeric value, matches when a ≤ value ≤ b. Any other item matches on
    ''' case-insensitive equality. For example, with "0:10,HIGH", "7.5" and "high" match but "12"
    ''' does not. An empty range never matches.
    ''' </summary>
    Friend Function FieldDataCheck(RangeStr As String, FieldValue As String) As Boolean

        If Trim(RangeStr) = "" Then Return False

        Dim FuncArray() As String = Split(RangeStr, ",")
        Dim FuncNext = Function(DataStr As String)
                           '숫자범위 값인경우 
                           Dim FuncFieldArray() As String = Split(DataStr, ":")
                           If FuncFieldArray.Count = 2 AndAlso (IsNumeric(FuncFieldArray(0)) And IsNumeric(FuncFieldArray(1))) AndAlso IsNumeric(FieldValue) Then
                               Dim Col_Value_Start As Decimal = FuncFieldArray(0)
                               Dim Col_Value_End As Decimal = FuncFieldArray(1)
                               Dim Field_Value As Decimal = FieldValue
                               If Field_Value >= Col_Value_Start And Field_Value <= Col_Value_End Then
                                   Return True
                               Else
                                   Return False
                               End If
                           Else
                               '문자열 값인경우(동일할 경우)
                               If UCase(DataStr) = UCase(FieldValue) Then Return True Else Return False
                           End If
                           Return False
                       End Function

        For i As Integer = 0 To UBound(FuncArray)
            If FuncNext(FuncArray(i)) = True Then Return True
        Next

        Return False
    End Function

    ''' <summary>
    ''' Linear search over the column Tags, ignoring case, returning -1 when nothing matches. Only
    ''' the dynamic columns receive Tags.
    ''' </summary>
    Private Function ColHeaderIndex(ColHeaderTag As String) As Integer
        With sprField.Sheets(0)
            For i = 0 To .ColumnCount - 1
                If UCase(ColHeaderTag) = UCase(Trim(.Columns(i).Tag)) Then Return i
            Next
        End With
        Return -1
    End Function

    ''' <summary>
    ''' Makes the checkboxes behave like radio buttons: the other rows are unchecked, and the
    ''' clicked row sets ChkingMrfCode to its code when checked or to "" when unchecked.
    ''' </summary>
    Private Sub sprList_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprList.ButtonClicked
        With sprList.Sheets(0)

            For i = 0 To .RowCount - 1
                If i = e.Row Then
                    ChkingMrfCode = IIf(.Cells(i, 0).Value = True, Trim(.Cells(e.Row, 1).Value), "")
                Else
                    .Cells(i, 0).Value = False
                End If
            Next

        End With


        '선택된 양식이 있는경우 하단 리스트 새로조회
        If ChkingMrfCode <> "" Then
            CtrlEnabled(False)

            IbwonList(Format(dtpYmd.Value, "yyyyMMdd"))

            CtrlEnabled(True)
        End If

    End Sub

    ''' <summary>
    ''' Builds the station list with a leading "" / "전체조회" row, which IbwonList treats as no ward
    ''' filter. For users whose Bu is "11", the combo is set to their Jinchal value and locked.
    ''' </summary>
    Friend Sub WardComboset(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)

        '병동 combo
        Dim Default_Station = ""

        Dim dt As New DataTable
        '병동 combo
        dt.Columns.Add("station", GetType(String))
        dt.Columns.Add("stationname", GetType(String))
        Dim NewRow1 As DataRow = dt.NewRow
        NewRow1("station") = ""
        NewRow1("stationname") = "전체조회"
        dt.Rows.InsertAt(NewRow1, 0)
        Dim Sql As String = ""
        Sql = " SELECT bsb_station, bsb_stationname FROM bsbase "
        Sql = Sql & " WHERE bsb_index = '1' "
        If Default_Station <> "" Then Sql = Sql & " AND bsb_station = '" & Default_Station & "' "
        Sql = Sql & " ORDER BY bsb_station ASC "

        Dim chkdt As DataTable = modCommon.My_SELECT(modCommon.myCon, Sql, WSREC.DBDir)
        If chkdt.Rows.Count > 0 Then
            For Each row As DataRow In chkdt.Rows
                Dim newrows As DataRow = dt.NewRow
                newrows("station") = Trim(row("bsb_station") & "")
                newrows("stationname") = Trim(row("bsb_stationname") & "")
                dt.Rows.Add(newrows)
            Next
        End If
        cmb.DisplayMember = "stationname"
        cmb.ValueMember = "station"
        cmb.DataSource = New BindingSource(dt, Nothing)
        If Trim(mUsrR.Bu) = "11" Then
            cmb.SelectedValue = mUsrR.Jinchal
            cmb.Enabled = False
        Else
            If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbWard_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWard.SelectedIndexChanged
        If FormloadChk = True Then
            ListLoad()
        End If
    End Sub

    ''' <summary>
    ''' Items are "code name", so IbwonList can take the first two characters as the code. Only
    ''' doctors active on the form's date are listed, and the list is built only in FirstSetting.
    ''' </summary>
    Private Sub JinchalComboset()
        Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")

        cmbJinchal.Items.Clear()
        cmbJinchal.Items.Add("전체")

        Dim Sql As String
        Sql = " SELECT DISTINCT doctor_code, doctor_myung FROM doctor "
        Sql = Sql & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & Ymd & "' ) "
        Sql = Sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Ymd & "' AND doctor_jungji >= '" & Ymd & "' )) "
        Sql = Sql & " ORDER BY doctor_code ASC, doctor_ymd DESC "

        Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                cmbJinchal.Items.Add(row("doctor_code") & " " & row("doctor_myung"))
            Next
        End If
        dt = Nothing

        ' For Bu "06", the combo is locked only when the user's code and name match an existing
        ' item; otherwise it falls back to "전체".
        If Trim(mUsrR.Bu) = "06" Then
            cmbJinchal.Text = mUsrR.Jinchal & " " & jinchalMyungSeek(mUsrR.Jinchal, Ymd, "")
            If cmbJinchal.SelectedIndex > -1 Then
                cmbJinchal.Enabled = False
            Else
                cmbJinchal.SelectedIndex = 0
            End If
        Else
            cmbJinchal.SelectedIndex = 0
        End If
    End Sub

    Friend Sub txtChartEvent_Set(txtChart As DevComponents.DotNetBar.Controls.TextBoxX)
        AddHandler txtChart.ButtonCustomClick, AddressOf txtChart_ButtonCustomClick
        AddHandler txtChart.ButtonCustom2Click, AddressOf txtChart_ButtonCustom2Click

        AddHandler txtChart.KeyDown, AddressOf txtChart_KeyDown
    End Sub

    Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs)
        sender.Text = ""
    End Sub

    ''' <summary>
    ''' Calls InjukSearch on clsSeek, loaded by reflection. Value is then read as characters 1–8 for
    ''' the chart and from character 11 for the name.
    ''' </summary>
    Private Sub InjukSearchShow(sender As Object, Optional Value As String = "")
        Dim ExtendForm As Object
        ExtendForm = DllReflection("pelnodexSeek.dll", "clsSeek")
        Call ExtendForm.InjukSearch(WSREC, myCon, "통합", Value)

        Dim Chart As String = Mid(Value, 1, 8)
        If Trim(Chart) <> "" Then
            Dim SUname As String = Mid(Value, 11)
            sender.Text = Chart & " (" & SUname & ")"
        End If

    End Sub

    Private Sub txtChart_ButtonCustom2Click(sender As Object, e As EventArgs)
        InjukSearchShow(sender)
    End Sub

    ''' <summary>
    ''' Numeric input is padded to eight digits, so "123" becomes "00000123", and matched on chart;
    ''' other input is matched on exact name. No match opens an empty search, one match fills "chart
    ''' (name)", and several open the search with the term.
    ''' </summary>
    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Dim search As String = Trim(Microsoft.VisualBasic.Left(sender.Text, 8))
            Dim Sql As String
            Sql = " SELECT wj_chart, wj_suname FROM wj"
            If IsNumeric(search) = True Then
                search = Format(Val(search), "00000000")
                Sql = Sql & " WHERE wj_chart = '" & search & "' "
            Else
                Sql = Sql & " WHERE wj_suname = '" & MySqlHelper.EscapeString(search) & "' "
            End If
            Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)
            Select Case dt.Rows.Count
                Case 0
                    InjukSearchShow(sender)
                Case 1
                    sender.Text = Trim(dt.Rows(0)("wj_chart")) & " (" & Trim(dt.Rows(0)("wj_suname")) & ")"
                Case Else
                    InjukSearchShow(sender, search)
            End Select
        End If
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ListLoad()
    End Sub

    Private Sub sprField_CellClick(sender As Object, e As CellClickEventArgs) Handles sprField.CellClick
        With sprField.Sheets(0)
            SpreadSort(sprField, e)

            ' A right-click on the header of a dynamic column, index 9 or higher, enables the
            ' auto-filter on that column alone.
            If e.ColumnHeader And e.Button = MouseButtons.Right And e.Column > 8 Then
                .Columns(0, .ColumnCount - 1).AllowAutoFilter = False
                .Columns(e.Column).AllowAutoFilter = True
            End If

        End With
    End Sub

    ''' <summary>Opens the charting screen for the in-patient of the double-clicked row on the list's day, with the checked form.</summary>
    Private Sub sprField_CellDoubleClick(sender As Object, e As CellClickEventArgs)
        ' Header clicks and rows without a stored record are ignored.
        If e.ColumnHeader OrElse e.RowHeader OrElse sprField.Sheets(0).Cells(e.Row, 0).Tag Is Nothing Then Exit Sub
        Dim it As it_ichRecord = sprField.Sheets(0).Cells(e.Row, 0).Tag
        ' Opens the viewer with the checked form code, which may be empty, and with the grid's
        ' reference day instead of today.
        Call New clsEMRNewViewer().EMRFormSave(WSREC, WKSREC, myCon, it.Saup, "1", it.Chart, it.Yuhyung, it.Jinchal, Format(dtpYmd.Value, "yyyyMMdd"),
                                               it.Suname, it.Sex, it.Age, it.Gaewol, it.BsCode, it.IbYmd, mUsrR, ChkingMrfCode)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Prints the grid with the print date and the reference day in its headers.
        clsSpreadPrint.EasyPrint(sprField, sprField.ActiveSheetIndex, "필수서식 리스트", String.Format("     출력일 : {0:yyyy-MM-dd}", Now), String.Format("기준일 : {0:yyyy-MM-dd}", dtpYmd.Value), "Page : /p     ", PrintOrientation.Auto,,,, False)
    End Sub

End Class
