' Loads a user's configured tracking items from pibase and, for a date range, gathers patient data
' for each item into one DataSet for a spreadsheet view. The constructor fills dT, rewrites each
' row's pi_yscodes in memory to the codes actually searched, keys dT on (pi_gubun, pi_name), and
' then, only when an end date is given, calls one GetDataTable_ method per item and stores the
' result in dS under the name "Gubun|Name". The lookup helpers (Get_Select_sDate, Get_BackColor
' and the GetQuery_ methods) read dT and act only when exactly one row matches, so they need the
' constructor to have run first. MakeColumnHeader builds sheet columns from the same dT rows and
' tags most of them with the same "Gubun|Name" text that names the dS tables.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexVarSetup

Public Class clsPiData
    ''' <summary>
    ''' One result table per tracked item, named "Gubun|Name"; stays Nothing when the constructor
    ''' gets no end date.
    ''' </summary>
    Friend dS As DataSet
    ''' <summary>
    ''' The pibase setting rows for the user, keyed on (pi_gubun, pi_name); every lookup method
    ''' below filters this table.
    ''' </summary>
    Friend dT As DataTable

    ''' <summary>
    ''' Maps the four vital names to their vs column; any other name gives Nothing, which makes
    ''' GetDataTable_Vital return Nothing.
    ''' </summary>
    Friend Function vsFieldNm(Name As String) As String
        Select Case Name
            Case "신장"
                Return "vs_height"

            Case "체중"
                Return "vs_weight"

            Case "체온"
                Return "vs_cheon"

            Case "BST"
                Return "vs_glucose"

            Case Else
                Return Nothing
        End Select
    End Function

    Sub New(mUsrR As clsVarSetup.userRecord, Saup As String, Bar As DevComponents.DotNetBar.Controls.ProgressBarX,
            Optional sDt As Date = Nothing, Optional eDt As Date = Nothing,
            Optional Gubun As String = Nothing, Optional Name As String = Nothing, Optional Chart As String = Nothing)

        ' Hanbang picks the "h"-prefixed code tables in Get_ysCodes and Get_ysCodes_hmCode.
        Dim Hanbang As Boolean = UCase(WKSREC(Val(Saup)).kSetup11) = "Y"

        ' Rows with pi_saup '00' apply to every site and are loaded together with the given site's
        ' rows.
        Dim strSelect As String = " SELECT * FROM pibase "
        strSelect += " WHERE pi_user = '" & SqlText(mUsrR.ID) & "' "
        strSelect += " AND (pi_saup = '00' OR pi_saup = '" & SqlText(Saup) & "') "
        ' In VB an empty string also equals Nothing, so passing "" skips this filter just like
        ' omitting it.
        If Gubun <> Nothing Then strSelect += " AND pi_gubun = '" & SqlText(Gubun) & "' "
        If Name <> Nothing Then strSelect += " ANd pi_name = '" & SqlText(Name) & "' "
        strSelect += " AND pi_admin = '0' "
        strSelect += " ORDER BY pi_dup "
        dT = My_SELECT(myCon, strSelect, WSREC.DBDir)

        '전산코드로 매칭되는 2018년이후 실제 사용중인 항목코드를 가져온다.
        For i As Integer = 0 To dT.Rows.Count - 1
            ' pi_yscodes is overwritten only in this in-memory table; GetQuery_ysCodes later reads
            ' these values to build the IN list for the jy tables.
            Dim pR = clsPi.piReadFromDR(dT.Rows(i))
            Select Case pR.Gubun
                Case "전산코드"
                    '전산코드로 매칭되는 2018년이후 실제 사용중인 항목코드를 가져온다.
                    Dim _ys = Get_ysCodes(pR.yCodes, Hanbang)
                    ' Get_ysCodes gives Nothing for an empty pi_ycodes and "" when no jk rows
                    ' match; both leave the item with no codes, so GetDataTable_Jinryo returns
                    ' Nothing for it.
                    dT.Rows(i)("pi_yscodes") = _ys

                Case "항목코드"
                    Dim hmCode As String = Nothing
                    Dim _ys As String

                    '진찰검색을 위한 Query를 작성한다.
                    Dim _hm = GetQuery_hmCode(pR.Gubun, pR.Name, hmCode, Nothing)
                    '진찰검색을 위한 Query 를 가지고 hmcode를 참조하여 실제사용중인 yscode로 환원한다.
                    _ys = Get_ysCodes_hmCode(_hm, Hanbang)

                    '진찰검색을 위해서 변환된 code로 기록한다.(Local에는 적용하지않음)
                    dT.Rows(i)("pi_yscodes") = _ys

            End Select
        Next

        ' Setting the key requires each (pi_gubun, pi_name) pair to appear once in the loaded
        ' rows; otherwise the assignment throws.
        dT.PrimaryKey = {dT.Columns("pi_gubun"), dT.Columns("pi_name")}

        ' A Date left at Nothing is its default value, so without an end date only the settings
        ' are loaded and no data is collected.
        If eDt <> Nothing Then

            dS = New DataSet '결과값을 저장할 변수


            Dim iVal As Integer = 0
            Dim iMax As Integer = dT.Rows.Count

            For Each dR As DataRow In dT.Rows
                Dim PiR = clsPi.piReadFromDR(dR)

                ' The same "Gubun|Name" text is used as the column Tag in MakeColumnHeader, which
                ' links a column to its table.
                Dim SearchQuery As String = PiR.Gubun & "|" & PiR.Name

                If Bar IsNot Nothing Then
                    iVal += 1
                    ' Integer percent of rows done, truncated: the 3rd of 12 rows gives Int(0.25 *
                    ' 100) = 25.
                    Bar.Value = Int(iVal / iMax * 100)
                    Bar.Text = "[" & PiR.Gubun & "] " & PiR.Name & " 항목의 데이터를 수집중 입니다..."
                    Bar.Refresh()
                End If


                Dim selSDt As Date = sDt
                ' Without a caller start date each item gets its own window from its Check_
                ' period, counted back from eDt.
                If selSDt = Nothing Then selSDt = Get_Select_sDate(PiR.Gubun, PiR.Name, eDt)


                Dim tmpDT As DataTable = Nothing
                Select Case PiR.Gubun
                    Case "치매검사"  '인지능력변화추이
                        tmpDT = GetDataTable_DementiaResultList(Saup, selSDt, eDt, Chart)

                    Case "전산코드", "항목코드"
                        tmpDT = GetDataTable_Jinryo(PiR.Gubun, PiR.Name, Saup, selSDt, eDt, Chart)

                    Case "바이탈"
                        tmpDT = GetDataTable_Vital(PiR.Name, Saup, selSDt, eDt, Chart)

                    Case "장기요양점검표"
                        ' A table with this name is added only once; later rows with the same name
                        ' add nothing.
                        If Not dS.Tables.Contains(SearchQuery) Then
                            tmpDT = GetDataTable_LtcDRGList(Saup, selSDt, eDt, Chart)
                        End If

                End Select

                ' Items whose Gubun matches no case, or whose query is skipped, get no table in
                ' dS.
                If tmpDT IsNot Nothing Then
                    tmpDT.TableName = SearchQuery
                    dS.Tables.Add(tmpDT)
                End If
            Next

        End If

    End Sub

    Friend Function GetDataTable_DementiaResultList(Saup As String,
                                                    sDt As Date, eDt As Date,
                                                    Optional Chart As String = Nothing) As DataTable

        ' Only rows with drl_weibgu '1' and drl_dc other than '1' are taken, newest drl_symd
        ' first.
        Dim strSelect As String = " SELECT drl_chart, drl_symd, drl_mmse, drl_cdr, drl_gds FROM dementiaresultlist "
        strSelect += " WHERE drl_saup = '" & SqlText(Saup) & "' "
        strSelect += " AND drl_weibgu = '1' "
        strSelect += " AND drl_dc <> '1' "
        ' Dates are compared as yyyyMMdd text, which sorts the same as the dates themselves.
        strSelect += " AND drl_symd >= '" & Format(sDt, "yyyyMMdd") & "' "
        strSelect += " AND drl_symd <= '" & Format(eDt, "yyyyMMdd") & "' "
        If Chart <> Nothing Then strSelect += " AND drl_chart = '" & SqlText(Chart) & "' "
        strSelect += " ORDER BY drl_symd DESC "
        Return My_SELECT(myCon, strSelect, WSREC.DBDir)

    End Function

    ''' <summary>
    ''' 진료 내역.
    ''' </summary>
    Friend Function GetDataTable_Jinryo(Gubun As String, Name As String,
                                        Saup As String,
                                        sDt As Date, eDt As Date,
                                        Optional Chart As String = Nothing) As DataTable
        Dim strSelect As String = Nothing
        Dim Hanbang As Boolean = UCase(WKSREC(Val(Saup)).kSetup11) = "Y"

        '실제질의 경로
        Dim hanDir As String = If(Hanbang,
                                      WSREC.MisDir,
                                      WSREC.JinryoDir) & Saup

        Dim Queries(2) As String

        Select Case Gubun
            Case "전산코드"
                '전산코드로 매칭되는 2018년이후 실제 사용중인 항목코드를 가져온다.
                Queries(0) = GetQuery_ysCodes(Gubun, Name)
                '전산코드로 매칭된  코드목록을 얻는다.
                Queries(1) = GetQuery_yCodes(Gubun, Name)

                ' Comparing to "" also catches Nothing in VB, so a missing code list in either
                ' query ends the search with no table.
                If Queries(0) = "" Or Queries(1) = "" Then
                    Return Nothing
                End If

            Case "항목코드"
                '전산코드로 매칭되는 2018년이후 실제 사용중인 항목코드를 가져온다.
                Queries(0) = GetQuery_ysCodes(Gubun, Name)
                '진찰검색을 위한 Query를 작성한다.
                GetQuery_hmCode(Gubun, Name, Queries(1), Queries(2))

                ' The 항목코드 search needs the code list and both hm lists; any one of them being
                ' empty returns Nothing.
                If Queries(0) = "" Or Queries(1) = "" Or Queries(2) = "" Then
                    Return Nothing
                End If
        End Select

        Dim dtJinryo As DataTable = New DataTable

        ' Each date yielded selects one monthly table; months whose table does not exist in hanDir
        ' are skipped.
        For Each dd In DateUtils.LoopMonthRangeDesc(eDt, sDt)

            Dim tableName As String = "jy" & Format(dd, "yyyyMM")
            If TableExists(hanDir, tableName) Then
                ' The ycode column takes the jk_ycode of the newest jk row dated on or before the
                ' visit, so a code's mapping at the visit date is used.
                strSelect = vbCrLf & String.Format("SELECT 
  jy_chart, jy_ymd, jy_yscode, jy_myung, jy_yuhyung, jy_jinchal,
  (SELECT jk_ycode FROM {0}.jk WHERE jk_code = jy_yscode AND jk_ymd <= jy_ymd ORDER BY jk_ymd DESC LIMIT 1) ycode
FROM {1}
WHERE jy_saup = '{2}'
AND jy_weibgu = '1' 
AND jy_ymd >= '{3}' 
AND jy_ymd <= '{4}' 
AND jy_dc <> '1' 
AND jy_yscode IN ({5}) ",
                                        WSREC.DBDir, tableName, SqlText(Saup),
                                        Format(sDt, "yyyyMMdd"),
                                        Format(eDt, "yyyyMMdd"),
                                        Queries(0))

                ' With a chart number the search is limited to one patient; without it every
                ' patient of the site is returned.
                If Chart <> Nothing Then strSelect += String.Format(" 
AND jy_chart = '{0}' ", SqlText(Chart))

                Select Case Gubun
                    Case "항목코드"
                        ' Besides the ys code, the row's hcode and mcode must each appear in the
                        ' lists split from pi_ycodes by GetQuery_hmCode.
                        strSelect += String.Format(" 
AND jy_hcode IN ({0}) 
AND jy_mcode IN ({1}) ", Queries(1), Queries(2))

                    Case "전산코드"
                        '검사항목 제외(complab에서 가져온다.)
                        strSelect += " AND jy_dpgubun <> '04' "

                End Select
                Dim tmpDr = My_SELECT(myCon, strSelect, hanDir)
                ' The first Merge gives the empty dtJinryo its columns; later months append rows
                ' to it.
                dtJinryo.Merge(tmpDr)
            End If
        Next

        ' No rows in any month gives Nothing, which the constructor treats as no table for the
        ' item.
        If dtJinryo.Rows.Count = 0 Then
            Return Nothing
        End If


        ' Rows that repeat the same chart, date and ys code collapse to the first one met, newest
        ' month first.
        Dim groupById = From row In dtJinryo.AsEnumerable()
                        Group row By
                            Chart_ = row.Field(Of String)("jy_chart"),
                            Ymd_ = row.Field(Of String)("jy_ymd"),
                            Yscode_ = row.Field(Of String)("jy_yscode") Into Group
                        Select Group.First()

        Dim checkData As DataTable = dtJinryo.Clone()

        For Each row In groupById
            checkData.ImportRow(row)
        Next
        ' The key lets callers find a row by chart, date and code; the grouping above keeps this
        ' triple unique.
        checkData.PrimaryKey = {checkData.Columns("jy_chart"), checkData.Columns("jy_ymd"), checkData.Columns("jy_yscode")}

        Return checkData

    End Function

    Friend Function GetDataTable_Vital(Name As String,
                                       Saup As String,
                                       sDt As Date, eDt As Date,
                                       Optional Chart As String = Nothing) As DataTable

        ' An unmapped vital name returns Nothing before any SQL is built.
        Dim vsField As String = vsFieldNm(Name)
        If vsField = Nothing Then
            Return Nothing
        End If
        Dim strSelect As String

        If Chart = Nothing Then

            ' Without a chart the subquery finds each patient's latest date with a non-empty value
            ' in range, and the join returns every record of that day for the patient.
            strSelect = " SELECT a." & vsField & ", a.vs_chart, a.vs_ymd FROM vs a"
            strSelect += " INNER JOIN "
            strSelect += " (SELECT vs_chart, MAX(vs_ymd) maxymd FROM vs "
            strSelect += " WHERE vs_saup = '" & SqlText(Saup) & "' "
            strSelect += " AND " & vsField & " <> '' "
            strSelect += " AND vs_ymd >= '" & Format(sDt, "yyyyMMdd") & "' "
            strSelect += " AND vs_ymd <= '" & Format(eDt, "yyyyMMdd") & "' "
            strSelect += " AND vs_dc <> '1' GROUP BY vs_chart) s"
            strSelect += " ON a.vs_chart = s.vs_chart AND a.vs_ymd = s.maxymd "
            strSelect += " WHERE a." & vsField & " <> '' "
            strSelect += " AND a.vs_dc <> '1' "
            strSelect += " ORDER BY a.vs_ymd DESC, a.vs_time DESC "

        Else

            ' With a chart every record of that patient in range is returned, newest first, with
            ' its time.
            strSelect = " SELECT " & vsField & ", vs_chart, vs_ymd, vs_time FROM vs "
            strSelect += " WHERE vs_saup = '" & SqlText(Saup) & "' "
            strSelect += " AND vs_chart = '" & SqlText(Chart) & "' "
            strSelect += " AND vs_ymd >= '" & Format(sDt, "yyyyMMdd") & "' "
            strSelect += " AND vs_ymd <= '" & Format(eDt, "yyyyMMdd") & "' "
            strSelect += " AND vs_dc <> '1' "
            ' Only values that cast to a number above zero are kept, so blank or zero readings
            ' drop out.
            strSelect += " AND CAST(" & vsField & " AS DOUBLE) > 0 "
            strSelect += " ORDER BY vs_ymd DESC, vs_time DESC "
        End If

        Return My_SELECT(myCon, strSelect, WSREC.DBDir)

    End Function

    Friend Function GetDataTable_LtcDRGList(Saup As String,
                                            sDt As Date, eDt As Date,
                                            Optional Chart As String = Nothing) As DataTable

        ' The adl column falls back to ldl_etc11 when ldl_adl is 0.
        Dim strSelect As String = " SELECT ldl_chart, ldl_startymd, ldl_ymd, (CASE WHEN ldl_adl = 0 THEN ldl_etc11 ELSE ldl_adl END) adl, ldl_etc4 drgcode FROM ltcdrglist "
        strSelect += " WHERE ldl_saup = '" & SqlText(Saup) & "' "

        '--------------------------------------------------------------------------------------------------------------
        '기존에는 ldl_etc4(이용구분)로 체크하였으나 ldl_index("0" - 입소자, "1" - 퇴소자) 필드로 변경
        '--------------------------------------------------------------------------------------------------------------
        strSelect += " AND ldl_index = '0' "

        strSelect += " AND ldl_dc <> '1' "

        If Chart = Nothing Then
            ' Without a chart only rows whose start date lies in eDt's month are returned; sDt is
            ' not used.
            strSelect += " AND ldl_startymd LIKE '" & Format(eDt, "yyyyMM") & "%'"
        Else
            Dim qDate As Date = sDt
            Dim qStrList As New List(Of String)

            ' Do...Loop While runs at least once, so sDt's month is always included; from a March
            ' sDt to a May eDt this gives three LIKE clauses joined by OR.
            Do
                qStrList.Add(" ldl_startymd LIKE '" & Format(qDate, "yyyyMM") & "%' ")
                qDate = qDate.AddMonths(1)

            Loop While Format(qDate, "yyyyMM") <= Format(eDt, "yyyyMM")

            strSelect += " AND (" & Join(qStrList.ToArray, " OR ") & ") "
            strSelect += " AND ldl_chart = '" & SqlText(Chart) & "' "

        End If
        Return My_SELECT(myCon, strSelect, WSREC.DBDir)

    End Function

    Private Function Get_ysCodes(yCodes As String, Hanbang As Boolean) As String
        ' An empty list gives Nothing, while a list that matches nothing gives ""; both count as
        ' empty in VB string tests.
        If yCodes = "" Then Return Nothing

        '전산코드로 매칭되는 2018년이후 실제 사용중인 항목코드를 가져온다.
        Dim cList As List(Of String) = New List(Of String)
        Dim sAry() As String = Split(yCodes, ",")

        ' The site's Hanbang setting decides whether the hjk or the jk code table is searched.
        Dim strSelect As String = " SELECT jk_code FROM " & If(Hanbang, "h", "") & "jk"
        ' Each comma-separated ycode is escaped and quoted, so "A,B" becomes 'A','B' in the IN
        ' list.
        strSelect += " WHERE jk_ycode IN (" & QuoteList(sAry) & ") "
        strSelect += " GROUP BY jk_code "
        Dim dr = My_SELECT(myCon, strSelect, WSREC.DBDir)
        If dr.Rows.Count > 0 Then
            Dim tmpStr As String
            For Each row As DataRow In dr.Rows
                tmpStr = Trim(row("jk_code") & "")
                If tmpStr <> "" Then cList.Add(tmpStr)
            Next
        End If
        dr.Dispose()
        dr = Nothing

        '실제검색에 사용하는 yscodes
        Return If(cList.Count > 0, Join(cList.ToArray, ","), "")

    End Function

    Private Function Get_ysCodes_hmCode(hmQuery As String, Hanbang As Boolean) As String

        Dim cList As List(Of String) = New List(Of String)
        Dim strSelect As String

        ' hmQuery is the quoted list of combined codes returned by GetQuery_hmCode; Nothing or ""
        ' ends here with Nothing.
        If hmQuery = "" Then Return Nothing

        ' The site's Hanbang setting decides whether the hys or the ys table is searched; GROUP BY
        ' removes repeated codes.
        strSelect = " SELECT ys_code FROM " & If(Hanbang, "h", "") & "ys"
        strSelect += " WHERE ys_hmcode IN (" & hmQuery & ") "
        strSelect += " GROUP BY ys_code "

        Dim dr = My_SELECT(myCon, strSelect, WSREC.DBDir)
        If dr.Rows.Count > 0 Then
            Dim tmpStr As String
            For Each row As DataRow In dr.Rows
                tmpStr = Trim(row("ys_code") & "")
                If tmpStr <> "" Then cList.Add(tmpStr)
            Next
        End If
        dr.Dispose()
        dr = Nothing

        '실제검색에 사용하는 yscodes
        Return If(cList.Count > 0, Join(cList.ToArray, ","), "")

    End Function

    ''' <summary>
    ''' Rebuilds the item columns: the sheet is cut back to end at the 환자정보병실 column, then columns
    ''' are appended in dT row order.
    ''' </summary>
    Friend Sub MakeColumnHeader(Sv As SheetView)
        With Sv
            Dim newHeader As New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType
            newHeader.ReadOnly = True
            newHeader.WrapMode = GrapeCity.Win.Spread.InputMan.CellType.WrapMode.WordWrap
            Dim headerCell = newHeader

            ' A sheet without a column named 환자정보병실 cannot be used here.
            Dim cnt As Integer = .Columns("환자정보병실").Index + 1
            .ColumnCount = cnt

            For Each dR As DataRow In dT.Rows
                Dim pR = clsPi.piReadFromDR(dR)
                Dim curCol As Integer = .ColumnCount
                ' Caption for the item's check period, e.g. Check_Y=1, Check_M=6, Check_D=0 gives
                ' "1년6개월"; all zero gives "".
                Dim ckStr As String = If(pR.Check_Y > 0, pR.Check_Y & "년", "") &
                            If(pR.Check_M > 0, pR.Check_M & "개월", "") &
                            If(pR.Check_D > 0, pR.Check_D & "일", "")


                Select Case pR.Gubun
                    Case "기타"
                        Select Case pR.Name

                            ' Other 기타 names match no case and add no column.
                            Case "환자정보"
                                .ColumnCount += 6
                                For j = 1 To 6
                                    Dim tmpCol As Integer = curCol + j - 1
                                    ' Labels come from entries 1 to 6 of PStateArr; each column is
                                    ' tagged with its index j.
                                    Dim curStr As String = BaseListR.PStateArr(j)
                                    .ColumnHeader.Cells(0, tmpCol).Value = "[" & pR.Gubun & "]" & vbCrLf & curStr
                                    .Columns(tmpCol).CellType = headerCell
                                    .Columns(tmpCol).Tag = "기타|환자정보|" & j
                                    .Columns(tmpCol).Font = New Font("맑은 고딕", 12, FontStyle.Bold)
                                    .Columns(tmpCol).ForeColor = Color.Blue
                                    .Columns(tmpCol).VerticalAlignment = CellVerticalAlignment.Center
                                    .Columns(tmpCol).HorizontalAlignment = CellHorizontalAlignment.Center
                                    ' A blank label hides its column, so unused patient states
                                    ' take no space.
                                    If Trim(curStr) = "" Then
                                        .Columns(tmpCol).Visible = False
                                    Else
                                        .Columns(tmpCol).Visible = True
                                    End If
                                    .Columns(tmpCol).Width = 50
                                    .AddColumnHeaderSpanCell(0, tmpCol, 2, 1)
                                Next

                        End Select

                    Case Else

                        .ColumnCount += 1

                        ' With a check period the caption has three lines, e.g. "-1년6개월-", then
                        ' "[Gubun]", then the name; otherwise only the last two.
                        .ColumnHeader.Cells(0, curCol).Value = If(ckStr = "", "", "-" & ckStr & "-" & vbCrLf) & "[" & pR.Gubun & "]" & vbCrLf & pR.Name
                        .Columns(curCol).CellType = headerCell
                        .Columns(curCol).Tag = pR.Gubun & "|" & pR.Name
                        .Columns(curCol).Width = 105
                        ' Each item header spans both header rows of its column.
                        .AddColumnHeaderSpanCell(0, curCol, 2, 1)
                End Select

            Next
        End With
    End Sub

    ''' <summary>
    ''' 데이터의 최대기간은 치료사항으로 따로 변경가능하다. ex)1년 6개월 2일...
    ''' </summary>
    ''' <param name="tDate">데이터의 최종일자.</param>
    Friend Function Get_Select_sDate(Gubun As String, Name As String, tDate As Date) As Date
        ' FilterText doubles quotes so a name with an apostrophe still forms a valid Select
        ' expression.
        Dim dRs = dT.Select("pi_gubun = '" & FilterText(Gubun) & "' AND pi_name = '" & FilterText(Name) & "'")

        ' UBound is 0 only for exactly one match; with none it is -1 and tDate itself comes back
        ' as the start.
        If UBound(dRs) = 0 Then
            Dim pR = clsPi.piReadFromDR(dRs(0))
            Select Case Gubun
                Case "바이탈"
                    ' Vitals go back exactly the item's period: with Check_Y=1, Check_M=2,
                    ' Check_D=3 the start is 1 year, 2 months and 3 days before tDate.
                    Dim tDt As Date = tDate.AddYears(-pR.Check_Y)
                    tDt = tDt.AddMonths(-pR.Check_M)
                    Return tDt.AddDays(-pR.Check_D)

                Case "장기요양점검표"
                    ' The long-term care checklist ignores the item's period and always looks back
                    ' 6 months.
                    Return tDate.AddMonths(-6)

                Case Else
                    Dim tDt As Date = tDate.AddYears(-pR.Check_Y)
                    ' Other kinds add 3 months to the period, so the same 1 year, 2 months, 3 days
                    ' goes back 1 year, 5 months, 3 days.
                    tDt = tDt.AddMonths(-pR.Check_M - 3)
                    Return tDt.AddDays(-pR.Check_D)

            End Select
        End If
        Return tDate
    End Function

    Friend Function Get_BackColor(Gubun As String, Name As String, Ymd As String, WriteYmd As String) As Color
        Dim backC As Color = New Color
        ' An 8-digit yyyyMMdd value is turned into yyyy-MM-dd text so IsDate and CDate can read
        ' it.
        Dim dt1 = Format(Val(WriteYmd), "0000-00-00")

        ' Returns the empty default Color when WriteYmd is not a valid date.
        If Not IsDate(dt1) Then Return Nothing

        Dim dRs = dT.Select("pi_gubun = '" & FilterText(Gubun) & "' AND pi_name = '" & FilterText(Name) & "'")
        If UBound(dRs) = 0 Then
            Dim pR = clsPi.piReadFromDR(dRs(0))

            Dim ckDt As Date
            ckDt = CDate(dt1)
            ckDt = ckDt.AddYears(pR.Check_Y)
            ckDt = ckDt.AddMonths(pR.Check_M)
            ckDt = ckDt.AddDays(pR.Check_D)

            ' Ymd is compared as yyyyMMdd text with the written date plus the Check period;
            ' reaching it gives Check_Color first.
            If Ymd >= Format(ckDt, "yyyyMMdd") Then
                backC = pR.Check_Color
            Else
                ' Before the Check date is reached, the written date plus the Come period decides
                ' whether Come_Color applies.
                ckDt = CDate(dt1)
                ckDt = ckDt.AddYears(pR.Come_Y)
                ckDt = ckDt.AddMonths(pR.Come_M)


                Dim eDt As Date = ckDt.AddDays(pR.Come_D)
                If Ymd >= Format(eDt, "yyyyMMdd") Then
                    backC = pR.Come_Color
                End If
            End If
        End If
        ' With no matching row, or before both dates, the empty default Color is returned.
        Return backC
    End Function

    Friend Function GetQuery_yCodes(Gubun As String, Name As String) As String
        Dim cList As List(Of String) = New List(Of String)

        Dim dRs = dT.Select("pi_gubun = '" & FilterText(Gubun) & "' AND pi_name = '" & FilterText(Name) & "'")
        If UBound(dRs) = 0 Then
            ' pi_ycodes is read as a comma list; blank entries are dropped after trimming.
            Dim tAry() As String = Split(Trim(dRs(0)("pi_ycodes") & ""), ",")
            For i = 0 To UBound(tAry)
                Dim tmpStr As String = Trim(tAry(i))
                If tmpStr <> "" Then cList.Add(tmpStr)
            Next
        End If

        ' The list comes back escaped and quoted for an IN clause, or Nothing when no code is
        ' left.
        Return If(cList.Count = 0, Nothing, QuoteList(cList))
    End Function

    Friend Function GetQuery_ysCodes(Gubun As String, Name As String) As String
        Dim cList As List(Of String) = New List(Of String)

        Dim dRs = dT.Select("pi_gubun = '" & FilterText(Gubun) & "' AND pi_name = '" & FilterText(Name) & "'")
        If UBound(dRs) = 0 Then
            ' Reads the in-memory pi_yscodes that the constructor filled from Get_ysCodes or
            ' Get_ysCodes_hmCode.
            Dim tAry() As String = Split(Trim(dRs(0)("pi_yscodes") & ""), ",")
            For i = 0 To UBound(tAry)
                Dim tmpStr As String = Trim(tAry(i))
                If tmpStr <> "" Then cList.Add(tmpStr)
            Next
        End If

        Return If(cList.Count = 0, Nothing, QuoteList(cList))
    End Function

    ''' <summary>
    ''' 표준 hmCode 형식으로 반환
    ''' </summary>
    Friend Function GetQuery_hmCode(Gubun As String, Name As String, ByRef Q1 As String, ByRef Q2 As String) As String
        Dim cList As List(Of String) = New List(Of String)
        Dim dRs = dT.Select("pi_gubun = '" & FilterText(Gubun) & "' AND pi_name = '" & FilterText(Name) & "'")

        Dim Hm_Q1 As New List(Of String) '외래코드
        Dim Hm_Q2 As New List(Of String) '입원코드

        Q1 = Nothing
        Q2 = Nothing

        If UBound(dRs) = 0 Then

            ' pi_ycodes for this kind holds two comma lists split by one "/", for example
            ' "A,B/X,Y".
            Dim yList() As String = Split(Trim(dRs(0)("pi_ycodes") & ""), "/")

            ' Anything other than exactly one "/" returns Nothing, leaving Q1 and Q2 at Nothing.
            If UBound(yList) <> 1 Then
                Return Nothing
            End If

            Dim tmp_Q1 = Split(yList(0), ",")
            Dim tmp_Q2 = Split(yList(1), ",")

            For i = 0 To UBound(tmp_Q1)
                If Trim(tmp_Q1(i)) <> "" Then
                    Hm_Q1.Add(Trim(tmp_Q1(i)))
                End If
            Next

            For i = 0 To UBound(tmp_Q2)
                If Trim(tmp_Q2(i)) <> "" Then
                    Hm_Q2.Add(Trim(tmp_Q2(i)))
                End If
            Next

        End If

        ' Both lists must have codes; otherwise Q1 and Q2 stay Nothing and the call returns
        ' Nothing.
        If Hm_Q1.Count > 0 And Hm_Q2.Count > 0 Then

            Q1 = QuoteList(Hm_Q1)
            Q2 = QuoteList(Hm_Q2)

            Dim Tmp As New List(Of String)

            ' Every left code is joined with every right code: "A,B/X,Y" gives Q1 'A','B', Q2
            ' 'X','Y' and a return of 'AX','AY','BX','BY'.
            For j = 0 To Hm_Q1.Count - 1
                For k = 0 To Hm_Q2.Count - 1
                    Tmp.Add(Hm_Q1(j) & Hm_Q2(k))
                Next
            Next

            Return QuoteList(Tmp)

        Else
            Return Nothing
        End If

    End Function

    Private Shared Function SqlText(value As String) As String
        ' A null value becomes "" before escaping, so the result is never Nothing.
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    Private Shared Function QuoteList(items As IEnumerable(Of String)) As String
        ' Wraps each escaped item in single quotes and joins with commas: {"a","b"} gives 'a','b'.
        Return "'" & String.Join("','", items.Select(Function(s) SqlText(s))) & "'"
    End Function

    Private Shared Function FilterText(value As String) As String
        ' Doubles single quotes for DataTable.Select filter text; a null value gives "".
        Return Replace(value & "", "'", "''")
    End Function


End Class
