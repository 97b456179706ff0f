' Runs a modal picker dialog with three modes, chosen by the Gubun string passed to FormLoadEvent:
' "상병", "진료" and "보호자". FormLoadEvent stores the patient keys in iR, shows only the controls for
' the chosen mode, fills the source grid sprDataList through SkLoad, JinryoLoad or BohoListLoad,
' and then blocks in ShowDialog. The user copies rows into sprData by double-click or the context
' menu, which both go through AddData, and can remove them with the Delete key. btnAdd then copies
' the sprData rows into the Friend list for that mode and closes the form. The caller reads that
' list once FormLoadEvent returns.
Imports pelnodexModCommon
Imports pelnodexModCommon.clsCommon
Imports pelnodexModComSpread

Public Class frmShowData
#Region "변수정의" 
    ''' <summary>
    ''' Saup, Chart, ymd
    ''' </summary>
    ''' <remarks></remarks>
    Private Structure InfoRecord
        Dim Saup As String
        Dim Chart As String
        Dim Ymd As String
        Dim Weibgu As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim IbYmd As String
    End Structure

    ''' <summary>
    ''' Holds (code, name) pairs from sprData sheet 0. btnAdd fills it in "상병" mode, and
    ''' FormLoadEvent creates it fresh, so it holds only rows confirmed in the current dialog.
    ''' </summary>
    Friend ListSkCodes As List(Of Tuple(Of String, String))
    ''' <summary>
    ''' Every field is a string read back from grid cells, so numbers keep their display format; for
    ''' example, ilto arrives as "1.50", not 1.5.
    ''' </summary>
    Friend Structure JyStruct
        Dim myung As String
        Dim ilto As String
        Dim haesu As String
        Dim chongto As String
        Dim yongbup As String
        Dim yongbupName As String
        Sub New(Myung As String, ilto As String, haesu As String, chongto As String, yongbup As String, yongbupName As String)
            Me.myung = Myung
            Me.ilto = ilto
            Me.haesu = haesu
            Me.chongto = chongto
            Me.yongbup = yongbup
            Me.yongbupName = yongbupName
        End Sub
    End Structure
    Friend ListJyMyung As List(Of JyStruct)
    Friend Structure BohoStruct
        Dim name As String
        Dim tel As String
        Dim kwange As String
        ''' <summary>
        ''' The parameter order is name, tel, kwange, which is not the grid's column order (name,
        ''' 관계, 전화번호). Callers must pass the values in this order.
        ''' </summary>
        Sub New(name As String, tel As String, kwange As String)
            Me.name = name
            Me.tel = tel
            Me.kwange = kwange
        End Sub
    End Structure
    Friend LIstBoho As List(Of BohoStruct)
    ''' <summary>
    ''' Chooses the branch in FormLoadEvent, AddData and btnAdd. Only the list that matches this
    ''' value is created, so the other lists stay Nothing.
    ''' </summary>
    Friend LoadGubun As String
    ''' <summary>
    ''' Becomes True only in the Load event, which ShowDialog raises. Change handlers check it so
    ''' that setting dtiYmd.Value or the tab inside FormLoadEvent, before the form is shown, does
    ''' not start a second reload.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Private iR As InfoRecord
