' Lets the user pick EMR form templates from a server list, queue them in a download list with new
' codes and classifications, and copy each one into the hospital database. A double-click on a
' server row goes through FormAdd to InsertRow, which gives the new row a ten-digit code: from
' MaxMrfCodeSeek for the first row, otherwise one more than the largest code already in the list.
' The download button first checks every queued row, including duplicate codes through
' EmrfDupCheck. It then calls EMRDownloadToHospital for each row, which reads the template on
' svCon and writes it to mrform on myCon. Afterwards the local list is reloaded, and FormClear
' resets the server check marks and the queue.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class FrmServerEMRDownload
    Inherits DevComponents.DotNetBar.OfficeForm

    '-- 다운로드 버튼 클릭
    Private Sub cmdDownload_Click(sender As Object, e As EventArgs) Handles cmdDownload.Click
        Dim i As Integer
        Dim n As Integer
        Dim mCount As Integer
        Dim mrfName As String
        Dim mrfCode As String
        Dim mrfLClass As String
        Dim mrfMClass As String
        Dim mrfSClass As String
        Dim svmrfName As String
        Dim svLClass As String
        Dim svMClass As String
        Dim svSClass As String

        '-- 다운로드 목록에 대한 데이터가 모두 입력되었는지 확인
        With sprServerlist.Sheets(0)
            ' An empty server list means nothing was offered to download, so the method stops
            ' before looking at the queue.
            If .RowCount = 0 Then
                modCommon.Msg("다운로드할 서식이 없습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End With

        With sprDownloadlist.Sheets(0)
            If .RowCount = 0 Then
                modCommon.Msg("다운로드할 서식을 선택해주세요.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            '-- 서식코드가 병원DB에 동일하게 존재한다면 입력을 막는다.
            For i = 0 To .RowCount - 1
                mrfName = .Cells(i, .Columns("서식명칭").Index).Value
                mrfCode = .Cells(i, .Columns("서식코드").Index).Value

                ' Numeric codes are padded to ten digits, e.g. "123" becomes "0000000123", so the
                ' duplicate check compares codes in the stored format.
                If IsNumeric(mrfCode) Then
                    mrfCode = Format(Val(mrfCode), "0000000000")
                Else
                    modCommon.Msg("(" & mrfName & ")의 서식코드는 숫자로만 지정할 수 있습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                If Trim(mrfName) = "" Then
                    modCommon.Msg("서식명칭이 지정되지 않은 서식이 있습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                If Trim(mrfCode) = "" Then
                    modCommon.Msg("서식코드가 지정되지 않은 서식이 있습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                ' The check uses the padded code against mrform on the hospital connection.
                If EmrfDupCheck(mrfCode) = True Then
                    modCommon.Msg("병원DB에 동일한 서식코드의 서식이(" & mrfCode & ") 있습니다. 중복되지 않는 코드로 입력해주세요.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next

            ' The row count is kept as the denominator for the progress bar.
            mCount = .RowCount

            ' The second pass reads and pads each code again, because the values from the first
            ' pass are not kept.
            For i = 0 To .RowCount - 1
                mrfName = .Cells(i, .Columns("서식명칭").Index).Value
                mrfCode = .Cells(i, .Columns("서식코드").Index).Value

                If IsNumeric(mrfCode) = True Then
                    mrfCode = Format(Val(mrfCode), "0000000000")
                End If

                ' Appending "" turns an empty cell into an empty string for the new classification
                ' values.
                mrfLClass = .Cells(i, .Columns("대분류").Index).Value & ""
                mrfMClass = .Cells(i, .Columns("중분류").Index).Value & ""
                mrfSClass = .Cells(i, .Columns("소분류").Index).Value & ""
                ' The original server name and classes, not the edited ones, are what
                ' EMRDownloadToHospital uses to find the template row on the server.
                svmrfName = .Cells(i, .Columns("기존서식명칭").Index).Value
                svLClass = .Cells(i, .Columns("기존대분류").Index).Value
                svMClass = .Cells(i, .Columns("기존중분류").Index).Value
                svSClass = .Cells(i, .Columns("기존소분류").Index).Value

                n = n + 1

                lblInfo.Text = mrfName & " 을(를) 다운로드 중입니다. "

                ' On failure the loop stops. Rows already downloaded stay in mrform, and jumping
                ' to exitHandler skips the success message and FormClear, so the queue remains for
                ' a retry.
                If EMRDownloadToHospital(mrfCode, mrfName, mrfLClass, mrfMClass, mrfSClass, svmrfName, svLClass, svMClass, svSClass) = False Then
                    modCommon.Msg("정상적으로 다운로드되지 않은 (" & mrfName & ")서식과 그 다음 서식부터는 확인하여 다시 다운로드를 진행해주세요.", MessageBoxButtons.OK, 1, "")
                    GoTo exitHandler
                End If

                ' Progress is the share of rows done, e.g. the 2nd of 4 rows gives (2 / 4) * 100 =
                ' 50.
                Bar.Value = (n / mCount) * 100
            Next
        End With

        modCommon.Msg("서식이 정상적으로 다운로드 되었습니다.", MessageBoxButtons.OK, 1, "")
        FormClear()

' Reached on both success and failure; it resets the label and bar and reloads the local list so
' newly written forms appear.
exitHandler:
        lblInfo.Text = ""
        Bar.Value = 0

        LocalEMRListLoad(sprLocalList)
    End Sub

    '-- 서버로부터 양식데이터 다운로드
    Private Function EMRDownloadToHospital(ByVal mrfCode As String, ByVal mrfName As String, ByVal LClass As String,
                                           ByVal MClass As String, ByVal SClass As String, ByVal svmrfName As String,
                                           ByVal svLClass As String, ByVal svMClass As String, ByVal svSClass As String) As Boolean
        Dim sql As String
        Dim mrfFile() As Byte = Nothing
        Dim mrfXml As String = ""
        Dim xmlPath As String
        Dim dt As DataTable
        Dim sqlU As String
        Dim mrfEtc3 As String = ""
        ' The open date is today as yyyyMMdd and the close date is fixed at 99991231; they go into
        ' mrf_symd and mrf_eymd.
        Dim impOpenDay As String = Format(Date.Now, "yyyyMMdd")
        Dim impCloseDay As String = "99991231"


        '-- 서버로부터 서식데이터 및 xml데이터를 가져온다.
        sql = " SELECT * FROM svmrform WHERE mrf_formname = '" & MySqlHelper.EscapeString(svmrfName) & "' "
        ' The server template is matched by its original name plus all three classes, not by code,
        ' and only the first matching row is used.
        sql = sql & " AND mrf_lclass = '" & MySqlHelper.EscapeString(svLClass) & "' AND mrf_mclass = '" & MySqlHelper.EscapeString(svMClass) & "' AND mrf_sclass = '" & MySqlHelper.EscapeString(svSClass) & "' "
        dt = modCommon.My_SELECT(svCon, sql, "svemrform")
        ' When no row matches, mrfFile stays Nothing and the function reports failure below.
        If dt.Rows.Count > 0 Then
            mrfFile = CType(dt.Rows(0)("mrf_file"), Byte())
            mrfXml = dt.Rows(0)("mrf_xml")

            ' Appending "" keeps a DBNull in mrf_etc3 from breaking Trim.
            mrfEtc3 = Trim(dt.Rows(0)("mrf_etc3") & "")
        End If
        dt.Dispose()
        dt = Nothing

        ' A missing file blob is treated as a failed download, and cmdDownload_Click then stops
        ' the batch.
        If mrfFile Is Nothing Then
            modCommon.Msg("다운로드 받는 서식의 데이터가 없습니다. 서식 데이터를 확인해주세요.", MessageBoxButtons.OK, 1, "")
            EMRDownloadToHospital = False
        Else
            '-- fss 파일을 워크스페이스에 생성
            EMRFormData.FssFileCreate(mrfFile, mrfCode, mrfEtc3)

            '-- xml을 txt로 생성 후 속성 업로드 한다.
            xmlPath = EMRFormData.XmlFileCreate(mrfCode, mrfXml)

            '-- xml이 담겨있는 텍스트 파일로부터 속성 업로드를 해준다.
            If IO.File.Exists(xmlPath) = True Then
                ' XmlPropertyUpload returns a path that replaces xmlPath. The text later loaded
                ' from that path is what gets stored in mrf_xml.
                xmlPath = modEMRNewViewer.XmlPropertyUpload(mrfCode, xmlPath, sprAttribute, True, svCon)
            End If

            ' The rich text box is cleared and reloaded from the file, so rtxtXml.Text holds
            ' exactly the file's plain text for the insert.
            rtxtXml.Text = ""
            rtxtXml.LoadFile(xmlPath, RichTextBoxStreamType.PlainText)

            '-- 업로드 된 xml, 서식데이터 DB에 업데이트
            sqlU = " REPLACE INTO mrform "
            ' REPLACE INTO inserts the row, or first removes any existing row that clashes on a
            ' unique key. EmrfDupCheck has already ensured no row with this mrf_code exists.
            sqlU = sqlU & "  ( mrf_code, mrf_name, mrf_formname, mrf_lclass, mrf_mclass, mrf_sclass, mrf_kind, mrf_part, mrf_esign, mrf_essentiality, mrf_deficiency, mrf_fidelity, "
            sqlU = sqlU & " mrf_alluse, mrf_notinquire, mrf_input, mrf_inscribeauth, mrf_inquireauth, mrf_symd, mrf_eymd, mrf_image, mrf_file, mrf_html, mrf_xml, mrf_form, mrf_username, "
            sqlU = sqlU & " mrf_orientation, mrf_header, mrf_footer, mrf_margin_bottom, mrf_margin_left, mrf_margin_right, mrf_margin_top, mrf_zoom, mrf_tofit, "
            sqlU = sqlU & " mrf_efgubun, mrf_onedayoverlab, mrf_yuhyogubun, mrf_yuhyovalue, mrf_etc1, mrf_etc2, mrf_etc3, mrf_etc4, mrf_etc5 ) "
            sqlU = sqlU & " VALUES ( "
            ' The new name fills both mrf_name and mrf_formname. Most other columns get empty
            ' strings or zeros.
            sqlU = sqlU & " '" & MySqlHelper.EscapeString(mrfCode) & "', '" & MySqlHelper.EscapeString(mrfName) & "', '" & MySqlHelper.EscapeString(mrfName) & "', '" & MySqlHelper.EscapeString(LClass) & "', '" & MySqlHelper.EscapeString(MClass) & "', '" & MySqlHelper.EscapeString(SClass) & "', '', '', '', '', '', '', "
            ' The blob is written through Blob_To_Str without surrounding quotes, unlike the other
            ' values, which are escaped and quoted.
            sqlU = sqlU & " '', '', '', '', '', '" & impOpenDay & "', '" & impCloseDay & "', NULL, " & modCommon.Blob_To_Str(mrfFile) & ", '', '" & MySqlHelper.EscapeString(rtxtXml.Text) & "', '', '', "
            sqlU = sqlU & " '', '', '', 0, 0, 0, 0, 0, '0', "
            ' mrf_etc3 is copied from the server row, as also passed to FssFileCreate.
            sqlU = sqlU & " '', '', '', 0, '', '', '" & MySqlHelper.EscapeString(mrfEtc3) & "', '', '' ) "
            modCommon.My_EXECUTE(myCon, sqlU, "emr")
            EMRDownloadToHospital = True
        End If
    End Function

    '-- 지정된 문서코드가 이미 병원DB에 있는지 확인
    Private Function EmrfDupCheck(ByVal mrfCode As String) As Boolean
        ' The match is exact on the string, so callers pass the code already padded to ten digits.
        Dim strSQL As String = " SELECT * FROM mrform WHERE mrf_code = '" & MySqlHelper.EscapeString(mrfCode) & "' "
        Dim dt As DataTable = modCommon.My_SELECT(myCon, strSQL, "emr")

        ' Any matching row counts as a duplicate.
        If dt.Rows.Count <> 0 Then
            EmrfDupCheck = True
        Else
            EmrfDupCheck = False
        End If

        dt.Dispose()
    End Function

    '-- 초기화 버튼 클릭
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        '-- 폼 클리어
        FormClear()

        '-- 다시 로컬톡 EMR리스트 로드
        LocalEMRListLoad(sprLocalList)
    End Sub

    '-- 폼 클리어
    Private Sub FormClear()
        Dim i As Integer

        ' Only the check box in column 0 is cleared; the rows of the server list stay in place.
        With sprServerlist.Sheets(0)
            If .RowCount > 0 Then
                For i = 0 To .RowCount - 1
                    .Cells(i, 0).Value = False
                Next
            End If
        End With

        ' Setting RowCount to zero empties the download queue.
        With sprDownloadlist.Sheets(0)
            .RowCount = 0
        End With
    End Sub

    '-- 기존 서식 삭제 버튼 클릭
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        '-- 지정한 서식 삭제
        FormDelete()

        '-- 로컬톡 EMR 리스트 로드
        LocalEMRListLoad(sprLocalList)
    End Sub

    '-- 폼 삭제
    Private Sub FormDelete()
        Dim strSQL As String = ""
        Dim Row As Integer
        Dim mrfCode As String
        Dim mrfName As String

        With sprLocalList.Sheets(0)
            ' The form to delete is whichever row is active in the local list.
            Row = .ActiveRowIndex

            mrfCode = .Cells(Row, .Columns("서식코드").Index).Value
            mrfName = .Cells(Row, .Columns("서식명칭").Index).Value
        End With

        If Trim(mrfCode) = "" Then
            modCommon.Msg("서식코드를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Trim(mrfName) = "" Then
            modCommon.Msg("서식명칭을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The code is padded the same way as when forms are downloaded, so the DELETE matches
        ' stored codes.
        If IsNumeric(mrfCode) = True Then
            mrfCode = Format(Val(mrfCode), "0000000000")
        End If

        ' Answering No leaves the database untouched.
        If modCommon.Msg(mrfName & "(" & mrfCode & ")를(을) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        ' All mrform rows with this code are removed.
        strSQL = " DELETE FROM mrform "
        strSQL = strSQL & " WHERE mrf_code = '" & MySqlHelper.EscapeString(mrfCode) & "' "
        modCommon.My_EXECUTE(myCon, strSQL, "emr")

        FormClear()
    End Sub

    '-- 로컬 서식 정렬
    Private Sub sprLocalList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprLocalList.CellClick
        ' Sorting happens only when the list has rows and the click is a left click on a column
        ' header.
        If Not (sprLocalList.Sheets(0).RowCount = 0 Or e.Row < 0) Then
            If e.Button() = MouseButtons.Left And e.ColumnHeader = True Then
                '-- 해당 컬럼의 데이터 정렬
                SpreadSort(sender, e)
            End If
        End If
    End Sub

    '-- 서버 서식 클릭
    Private Sub sprServerlist_CellClick(sender As Object, e As CellClickEventArgs) Handles sprServerlist.CellClick
        Dim f As Integer

        If e.Row < 0 Then Exit Sub

        With sprServerlist.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            If e.Button() = MouseButtons.Left Then
                If e.ColumnHeader = True And e.Column = 0 Then
                    With sprServerlist.Sheets(0)
                        ' The header's Tag records the toggle state: 1 means all rows are checked,
                        ' so a click clears them. Any other value, including an unset Tag on the
                        ' first click, checks all rows.
                        If .Columns(e.Column).Tag = 1 Then
                            For f = 0 To .RowCount - 1
                                .Cells(f, e.Column).Value = False
                            Next
                            .Columns(e.Column).Tag = 0
                        Else
                            For f = 0 To .RowCount - 1
                                .Cells(f, e.Column).Value = True
                            Next
                            .Columns(e.Column).Tag = 1
                        End If
                    End With
                ElseIf e.ColumnHeader = True And (e.Column = 1 Or e.Column = 2 Or e.Column = 3 Or e.Column = 4) Then
                    '-- 해당 컬럼의 데이터 정렬
                    SpreadSort(sender, e)
                ElseIf e.Column = .Columns("미리보기").Index Then
                    '-- 서식 미리보기 로드
                    With sprServerlist.Sheets(0)
                        '-- 폼 서스펜드 레이아웃 스타트
                        SuspendLayout()
                        ' The preview draws the clicked server form into sprList from the server
                        ' connection, then makes that grid read-only. SuspendLayout and
                        ' ResumeLayout around the call avoid repainting the form while it is
                        ' built.
                        FormDisplay(True, sprList, e.Row, .Cells(e.Row, .Columns("서식명칭").Index).Value, svCon, "")
                        sprList.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
                        '-- 폼 서스펜드 레이아웃 종료
                        ResumeLayout()
                    End With
                End If
            ElseIf e.Button() = MouseButtons.Right Then
                ' Right-clicking the name header opens the free-text search box. Other headers
                ' open SprSearchShow with that column's header text.
                If e.ColumnHeader = True Then
                    If e.Column = .Columns("서식명칭").Index Then
                        txtSearch.Visible = True
                        txtSearch.Focus()
                    Else
                        Call modCommon.SprSearchShow(sprServerlist, 0, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
                    End If
                Else
                    ' The clicked cell is made active before the context menu opens, so menu
                    ' actions apply to that row.
                    .SetActiveCell(e.Row, e.Column)
                    Cms.Show(MousePosition)
                End If
            End If
        End With
    End Sub

    '-- 서버 서식 더블클릭
    Private Sub sprServerlist_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprServerlist.CellDoubleClick
        ' Double-clicks on headers are ignored, so only data rows are queued.
        If e.ColumnHeader = True Then
            Exit Sub
        End If

        With sprServerlist.Sheets(0)
            '-- 목록에 추가
            Dim Row As Integer = e.Row
            FormAdd(Row)
        End With
    End Sub

    '-- 다운로드 목록에 목록 추가
    Private Sub FormAdd(ByVal Row As Integer, Optional ByVal Bunryu As Boolean = False)
        Dim i As Integer
        Dim mrfName As String
        Dim mrfLClass As String
        Dim mrfMClass As String
        Dim mrfSClass As String

        ' Bunryu chooses the source grid. The classification grid names its class columns LClass,
        ' MClass and SClass instead of the Korean names.
        If Bunryu = False Then
            With sprServerlist.Sheets(0)
                mrfName = .GetText(Row, .Columns("서식명칭").Index)
                mrfLClass = .GetText(Row, .Columns("대분류").Index)
                mrfMClass = .GetText(Row, .Columns("중분류").Index)
                mrfSClass = .GetText(Row, .Columns("소분류").Index)
            End With
        Else
            With sprServerlistBunryu.Sheets(0)
                mrfName = .GetText(Row, .Columns("서식명칭").Index)
                mrfLClass = .GetText(Row, .Columns("LClass").Index)
                mrfMClass = .GetText(Row, .Columns("MClass").Index)
                mrfSClass = .GetText(Row, .Columns("SClass").Index)
            End With
        End If

        If Trim(mrfName) = "" Then
            Exit Sub
        End If

        With sprDownloadlist.Sheets(0)

            ' A form counts as already queued when its name and all three classes match the
            ' original values of a queued row, ignoring case. Edits to the new name or classes do
            ' not affect this check.
            For i = 0 To .RowCount - 1
                If UCase(mrfName) = UCase(.Cells(i, .Columns("기존서식명칭").Index).Value) And
                        (UCase(mrfLClass) = UCase(.Cells(i, .Columns("기존대분류").Index).Value)) And
                        (UCase(mrfMClass) = UCase(.Cells(i, .Columns("기존중분류").Index).Value)) And
                        (UCase(mrfSClass) = UCase(.Cells(i, .Columns("기존소분류").Index).Value)) Then
                    Exit Sub
                End If
            Next

            ' The active row is passed on, but InsertRow always appends at the end of the list.
            Row = .ActiveRowIndex
            InsertRow(Row, mrfName, mrfLClass, mrfMClass, mrfSClass)
        End With
    End Sub

    '-- 다운로드 목록에 Row 추가
    Private Sub InsertRow(ByVal Row As Integer, ByVal mrfName As String, ByVal mrfLClass As String,
                          ByVal mrfMClass As String, ByVal mrfSClass As String)
        Dim i As Integer
        Dim T As Integer
        Dim mrfCode As String
        Dim mrfCodeArr() As String
        Dim mrfCodeMaxVal As String
        Dim Cnt As Integer

        With sprDownloadlist.Sheets(0)
            ' The queue grows by one row at the end.
            Row = .RowCount
            .RowCount = Row + 1
            ' If the first cell of that new row already holds a value, one more row is added after
            ' it and used instead.
            If Trim("" & .Cells(Row, 0).Value) <> "" Then
                Row = Row + 1
                .AddRows(Row, 1)
            End If

            ' The first queued row takes the next free code from the database. Later rows take one
            ' more than the largest code in the list, e.g. codes 9000000005 and 9000000007 give
            ' 9000000008, so codes stay unique within a batch.
            If .RowCount = 1 Then
                mrfCode = MaxMrfCodeSeek()
            Else
                For i = 0 To Row - 1
                    ReDim Preserve mrfCodeArr(i)
                    mrfCodeArr(i) = .Cells(i, .Columns("서식코드").Index).Value
                    Cnt = Cnt + 1
                Next

                If Cnt > 0 Then
                    ReDim Preserve mrfCodeArr(Cnt - 1)

                    mrfCodeMaxVal = "0"

                    For T = 0 To Cnt - 1
                        ' Codes are compared with Val, so numeric order is used even if a code was
                        ' typed without padding.
                        If Val(mrfCodeArr(T)) > Val(mrfCodeMaxVal) Then
                            mrfCodeMaxVal = mrfCodeArr(T)
                        End If
                    Next

                    mrfCode = Format(Val(mrfCodeMaxVal) + 1, "0000000000")
                Else
                    mrfCode = ""
                End If
            End If

            .Cells(Row, .Columns("서식명칭").Index).Value = mrfName
            .Cells(Row, .Columns("서식코드").Index).Value = mrfCode
            .Cells(Row, .Columns("기존서식명칭").Index).Value = mrfName
            .Cells(Row, .Columns("기존대분류").Index).Value = mrfLClass
            .Cells(Row, .Columns("기존중분류").Index).Value = mrfMClass
            .Cells(Row, .Columns("기존소분류").Index).Value = mrfSClass
            .SetActiveCell(Row, 0)
        End With
    End Sub

    '-- 신규 서식코드 조회
    Private Function MaxMrfCodeSeek() As String
        Dim strSQL As String
        Dim dt As DataTable

        ' Only codes starting with '9' are considered. Because codes are ten-digit strings,
        ' sorting them as text in descending order puts the numerically largest first.
        strSQL = " SELECT mrf_code FROM mrform WHERE LEFT(mrf_code, 1) = '9' ORDER BY mrf_code DESC LIMIT 1 "
        dt = modCommon.My_SELECT(myCon, strSQL, "emr")

        If dt.Rows.Count = 0 Then
            ' With no such code yet, numbering starts at 9000000001.
            MaxMrfCodeSeek = "9000000001"
        Else
            If String.IsNullOrEmpty(dt.Rows(0)("mrf_code")) Then
                MaxMrfCodeSeek = "9000000001"
            Else
                ' The string code is converted to a number for the addition, e.g. "9000000123"
                ' gives 9000000124, which is then padded back to ten digits.
                MaxMrfCodeSeek = dt.Rows(0)("mrf_code") + 1
                MaxMrfCodeSeek = Format(Val(MaxMrfCodeSeek), "0000000000")
            End If

            ' The only overflow case is "9999999999", which gives 10000000000 (eleven digits);
            ' taking the left ten characters yields "1000000000".
            If MaxMrfCodeSeek.Length > 10 Then
                '-- 길이가 넘는 경우 앞에서부터 10자리 리턴
                MaxMrfCodeSeek = Microsoft.VisualBasic.Left(MaxMrfCodeSeek, 10)
            End If
        End If

        dt.Dispose()
        dt = Nothing
    End Function

    '-- 다운로드 목록의 분류 컬럼 클릭 시 분류 콤보를 설정한다.
    Private Sub sprDownloadlist_CellClick(sender As Object, e As CellClickEventArgs) Handles sprDownloadlist.CellClick
        Dim R As Integer
        Dim C As Integer
        Dim LClass As String = ""
        Dim MClass As String = ""

        R = e.Row
        C = e.Column

        If e.Button = MouseButtons.Left Then
            With sprDownloadlist.Sheets(0)
                If .RowCount = 0 Then Exit Sub
                LClass = .Cells(R, .Columns("대분류").Index).Text
                MClass = .Cells(R, .Columns("중분류").Index).Text
                ' Each classification column gets a combo built from its parent level: the large
                ' class has none, the middle class uses the row's large class, and the small class
                ' uses both. ChrW(1) fills the parent arguments that do not apply.
                Select Case C
                    Case .Columns("대분류").Index
                        ServerBaseComboSet2(sprDownloadlist, R, C, False, Nothing, ChrW(1), ChrW(1))
                    Case .Columns("중분류").Index
                        ServerBaseComboSet2(sprDownloadlist, R, C, False, Nothing, LClass, ChrW(1))
                    Case .Columns("소분류").Index
                        ServerBaseComboSet2(sprDownloadlist, R, C, False, Nothing, LClass, MClass)
                End Select
            End With
        End If
    End Sub

    '-- 다운로드 목록 삭제
    Private Sub sprDownloadlist_KeyDown(sender As Object, e As KeyEventArgs) Handles sprDownloadlist.KeyDown
        Dim R As Integer
        With sprDownloadlist.Sheets(0)
            If .RowCount <= 0 Then Exit Sub
            R = .ActiveRowIndex
            Select Case e.KeyCode
                Case Keys.Delete
                    ' Delete removes the active queued row. Other rows keep their codes, and later
                    ' rows are still numbered from the largest code left in the list.
                    .RemoveRows(R, 1)
            End Select
        End With
    End Sub
End Class
