' Builds a checklist sheet of inpatients whose stay covers a chosen day, for one business unit,
' with optional chart, ward and doctor filters. ListLoad queries the stays and stores an itRecord
' in each row's first cell tag. For each column definition in clsPiData.dT, it then calls a
' display helper chosen by Gubun. That helper finds the newest matching row in the clsPiData.dS
' table keyed "Gubun|Name" and fills the column with the same key. The clsPiData instance is
' rebuilt on every load and is shared by the helpers and the right-click history handler, so those
' need ListLoad to have run. Double-click opens the patient's chart form, and print and Excel
' output are titled with SelectDate.
Imports pelnodexVarSetup
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Partial Public Class frmPatientInfoList
    ''' <summary>
    ''' Row key data kept in the tag of column 0, so the click handlers can recover unit, chart,
    ''' admission date, Fymd and the nine-character room code without another query.
    ''' </summary>
    Public Structure itRecord
        Dim Saup As String
        Dim Chart As String
        Dim Ibymd As String
        Dim Fymd As String
        Dim bsCode As String
    End Structure

    ''' <summary>
    ''' Passed on to clsPiData, the history loader, the user-setting dialog and the chart viewer; it
    ''' is never assigned inside this class.
    ''' </summary>
    Friend mUsrR As clsVarSetup.userRecord
    '자동서명설정값
    Friend EMRSignAuto As String

    ''' <summary>
    ''' Replaced on each ListLoad; it supplies the column definitions (dT), the preloaded data
    ''' tables (dS) and the date-range and colour rules.
    ''' </summary>
    Private clsPiData As clsPiData
    ''' <summary>
    ''' Stays False until the Load event, so that setting cmbSaup in the constructor does not start
    ''' a query.
    ''' </summary>
    Private FormLoadChk As Boolean = False

    ''' <summary>
    ''' Day of the last load that returned at least one row; if no load has, it keeps the Date
    ''' default and the titles show that value.
    ''' </summary>
    Private SelectDate As Date = Nothing

    ''' <summary>
    ''' Two leading characters of the combo text, accepted only when numeric 1 to 4; e.g. "03 사업자"
    ''' gives "03", while empty text or "07" fall back to "01".
    ''' </summary>
    Private ReadOnly Property Saup As String
        Get
            Dim sVal As String

            sVal = Strings.Left(cmbSaup.Text, 2)
            If Val(sVal) < 1 Or Val(sVal) > 4 Then
                Saup = "01"
            Else
                Saup = sVal
            End If
        End Get
    End Property

    ''' <summary>
    ''' True when the selected unit's kSetup11 setup flag is "Y" in any case; the doctor combo is
    ''' filtered with it.
    ''' </summary>
    Private ReadOnly Property Hanbang As Boolean
        Get
            Return UCase(WKSREC(Val(Saup)).kSetup11) = "Y"
        End Get
    End Property

    ''' <summary>
    ''' The constructor argument picks the first unit from 1 to 4 whose flag matches it. For
    ''' example, Hanbang True with only unit 2 flagged "Y" gives "02"; when no unit matches, "01" is
    ''' used.
    ''' </summary>
    Sub New(ByVal Hanbang As Boolean)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        SpreadSetCursor(Me)

        TableCreate(myCon, "", WSREC.DBDir, "pibase")

        sprList.ActiveSheet.RowCount = 0

        dtiYmd.Value = Date.Now

        txtChartEvent_Setting(txtChart)

        ComboSet_Saup(cmbSaup, Date.Now, False, True, False)
        Dim sSaup As String = Nothing

        For s As Integer = 1 To 4
            If Hanbang Then
                If UCase(WKSREC(s).kSetup11) = "Y" Then
                    sSaup = Format(s, "00")
                    Exit For
                End If
            Else

                If UCase(WKSREC(s).kSetup11) <> "Y" Then
                    sSaup = Format(s, "00")
                    Exit For
                End If
            End If
        Next s

        If sSaup = Nothing Then
            sSaup = "01"
        End If

        ' FormLoadChk is still False here, so changing the unit does not trigger ListLoad yet.
        cmbSaup.Text = sSaup & " 사업자"

        '2022-12-20추가
        ComboSet_Ward(cmbStation, True)
        cmbStation.SelectedIndex = 0

        ComboSet_Jinchal()
        cmbJinchal.SelectedIndex = 0

        ' If the composed text matched no item, the first unit in the list is selected instead.
        If cmbSaup.Items.Count > 0 Then
            If cmbSaup.SelectedIndex = -1 Then cmbSaup.SelectedIndex = 0
        End If

        ' Double-click is wired here rather than by a Handles clause.
        AddHandler sprList.CellDoubleClick, AddressOf sprList_CellDoubleClick
    End Sub

    Private Sub frmPatientInfoList_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' From now on, unit changes reload the list.
        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' Rebuilds the doctor list for the picker's current day and the unit's Hanbang flag; it runs
    ''' again on Enter, so a changed day is reflected.
    ''' </summary>
    Private Sub ComboSet_Jinchal()
        Dim iYmd As String = Format(dtiYmd.Value, "yyyyMMdd")

        pelnodexModCommon.modCommon.ComboSet_Doctor(cmbJinchal, iYmd, True, False, Hanbang)
    End Sub

    Private Sub cmbJinchal_Enter(sender As Object, e As EventArgs) Handles cmbJinchal.Enter
        ComboSet_Jinchal()
    End Sub

    Private Sub cmbSaup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSaup.SelectedIndexChanged
        If FormLoadChk = False Then Exit Sub
        ListLoad()
    End Sub

    Private Sub BarShow(ByVal bool As Boolean)

        ' Disables search and the business-unit combo while loading, because the loop calls
        ' DoEvents and would otherwise accept another click or selection.
        btnSearch.Enabled = Not bool
        cmbSaup.Enabled = Not bool
        ' Resets the progress so a new load starts at 0%.
        Bar.Value = 0

        Bar.Text = Nothing
        Bar.Visible = bool
        ' Lets the form repaint the disabled controls and the bar before the long loop begins.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Clears the sheet, rebuilds clsPiData and headers, queries active stays, then fills one row
    ''' per stay and one cell per configured column while advancing the bar.
    ''' </summary>
    Private Sub ListLoad()

        BarShow(True)

        sprList.ActiveSheet.RowCount = 0

        Dim SQL As String

        Dim dateYmd As Date = dtiYmd.Value
        Dim iYmd As String = Format(dateYmd, "yyyyMMdd")
        Dim Chart As String

        ' Loaded once per call and reused for every row by FixedForm_Display.
        Dim fixDT As DataTable = pelnodexModCommon.clsFixedForm.GetDatatable_FixedForm(iYmd)

        '선택된 진료실 셋팅

        Dim sJinchal As String = Strings.Left(cmbJinchal.Text, 2)
        ' A non-numeric or zero prefix has Val 0, which leaves the doctor filter empty.
        If Val(sJinchal) <= 0 Then sJinchal = ""

        Dim station As String = Strings.Left(cmbStation.Text, 2)
        If Val(station) <= 0 Then station = ""

        ' Turns the ward prefix into an SQL list used in the IN clause below; an empty result
        ' means no ward filter.
        Dim currStation As String = pelnodexModCommon.modCommon.Get_StationSql(station)

        '단일차트록
        Chart = Trim(txtChart.Tag)

        ' The chart filter is taken from txtChart.Tag, not its text; empty means all patients.
        ' MakeColumnHeader must run before any cell is looked up by column key.
        clsPiData = New clsPiData(mUsrR, Saup, Bar, Nothing, dateYmd, Nothing, Nothing, Chart)

        clsPiData.MakeColumnHeader(sprList.ActiveSheet)

        SQL = " SELECT it_chart, it_suname, it_ibymd, it_fymd, it_etc21, ch_saup"

        ' Takes the latest bsh row dated on or before the day for the same chart and admission.
        ' The code is padded to nine characters before the doctor code is appended, so "1010203"
        ' and "05" give "1010203  05": ward in characters 1-3, code in 1-9, doctor in 10-11.
        SQL = SQL & " , (SELECT CONCAT(RPAD(bsh_bscode, 9, ' '), bsh_jinchal) FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '" & iYmd & "' ORDER BY bsh_ymd DESC LIMIT 1) bscodejinchal "
        SQL = SQL & " FROM it, ich "
        SQL = SQL & " WHERE it_auto = ch_itauto "
        ' The stay must have begun by the day and not have ended before it; an empty end date
        ' counts as still open.
        SQL = SQL & " AND it_ibymd <= '" & iYmd & "' "
        SQL = SQL & " AND ch_saup = '" & Saup & "' "
        SQL = SQL & " AND ch_startymd <= '" & iYmd & "' "
        SQL = SQL & " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & iYmd & "' )) "
        SQL = SQL & " AND ch_jabo < '1' "

        ' Only the typed chart is escaped; the other values come from combos and the date picker.
        If Chart <> "" Then SQL = SQL & " AND it_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "

        ' Collapses duplicate join rows when a stay has several ich rows.
        SQL = SQL & " GROUP BY it_auto, it_chart, it_ibymd "

        ' The filters use HAVING because bscodejinchal is a select-list alias.
        If sJinchal <> "" Then
            SQL = SQL & "  HAVING SUBSTRING(BscodeJinchal, 10, 2) = '" & sJinchal & "' "
        End If

        If currStation <> "" Then
            ' Joins with AND when the doctor HAVING clause already exists, otherwise it opens
            ' HAVING.
            SQL = SQL & If(sJinchal <> "", " AND ", " HAVING ") & " LEFT(BscodeJinchal, 3) IN ( " & currStation & " ) "
        End If

        ' Rows are grouped by room code first, then by chart and admission date.
        SQL = SQL & " ORDER BY LEFT(bscodejinchal, 9), it_chart ASC, it_ibymd ASC, ch_startymd DESC "

        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' With no rows the sheet stays empty and SelectDate keeps its earlier value.
        If dt.Rows.Count > 0 Then
            SelectDate = dateYmd

            Dim rNum As Integer = -1
            With sprList.ActiveSheet
                Dim boxMax As Integer = 0
                Dim boxCount As Integer = 0

                Dim cRow As Integer
                Dim itREC As itRecord

                boxMax = dt.Rows.Count
                .RowCount = dt.Rows.Count

                For Each dr As DataRow In dt.Rows
                    rNum += 1
                    ' Clears the structure so no field carries over from the previous row.
                    itREC = Nothing

                    ' Appending "" turns DBNull into an empty string before it is trimmed.
                    Dim bscodeJinchalData As String = dr.Item("bscodejinchal") & ""

                    itREC.Saup = Trim(dr.Item("ch_saup") & "")
                    itREC.Chart = Trim(dr.Item("it_chart") & "")
                    itREC.Ibymd = Trim(dr.Item("it_ibymd") & "")
                    itREC.Fymd = Trim(dr.Item("it_fymd") & "")
                    itREC.bsCode = Trim(Strings.Left(bscodeJinchalData, 9))

                    .Cells(rNum, 0).Tag = itREC

                    cRow = rNum

                    .Cells(cRow, .Columns("환자정보차트").Index).Value = itREC.Chart
                    .Cells(cRow, .Columns("환자정보이름").Index).Value = Trim(dr.Item("it_suname") & "")
                    ' Stored as yyyyMMdd text; e.g. 12345678 is shown as 1234-56-78.
                    .Cells(cRow, .Columns("환자정보입원일").Index).Value = Format(Val(itREC.Ibymd), "0000-00-00")
                    ' Characters 4-7 of the room code plus "실"; e.g. "ABC1234XY" becomes "1234실",
                    ' and an empty code leaves the cell blank.
                    .Cells(cRow, .Columns("환자정보병실").Index).Value = If(itREC.bsCode = "", "", Mid(itREC.bsCode, 4, 4) & "실")

                    Dim sDt As Date

                    ' Each column definition fills its own cell, keyed "Gubun|Name", for this
                    ' patient.
                    For Each p As DataRow In clsPiData.dT.Rows
                        Dim piREC As clsPi.piRecord = clsPi.piReadFromDR(p)

                        Select Case piREC.Gubun
                            Case "공통서식"
                                FixedForm_Display(piREC.Gubun, piREC.Name, fixDT, cRow, itREC.Chart, _
                                                 iYmd, itREC.Ibymd)
                            Case "치매검사"
                                DementiaResultList_Display(piREC.Gubun, piREC.Name, itREC.Chart, cRow, dateYmd)

                            Case "전산코드", "항목코드"
                                sDt = clsPiData.Get_Select_sDate(piREC.Gubun, piREC.Name, dateYmd)
                                Jinryo_Display(piREC.Gubun, piREC.Name, itREC.Saup, itREC.Chart, cRow, dateYmd)

                            Case "바이탈"
                                sDt = clsPiData.Get_Select_sDate(piREC.Gubun, piREC.Name, dateYmd)

                                Vital_Display(piREC.Gubun, piREC.Name, sDt, dateYmd, itREC.Saup, itREC.Chart, itREC.Fymd, cRow)

                            Case "장기요양점검표"
                                LtcDRGList_Display(piREC.Gubun, piREC.Name, itREC.Chart, cRow)
                            Case "기타"
                                Select Case piREC.Name
                                    Case "환자정보"

                                        ' Latest patient-state row on or before the day for this
                                        ' stay.
                                        Dim ptStateModel As PatientstateModel = PatientStateData.GetModel("*",
                                                                                                           $"
                                            AND ps_chart = '{itREC.Chart}'
                                            AND ps_ibymd = '{itREC.Ibymd}' 
                                            AND ps_ymd <= '{iYmd}'
                                            ORDER BY ps_ymd DESC")

                                        ' A missing value gives Nothing in the comparison, which
                                        ' counts as False. Otherwise, each of the first six
                                        ' characters fills sub-column "…|1" to "…|6", with "1"
                                        ' shown as "√".
                                        If ptStateModel.value?.Length >= 6 Then
                                            For ptStateNum As Integer = 0 To 5
                                                .Cells(cRow, .Columns(piREC.Gubun & "|" & piREC.Name & "|" & (ptStateNum + 1)).Index).Value =
                                                    If(ptStateModel.value(ptStateNum) = "1", "√", "")
                                            Next
                                        End If
                                End Select

                        End Select

                    Next p

                    boxCount += 1
                    ' Whole percent done; e.g. 3 of 8 rows gives Int(37.5) = 37.
                    Bar.Value = Int(boxCount / boxMax * 100)
                    Bar.Text = Bar.Value & "%"
                    ' Keeps the form responsive; BarShow has disabled search and the unit combo
                    ' meanwhile.
                    Application.DoEvents()
                Next dr

            End With
        End If
        dt.Dispose()
        dt = Nothing

        BarShow(False)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ListLoad()
    End Sub

    ''' <summary>
    ''' Writes the fixed-form result only when GetData_FixedForm reports a match, which also
    ''' supplies the colour, date, count and text. The cell reads "yy/MM/dd Finds(count)", and its
    ''' tag keeps the yyyyMMdd date.
    ''' </summary>
    Private Sub FixedForm_Display(ByVal Gubun As String, ByVal Name As String, ByVal dT As DataTable,
                                   ByVal Row As Integer, ByVal Chart As String,
                                       ByVal Ymd As String, ByVal Ibymd As String)

        Dim fColor As New System.Drawing.Color
        Dim eName As String = Nothing
        Dim eDt As Date = Nothing
        Dim eVal As Integer = Nothing
        Dim Finds As String = Nothing

        Dim fName As String = Gubun & "|" & Name

        With sprList.ActiveSheet
            If pelnodexModCommon.clsFixedForm.GetData_FixedForm(dT, Name, Chart, Ymd, Ibymd, fColor, eName, eDt, eVal, Finds) Then

                ' Background depends on how the form's date compares with the list day under
                ' clsPiData's rules for this column.
                .Cells(Row, .Columns(fName).Index).BackColor = clsPiData.Get_BackColor(Gubun, Name, Ymd, Format(eDt, "yyyyMMdd"))

                .Cells(Row, .Columns(fName).Index).ForeColor = fColor
                .Cells(Row, .Columns(fName).Index).Value = Format(eDt, "yy/MM/dd") & Strings.Space(1) & Finds & "(" & CStr(eVal) & ")"
                .Cells(Row, .Columns(fName).Index).Tag = Format(eDt, "yyyyMMdd")
            End If
        End With
    End Sub


    ''' <summary>
    ''' Shows the newest dementia-test result for the chart: the test name picks the score column,
    ''' and rows with an empty score are skipped.
    ''' </summary>
    Private Sub DementiaResultList_Display(ByVal Gubun As String, ByVal Name As String, ByVal Chart As String,
                                            ByVal Row As Integer, ByVal eDt As Date)
        Dim fName As String = Gubun & "|" & Name
        Dim dS As DataSet = clsPiData.dS
        If dS Is Nothing Then Exit Sub

        Dim dT As DataTable = dS.Tables(fName)
        If dT Is Nothing Then Exit Sub
        If dT.Rows.Count <= 0 Then Exit Sub

        Dim Fld As String = Nothing

        Select Case UCase(Name)
            Case "MMSE" : Fld = "drl_mmse"
            Case "CDR" : Fld = "drl_cdr"
            Case "GDS" : Fld = "drl_gds"
        End Select

        With sprList.ActiveSheet

            Dim foundRows() As DataRow
            foundRows = dT.Select("drl_chart = '" & Chart & "' AND " & Fld & " <> '' ", "drl_symd DESC")

            If foundRows.Length > 0 Then
                Dim symd As String = Trim(foundRows(0).Item("drl_symd") & "")
                Dim scode As String = Nothing

                Select Case UCase(Name)
                    Case "MMSE" : scode = Trim(foundRows(0).Item("drl_mmse") & "")
                    Case "CDR" : scode = Trim(foundRows(0).Item("drl_cdr") & "")
                    Case "GDS" : scode = Trim(foundRows(0).Item("drl_gds") & "")
                End Select

                ' Displayed as "yyyy-MM-dd (score)"; the colour compares the test date with the
                ' list day.
                .Cells(Row, .Columns(fName).Index).Value = Format(Val(symd), "0000-00-00") & " (" & scode & ")"

                .Cells(Row, .Columns(fName).Index).BackColor = clsPiData.Get_BackColor(Gubun, Name, Format(eDt, "yyyyMMdd"), symd)
            End If
        End With

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the date of the chart's newest record from this column's table, coloured by its age,
    ''' and appends the HbA1c value for that column.
    ''' </summary>
    Private Sub Jinryo_Display(ByVal Gubun As String, ByVal Name As String, ByVal Saup As String, ByVal Chart As String, ByVal Row As Integer, ByVal eDt As Date)

        Dim fName As String = Gubun & "|" & Name

        Dim dS As DataSet = clsPiData.dS
        If dS Is Nothing Then Exit Sub

        Dim dT As DataTable = dS.Tables(fName)
        If dT Is Nothing Then Exit Sub
        If dT.Rows.Count <= 0 Then Exit Sub

        With sprList.ActiveSheet

            Dim foundRows() As DataRow = dT.Select("jy_chart = '" & Chart & "' ", "jy_ymd DESC")

            If foundRows.Length = 0 Then Exit Sub

            Dim fRow As DataRow = foundRows(0)
            Dim yuhyungCode As String = Trim(fRow.Item("jy_yuhyung") & "")
            Dim jinchal As String = Trim(fRow.Item("jy_jinchal") & "")
            Dim jy_Ymd As String = Trim(fRow.Item("jy_ymd") & "")
            Dim jy_yscode As String = Trim(fRow.Item("jy_yscode") & "")

            ' Characters 3-8 of the yyyyMMdd value; e.g. 12345678 becomes 34/56/78.
            .Cells(Row, .Columns(fName).Index).Value = Format(Val(Mid(jy_Ymd, 3, 6)), "00/00/00")
            .Cells(Row, .Columns(fName).Index).BackColor = clsPiData.Get_BackColor(Gubun, Name, Format(eDt, "yyyyMMdd"), jy_Ymd)

            .Cells(Row, .Columns(fName).Index).Tag = jy_Ymd

            Select Case Name
                Case "HbA1c"
                    Dim hbaValue As String = clsPi.Get_HbA1cValue(Saup, Chart, yuhyungCode, jinchal, jy_yscode, jy_Ymd)

                    ' With no value found, the cell keeps only the date.
                    If Trim(hbaValue) = "" Then Exit Sub
                    .Cells(Row, .Columns(fName).Index).Value &= " (" & hbaValue & ")"

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Shows the first vital row for the chart in the table's own order, because no sort is
    ''' applied. vsFieldNm maps the column name to its field.
    ''' </summary>
    Private Sub Vital_Display(ByVal Gubun As String, ByVal Name As String, ByVal sDt As Date, ByVal eDt As Date, ByVal Saup As String, ByVal Chart As String, ByVal Fymd As String, ByVal Row As Integer)
        Dim fName As String = Gubun & "|" & Name

        Dim dS As DataSet = clsPiData.dS
        If dS Is Nothing Then Exit Sub

        Dim dT As DataTable = dS.Tables(fName)
        If dT Is Nothing Then Exit Sub
        If dT.Rows.Count > 0 Then

            With sprList.ActiveSheet

                Dim foundRows() As DataRow = dT.Select("vs_chart = '" & Chart & "' ")

                If foundRows.Length > 0 Then
                    Dim vs_vital As String = Trim(foundRows(0).Item(clsPiData.vsFieldNm(Name)) & "")
                    Dim vs_ymd As String = Trim(foundRows(0).Item("vs_ymd") & "")

                    ' Text is "yy/MM/dd (value)", and the tag keeps the full yyyyMMdd date.
                    .Cells(Row, .Columns(fName).Index).Value = Format(Val(Mid(vs_ymd, 3, 6)), "00/00/00") & " (" & vs_vital & ")"
                    .Cells(Row, .Columns(fName).Index).Tag = vs_ymd
                End If

            End With
        End If

        dT.Dispose()
        dT = Nothing

    End Sub

    ''' <summary>
    ''' Takes the chart's newest long-term-care record by start date. The column name decides what
    ''' is shown; only the patient-group column gets a coloured text.
    ''' </summary>
    Private Sub LtcDRGList_Display(ByVal Gubun As String, ByVal Name As String, ByVal Chart As String, ByVal Row As Integer)

        Dim fName As String = Gubun & "|" & Name

        Dim dS As DataSet = clsPiData.dS
        If dS Is Nothing Then Exit Sub

        Dim dT As DataTable = dS.Tables(fName)
        If dT Is Nothing Then Exit Sub
        If dT.Rows.Count <= 0 Then Exit Sub

        With sprList.ActiveSheet

            Dim foundRows() As DataRow
            foundRows = dT.Select("ldl_chart = '" & Chart & "' ", "ldl_startymd DESC")

            If foundRows.Length > 0 Then
                Dim sYmd As String = Trim(foundRows(0).Item("ldl_startymd") & "")
                Dim drgCode As String = Trim(foundRows(0).Item("drgcode") & "")
                Dim iYmd As String = Trim(foundRows(0).Item("ldl_ymd") & "")

                Dim vs_vital As String = Nothing
                ' Left as the empty colour for every column except 환자군, and still assigned to the
                ' cell.
                Dim FColor As New Drawing.Color

                Select Case Name
                    Case "환자군"
                        vs_vital = GetGrade_DRGCode(sYmd, drgCode, FColor)

                    Case "ADL"
                        vs_vital = Trim(foundRows(0).Item("adl") & "")

                    Case "시작일자"
                        vs_vital = Format(Val(sYmd), "0000-00-00")

                    Case "작성일자"
                        vs_vital = Format(Val(iYmd), "0000-00-00")
                End Select

                .Cells(Row, .Columns(fName).Index).Value = vs_vital
                .Cells(Row, .Columns(fName).Index).ForeColor = FColor

            End If
        End With

    End Sub

    '2020-05-29
    '2019년 11월 1일자에 병용군 제도가 폐지되면서 환자군 약어가 변경됨.
    '경도~최고도 : A1~A3, A6 로 변경됨. 입원군(가산)인 경우 A7 
    Friend Shared Function GetGrade_DRGCode(ByVal StartYmd As String, ByVal drgCode As String, ByRef fColor As Drawing.Color) As String
        ' Maps the first two code characters, case-insensitively, to a label and text colour.
        ' Start dates are compared as yyyyMMdd strings, so the two sets of rules apply on either
        ' side of the cutoff. A7 has no colour, and unknown codes return Nothing.
        fColor = Nothing

        If Trim(StartYmd) >= "20191101" Then
            Select Case UCase(Strings.Left(drgCode, 2))
                Case "A1"
                    fColor = Color.FromArgb(255, 0, 0)
                    Return "의료최고도"
                Case "A2"
                    fColor = Color.FromArgb(255, 100, 20)
                    Return "의료고도"
                Case "A3"
                    fColor = Color.FromArgb(255, 150, 20)
                    Return "의료중도"
                Case "A6"
                    fColor = Color.FromArgb(34, 177, 76)
                    Return "의료경도"
                Case "A7"
                    Return "선택입원군"
            End Select

            Return Nothing
        End If

        Select Case UCase(Strings.Left(drgCode, 2))
            Case "A1"
                fColor = Color.FromArgb(0, 255, 255)
                Return "의료최고도"
            Case "A2"
                fColor = Color.FromArgb(255, 120, 40)
                Return "의료고도"
            Case "A3"
                fColor = Color.FromArgb(255, 190, 10)
                Return "의료중도"
            Case "A4"
                fColor = Color.FromArgb(34, 177, 76)
                Return "문제행동군"
            Case "A5"
                fColor = Color.FromArgb(34, 177, 76)
                Return "인지장애군"
            Case "A6"
                fColor = Color.FromArgb(34, 177, 76)
                Return "의료경도"
            Case "A7"
                Return "신체기능저하군"
        End Select
        Return Nothing
    End Function

    '우 클릭 Event
    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick

        With sprList.ActiveSheet

            ' A header click only sorts the sheet.
            If e.ColumnHeader Then
                SpreadSort(sprList, e)
            ElseIf e.Button = MouseButtons.Right Then
                ' Column tags have the form "Gubun|Name"; columns without both parts, and "기타"
                ' columns, open no history.
                Dim arr As String() = Strings.Split(.Columns(e.Column).Tag.ToString, "|")

                If arr.Length < 2 Then Exit Sub

                Dim Gubun As String = arr(0)
                Dim Name As String = arr(1)

                If Gubun = "기타" Then Exit Sub

                Dim clsHisto As New clsPatientInfoHistory

                Dim eDt As Date = dtiYmd.Value

                ' The history range ends at the picker's current day and starts where clsPiData's
                ' rule for this column puts it.
                Dim sDt As Date = clsPiData.Get_Select_sDate(Gubun, Name, eDt)

                Dim itREC As itRecord = Nothing

                Dim itTag As Object = sprList.ActiveSheet.Cells(e.Row, 0).Tag
                ' An untagged row leaves every field Nothing in the record passed on.
                If itTag Is Nothing Then
                    itREC = Nothing
                Else
                    itREC = CType(itTag, itRecord)
                End If


                clsHisto.HistoryLoad(mUsrR, Gubun, Name, Format(sDt, "yyyyMMdd"), Format(eDt, "yyyyMMdd"), {itREC.Saup, itREC.Chart, itREC.Ibymd, itREC.Fymd})

            End If
        End With
    End Sub

    ''' <summary>Opens the charting screen for the patient of the double-clicked row on the list's day.</summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
        ' Header clicks and untagged rows are ignored.
        If e.ColumnHeader OrElse sprList.ActiveSheet.Cells(e.Row, 0).Tag Is Nothing Then Exit Sub
        Dim itREC As itRecord = sprList.ActiveSheet.Cells(e.Row, 0).Tag
        With sprList.ActiveSheet
            ' The chart is opened for the picker's current day, which may differ from SelectDate
            ' if the picker changed after loading.
            Call New clsEMRNewViewer().EMRFormSave(WSREC, WKSREC, myCon, itREC.Saup, "1", itREC.Chart, "", "", Format(dtiYmd.Value, "yyyyMMdd"),
                                                   .Cells(e.Row, .Columns("환자정보이름").Index).Text, "", "", "", itREC.bsCode, itREC.Ibymd, mUsrR, tEMRSignAuto:=EMRSignAuto)
        End With
    End Sub

    Private Sub btnUserSetting_Click(sender As Object, e As EventArgs) Handles btnUserSetting.Click
        Dim fnext As New frmPatientInfo_UserSetting(mUsrR)
        ' Modal, so the list waits until the settings dialog closes.
        fnext.ShowDialog()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim Font_Title_S As String = clsSpreadPrint.TitleFont
        Dim Font_Header_S As String = clsSpreadPrint.HeaderFont

        ' Standard FarPoint print header codes: /c, /l and /r align text, /n starts a new line and
        ' /p inserts the page number.
        Dim Order As String = "/c" & Font_Title_S & "환자 체크리스트/n /n "
        Dim Order2 As String = "/l" & Font_Header_S & "출력일자: " & Format(Date.Now, "yyyy-MM-dd") & "/c" & Font_Header_S & "기준일: " & Format(SelectDate, "yyyy-MM-dd") & "/r" & Font_Header_S & "#Page : /p/n "

        Call clsSpreadPrint.SpreadPrint(sprList, sprList.ActiveSheetIndex, Order, Order2, True, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Show)
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' The Excel file title carries the day of the last load that returned rows.
        SaveExcel("환자체크리스트(기준일: " & Format(SelectDate, "yyyy-MM-dd") & ")", sprList, True)
    End Sub

End Class