#End Region

    Public Sub New()
        InitializeComponent()
        ' Every sheet of both grids is emptied so that no design-time rows appear before a loader
        ' fills the source sheet.
        modComSpread.SpreadSetCursor(Me)
        For i As Int32 = 0 To sprData.Sheets.Count - 1
            sprData.Sheets(i).RowCount = 0
        Next
        For i As Int32 = 0 To sprDataList.Sheets.Count - 1
            sprDataList.Sheets(i).RowCount = 0
        Next
    End Sub

    Private Sub frmShowData_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' A form shown with ShowDialog is not disposed when it is closed, so it is disposed here.
        ' The Friend lists are plain fields and can still be read by the caller afterwards.
        Me.Dispose()
    End Sub

    Private Sub frmShowSk_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' Must be called instead of Show or ShowDialog. It resets iR, records the mode, loads the data
    ''' and only then opens the dialog, so the grid is already filled when the form first paints.
    ''' </summary>
    Friend Sub FormLoadEvent(Gubun As String, Saup As String, Chart As String, Ymd As String, Weibgu As String, Jinchal As String, IbYmd As String, Optional Yuhyung As String = "")
        iR = Nothing
        iR.Saup = Saup
        iR.Chart = Chart
        iR.Ymd = Ymd
        iR.Weibgu = Weibgu
        iR.Yuhyung = Yuhyung
        iR.Jinchal = Jinchal
        iR.IbYmd = IbYmd
        LoadGubun = Gubun
        ' Every mode-specific control is hidden first, and then each Case shows its own. The "보호자"
        ' mode shows none of these controls.
        tabSk.Visible = False
        dtiYmd.Visible = False
        lblJinryo.Visible = False
        pnlSk.Visible = False
        chkTewonYak.Visible = False
        Select Case LoadGubun
            Case "상병"
                ListSkCodes = New List(Of Tuple(Of String, String))
                tabSk.Visible = True
                pnlSk.Visible = True
                SkLoad()
            Case "진료"
                ListJyMyung = New List(Of JyStruct)
                dtiYmd.Visible = True
                lblJinryo.Visible = True
                chkTewonYak.Visible = True

                Dim tYmd As Date = getDate(Ymd, Date.MinValue)

                ' For a Date, Nothing equals Date.MinValue, the same fallback given to getDate.
                ' When getDate returns that fallback, the picker shows the current date instead.
                If tYmd = Nothing Then
                    dtiYmd.Value = Now

                Else
                    dtiYmd.Value = tYmd

                End If

                JinryoLoad()
            Case "보호자"
                LIstBoho = New List(Of BohoStruct)
                BohoListLoad()
        End Select

        ' Blocks until btnAdd or btnExit closes the form. After btnExit the list for the mode is
        ' still the empty list created above.
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' Escapes a value before it is placed inside a quoted SQL literal. A Nothing value is escaped
    ''' as an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Fills sheet 0 of sprDataList. The query depends on the selected tab, and the table names
    ''' depend on whether HanbangCheck reports the saup as hanbang (hsk or sk for the master table,
    ''' and an hd- or d-prefixed table for the chart).
    ''' </summary>
    Friend Sub SkLoad()
        sprData.ActiveSheetIndex = 0
        sprDataList.ActiveSheetIndex = 0
        Dim sql As String
        Dim isHanbang As Boolean = modEMRNewViewer.HanbangCheck(iR.Saup)
        Dim diagTable As String = DDTABLESeek(iR.Chart, isHanbang)
        Dim skTable As String
        skTable = If(isHanbang, "hsk", "sk")
        Dim tdt As DataTable
        Dim i As Int32 = 0

        sprDataList.Sheets(0).RowCount = 0
        Select Case tabSk.SelectedTab.Text
            Case "전체 상병"
                sql = " " & vbCrLf
                ' The join keeps, for each sk_code, only the row with the latest sk_ymd. A code
                ' stored with two dates appears once, with the later date and its name.
                sql &= "SELECT a.sk_code, a.sk_kormyung, a.sk_ymd FROM " & skTable & " a " & vbCrLf
                sql &= "INNER JOIN (SELECT sk_code, IFNULL(MAX(sk_ymd), '') sk_ymd FROM " & skTable & " GROUP BY sk_code) b " & vbCrLf
                sql &= "ON a.sk_code = b.sk_code AND a.sk_ymd = b.sk_ymd " & vbCrLf
                sql &= "ORDER BY a.sk_code "
            Case Else
                sql = " " & vbCrLf
                ' Reads the patient's own rows from the chart table named by DDTABLESeek. Only
                ' rows with gubun 'C', a non-empty jinchal, and dd_ymd on or before the record's
                ' Ymd are included.
                sql &= "SELECT dd_code, dd_myung, dd_ymd FROM " & diagTable & vbCrLf
                sql &= "WHERE dd_saup = '" & SqlText(iR.Saup) & "' " & vbCrLf
                sql &= "AND dd_weibgu = '" & SqlText(iR.Weibgu) & "' " & vbCrLf
                sql &= "AND dd_chart = '" & SqlText(iR.Chart) & "' " & vbCrLf
                sql &= "AND dd_jinchal <> '' " & vbCrLf
                sql &= "AND dd_gubun = 'C' " & vbCrLf
                sql &= "AND dd_ymd <= '" & SqlText(iR.Ymd) & "' "
                ' When Weibgu is "1" and IbYmd is given, dd_ymd is also bounded below by IbYmd, so
                ' only rows from IbYmd up to Ymd are listed.
                If iR.Weibgu = "1" And iR.IbYmd <> "" Then
                    sql &= " " & vbCrLf
                    sql &= "AND dd_ymd >= '" & SqlText(iR.IbYmd) & "' "
                End If
                sql &= vbCrLf
                ' Months are sorted newest first, but rows within a month are sorted by day
                ' ascending and then by dd_dup. A later month's rows therefore come before an
                ' earlier month's, even though each month reads forward.
                sql &= "ORDER BY LEFT(dd_ymd, 6) DESC, dd_ymd , dd_dup; "
        End Select

        tdt = My_SELECT(myCon, sql, WSREC.DBDir)
        If tdt.Rows.Count > 0 Then
            With sprDataList.Sheets(0)
                .RowCount = tdt.Rows.Count
                For Each dr As DataRow In tdt.Rows
                    Dim sk As String = Trim(dr(0) & "")
                    Dim skmyung As String = Trim(dr(1) & "")
                    Dim skYmd As String = Trim(dr(2) & "")
                    ' A blank name is looked up in the master table, using the newest sk_ymd that
                    ' is not later than this row's date.
                    If skmyung = "" Then skmyung = SkData.GetModel(skTable, "sk_kormyung", $"AND sk_code = '{SqlText(sk)}' AND sk_ymd <= '{SqlText(skYmd)}' ORDER BY sk_ymd DESC").kormyung
                    .Cells(i, .Columns("코드").Index).Value = sk
                    .Cells(i, .Columns("명칭").Index).Value = skmyung
                    .Cells(i, .Columns("개시일자").Index).Value = sFormat(skYmd, "0000-00-00")
                    i += 1
                Next
            End With

        End If

        tdt = Nothing
    End Sub

    ''' <summary>
    ''' Fills sheet 1 with the entries for the date shown in dtiYmd. dtiYmd_ValueChanged and
    ''' chkTewonYak_CheckedChanged call this method again.
    ''' </summary>
    Friend Sub JinryoLoad()
        sprData.ActiveSheetIndex = 1
        sprDataList.ActiveSheetIndex = 1
        Dim sql As String = ""
        Dim isHanbang As Boolean = modEMRNewViewer.HanbangCheck(iR.Saup)
        ' The first name is han or jinryo followed by the two-digit saup number (saup "3" gives
        ' jinryo03). The second is jy followed by the yyyyMM part of the chosen date, so each
        ' month has its own table.
        Dim jyTable As String = If(isHanbang, "han", "jinryo") & Format(Val(iR.Saup), "00")
        Dim jyYmd = Format(dtiYmd.Value, "yyyyMMdd")
        Dim jyTable2 As String = "jy" & Microsoft.VisualBasic.Left(jyYmd, 6)
        Dim jinryoTewonYakOnly = chkTewonYak.Checked
        sprDataList.Sheets(1).RowCount = 0
        Dim tdt As DataTable
        Dim i As Int32
        ' If the month table is not found, the sheet simply stays empty.
        If TableExist(myCon, "", jyTable, jyTable2, False) Then
            sql = " SELECT jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_chongto, jy_yongbup, jy_hcode, jy_wecode FROM " & jyTable2 & " "
            sql &= " WHERE jy_saup = '" & SqlText(iR.Saup) & "' "
            sql &= " AND jy_chart = '" & SqlText(iR.Chart) & "' "
            sql &= " AND jy_weibgu = '" & SqlText(iR.Weibgu) & "' "
            ' The rows are narrowed to this jinchal only when the saup's kSetup10 is "M" or its
            ' kSetup28 is "Y". Otherwise every jinchal for that day is shown.
            If (UCase(Trim(WKSREC(Val(iR.Saup)).kSetup10)) = "M" Or UCase(Trim(WKSREC(Val(iR.Saup)).kSetup28)) = "Y") Then
                sql &= " AND jy_jinchal = '" & SqlText(iR.Jinchal) & "' "
            End If

            If jinryoTewonYakOnly Then
                sql &= " AND jy_tewonyak = '1' "
            End If
            sql &= " AND jy_ymd = '" & jyYmd & "' "
            sql &= " AND jy_dc <> '1' "
            ' The sort order is set by the first character of WSREC.Setup2. "Y" sorts by hcode,
            ' mcode and yscode, and any other value keeps the stored jy_dup order.
            If UCase(Microsoft.VisualBasic.Left(WSREC.Setup2, 1)) = "Y" Then
                sql &= " ORDER BY jy_hcode, jy_mcode ASC, jy_yscode ASC "
            Else
                sql &= " ORDER BY jy_dup ASC "
            End If

            tdt = My_SELECT(myCon, sql, jyTable)
            If tdt.Rows.Count Then
                With sprDataList.Sheets(1)
                    .RowCount = tdt.Rows.Count
                    For Each dr As DataRow In tdt.Rows
                        Dim ysCode As String = Trim(dr.Item("jy_yscode") & "")
                        Dim ysMyung As String = Trim(dr.Item("jy_myung") & "")
                        Dim ilto As Double = CDbl(dr.Item("jy_ilto"))
                        Dim haesu As Int32 = CInt(dr.Item("jy_haesu"))
                        Dim chongto As Int32 = CInt(dr.Item("jy_chongto"))
                        Dim yongbup As String = Trim(dr.Item("jy_yongbup") & "")
                        Dim hcode As String = Trim(dr.Item("jy_hcode") & "")
                        Dim wecode As String = Trim(dr.Item("jy_wecode") & "")
                        Dim yongbupName As String = YongbupNameSeek(Nothing, hcode, yongbup, wecode, isHanbang)
                        ' A row that has a name but a blank yscode is shown in green. Rows copied
                        ' by AddData do not carry this colour.
                        If Trim(ysCode) = "" And Trim(ysMyung) <> "" Then .Cells(i, .Columns("명칭").Index).ForeColor = Color.Green
                        .Cells(i, .Columns("명칭").Index).Value = ysMyung
                        ' The format keeps two to four decimals with grouping; for example, 1.5
                        ' shows as "1.50", 0.333 as "0.333" and 1234.56789 as "1,234.5679".
                        .Cells(i, .Columns("일투").Index).Value = Format(ilto, "#,##0.00##")
                        .Cells(i, .Columns("D").Index).Value = haesu
                        .Cells(i, .Columns("총").Index).Value = chongto
                        .Cells(i, .Columns("용법").Index).Value = yongbup
                        .Cells(i, .Columns("용법명칭").Index).Value = yongbupName
                        i += 1
                    Next
                End With
            End If

            tdt = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Fills the "보호자" sheet from GetBohojaList for the chart. A Nothing or empty result leaves the
    ''' sheet with no rows.
    ''' </summary>
    Friend Sub BohoListLoad()
        sprData.ActiveSheet = sprData.Sheets("보호자")
        sprDataList.ActiveSheet = sprDataList.Sheets("보호자")
        With sprDataList.Sheets("보호자")
            .RowCount = 0
            Dim lst = clsCommon.GetBohojaList(iR.Chart)
            If Not lst Is Nothing AndAlso lst.Count > 0 Then
                .RowCount = lst.Count
                For i As Int32 = 0 To lst.Count - 1
                    .Cells(i, .Columns("보호자이름").Index).Value = lst(i).Name
                    .Cells(i, .Columns("관계").Index).Value = lst(i).Kwange
                    .Cells(i, .Columns("전화번호").Index).Value = lst(i).Tel
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' A numeric chart number is rounded up to the next multiple of 1000 and padded to eight
    ''' digits; for example, 12345 gives 12 + 1 = 13, then "00013000", then "d00013000"
    ''' ("hd00013000" for hanbang). Note that 12000 also gives 13000. A non-numeric chart number is
    ''' used as it is.
    ''' </summary>
    Private Function DDTABLESeek(Chart As String, Optional tHanbang As Boolean = False) As String
        Dim sDTTable As String
        Dim tmpChart As String = ""

        If IsNumeric(Chart) Then
            tmpChart = ((CInt(Chart) \ 1000) + 1) * 1000
            tmpChart = Format(CInt(tmpChart), "00000000")
        Else
            tmpChart = Chart
        End If

        If tHanbang Then
            sDTTable = "hd" & tmpChart
        Else
            sDTTable = "d" & tmpChart
        End If

        Return sDTTable
    End Function

    ''' <summary>
    ''' Appends a copy of one source row to the same mode's sheet in sprData. "상병" rows with a blank
    ''' code and "진료" rows with a blank name are skipped, and "보호자" rows are copied unchecked. Rows
    ''' already added are not checked, so adding a row twice gives two rows.
    ''' </summary>
    Private Sub AddData(row As Int32)
        Select Case LoadGubun
            Case "상병"
                Dim code As String
                Dim myung As String
                With sprDataList.Sheets(0)

                    code = Trim(.Cells(row, .Columns("코드").Index).Value)
                    If code = "" Then Exit Sub
                    myung = Trim(.Cells(row, .Columns("명칭").Index).Value)
                End With

                With sprData.Sheets(0)
                    Dim row1 As Int32 = .RowCount
                    .RowCount += 1
                    .Cells(row1, .Columns("코드").Index).Value = code
                    .Cells(row1, .Columns("명칭").Index).Value = myung
                End With
            Case "진료"
                With sprDataList.Sheets(1)
                    Dim myung As String = Trim(.Cells(row, .Columns("명칭").Index).Value)
                    If myung = "" Then Exit Sub
                    Dim ilto As String = Trim(.Cells(row, .Columns("일투").Index).Value)
                    Dim haesu As String = Trim(.Cells(row, .Columns("D").Index).Value)
                    Dim chongto As String = Trim(.Cells(row, .Columns("총").Index).Value)
                    Dim yongbup As String = Trim(.Cells(row, .Columns("용법").Index).Value)
                    Dim yongbupName As String = Trim(.Cells(row, .Columns("용법명칭").Index).Value)
                    With sprData.Sheets(1)
                        Dim row1 As Int32 = .RowCount
                        .RowCount += 1
                        .Cells(row1, .Columns("명칭").Index).Value = myung
                        .Cells(row1, .Columns("일투").Index).Value = ilto
                        .Cells(row1, .Columns("D").Index).Value = haesu
                        .Cells(row1, .Columns("총").Index).Value = chongto
                        .Cells(row1, .Columns("용법").Index).Value = yongbup
                        .Cells(row1, .Columns("용법명칭").Index).Value = yongbupName
                    End With

                End With
            Case "보호자"
                With sprDataList.Sheets("보호자")
                    Dim bhName As String = Trim(.Cells(row, .Columns("보호자이름").Index).Value)
                    Dim bhKwange As String = Trim(.Cells(row, .Columns("관계").Index).Value)
                    Dim bhTel As String = Trim(.Cells(row, .Columns("전화번호").Index).Value)

                    With sprData.Sheets("보호자")
                        Dim row1 As Int32 = .RowCount
                        .RowCount += 1
                        .Cells(row1, .Columns("보호자이름").Index).Value = bhName
                        .Cells(row1, .Columns("관계").Index).Value = bhKwange
                        .Cells(row1, .Columns("전화번호").Index).Value = bhTel
                    End With

                End With
        End Select
    End Sub

    Private Sub sprDataList_CellDoubleClick(sender As System.Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDataList.CellDoubleClick
        ' Double-clicks on the column header or on a negative row index are ignored.
        If e.ColumnHeader Or e.Row < 0 Then Exit Sub
        AddData(e.Row)
    End Sub

    ''' <summary>
    ''' Reads the selected grid for the current mode into its Friend list and closes the form. "상병"
    ''' skips rows with a blank code, "진료" skips rows with a blank name, and "보호자" adds every row,
    ''' including blank ones.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Select Case LoadGubun
            Case "상병"
                With sprData.Sheets(0)
                    For i As Int32 = 0 To .RowCount - 1
                        Dim code As String = Trim(.Cells(i, .Columns("코드").Index).Value)
                        If code <> "" Then
                            Dim myung As String = Trim(.Cells(i, .Columns("명칭").Index).Value)
                            Dim tp As Tuple(Of String, String) = Tuple.Create(code, myung)
                            ListSkCodes.Add(tp)
                        End If
                    Next

                End With
            Case "진료"
                With sprData.Sheets(1)
                    For i As Int32 = 0 To .RowCount - 1
                        Dim myung As String = Trim(.Cells(i, .Columns("명칭").Index).Value)
                        If myung <> "" Then
                            Dim ilto As String = Trim(.Cells(i, .Columns("일투").Index).Value)
                            Dim haesu As String = Trim(.Cells(i, .Columns("D").Index).Value)
                            Dim chongto As String = Trim(.Cells(i, .Columns("총").Index).Value)
                            Dim yongbup As String = Trim(.Cells(i, .Columns("용법").Index).Value)
                            Dim yongbupName As String = Trim(.Cells(i, .Columns("용법명칭").Index).Value)
                            ListJyMyung.Add(New JyStruct(myung, ilto, haesu, chongto, yongbup, yongbupName))
                        End If

                    Next
                End With
            Case "보호자"
                With sprData.Sheets("보호자")
                    For i As Int32 = 0 To .RowCount - 1
                        Dim bhName As String = Trim(.Cells(i, .Columns("보호자이름").Index).Value)
                        Dim bhKwange As String = Trim(.Cells(i, .Columns("관계").Index).Value)
                        Dim bhTel As String = Trim(.Cells(i, .Columns("전화번호").Index).Value)
                        LIstBoho.Add(New BohoStruct(bhName, bhTel, bhKwange))
                    Next
                End With

        End Select

        Me.Close()
    End Sub

    Private Sub sprData_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles sprData.KeyDown
        ' Key code 46 is Keys.Delete. It removes the active row from whichever sprData sheet is
        ' active, which is the current mode's sheet.
        If e.KeyCode = 46 Then
            Dim s As FarPoint.Win.Spread.SheetView = sprData.ActiveSheet
            If s.RowCount > 0 And s.ActiveRowIndex > -1 Then
                s.RemoveRows(s.ActiveRowIndex, 1)
            End If

            s = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reloads the "진료" list for the newly chosen date. Changes made before the form has loaded are
    ''' ignored.
    ''' </summary>
    Private Sub dtiYmd_ValueChanged(sender As Object, e As System.EventArgs) Handles dtiYmd.ValueChanged
        If FormLoadChk Then
            JinryoLoad()
        End If

    End Sub

    Private Sub btnExit_Click(sender As Object, e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When Enter is pressed, finds the next row of "상병내역" whose code or name contains the typed
    ''' text, ignoring case. The search starts below the active row and, if needed, wraps around
    ''' once.
    ''' </summary>
    Private Sub txtSkSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSkSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim word As String = Trim(txtSkSearch.Text)

            With sprDataList.Sheets("상병내역")
                Dim isSearch As Boolean = False
                ' If the active row is the last one, the search starts at row 0. For example, with
                ' 10 rows and active row 5, the first pass checks rows 6–9 and the second pass
                ' checks rows 0–9.
                Dim seachstartRow As Int32 = .ActiveRowIndex + 1
                If .RowCount <= seachstartRow Then seachstartRow = 0

' The second pass always starts at row 0. isSearch makes sure the jump back happens only once, so
' a search with no match ends after two passes.
Retry:
                If isSearch Then seachstartRow = 0

                For i As Int32 = seachstartRow To .RowCount - 1
                    For Each column As String In {"코드", "명칭"}
                        If InStr(Trim(.Cells(i, .Columns(column).Index).Value), word, CompareMethod.Text) > 0 Then


                            .SetActiveCell(i, .Columns(column).Index)
                            ' Scrolls so that the matching row is at the top of the viewport.
                            sprDataList.SetViewportTopRow(0, i)
                            Return
                        End If
                    Next

                Next

                If Not isSearch Then
                    isSearch = True
                    GoTo Retry
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Reloads the "진료" list, limited to jy_tewonyak = '1' rows when the box is ticked.
    ''' </summary>
    Private Sub chkTewonYak_CheckedChanged(sender As Object, e As EventArgs) Handles chkTewonYak.CheckedChanged
        If FormLoadChk Then
            JinryoLoad()
        End If
    End Sub

    Private Sub tab_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabSk.SelectedTabChanged
        If FormLoadChk Then
            ' Clears the search text, because the search position belongs to the list that the tab
            ' change replaces.
            txtSkSearch.Text = ""
            SkLoad()
        End If
    End Sub

    Private Sub sprDataList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDataList.CellClick
        ' Sets the right-clicked cell as active before opening the menu, so that the menu acts on
        ' the row under the cursor.
        If e.Button = MouseButtons.Right Then
            modComSpread.SetActiveCell_RClick(Me.sprDataList, e)
            ContextMenuStrip1.Show(Cursor.Position)
        End If
    End Sub

    ''' <summary>
    ''' Adds every selected source row, in the order GetSelection_RowList returns them, using the
    ''' same rules as a double-click.
    ''' </summary>
    Private Sub tsmi선택항목추가_Click(sender As Object, e As EventArgs) Handles tsmi선택항목추가.Click
        Dim rows As List(Of Int32) = clsSpread.GetSelection_RowList(sprDataList.ActiveSheet)
        If rows.Count = 0 Then Exit Sub
        For Each row In rows
            AddData(row)
        Next
    End Sub

End Class
