' Lets the user stage EMR forms from a local list into an upload grid, give each a name and a
' three-level class, and write them into the svmrform table on a MySQL/MariaDB server. Load opens
' the shared connection in svCon and fills the local and server grids; every server query, the
' settings form and the delete reuse that connection, and FormClosed closes it. Rows reach the
' upload grid through FormAdd or UploadFormBatchAdd, both of which append through InsertRow.
' cmdUpload_Click first checks every staged row, then passes each row in order to
' EMRUploadToServer, and reloads the server list at the end.
Option Strict Off
Option Explicit On

Imports System.IO

Public Class FrmServerEMRUpload

    ''' <summary>
    ''' Connection shared by all server work on this form and handed to FrmServerEMRBases; it lives
    ''' from Load until FormClosed.
    ''' </summary>
    Friend svCon As MySql.Data.MySqlClient.MySqlConnection

    '로컬 => 중앙서버로 업로드

    Private Sub FrmServerEMRUpload_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Skipped when no connection was ever assigned, so closing still works if the connect step
        ' left it empty.
        If svCon IsNot Nothing Then
            svCon.Close()
            svCon.Dispose()
        End If

    End Sub

    Private Sub FrmServerEMRUpload_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Must run first: the server list load below, uploads, duplicate checks, deletes and class
        ' combos all use svCon.
        ServerConnectMariaDB(svCon, "", "3106", "")

        LocalEMRListLoad(sprLocalList)

        ServerMRFormListLoad(sprServerlist, svCon, "", False)

        pelnodexModComSpread.modComSpread.SpreadSetCursor(Me, True)

        ' This shared handler does the work for server-grid buttons; the local ButtonClicked
        ' handler further down is empty.
        AddHandler sprServerlist.ButtonClicked, AddressOf pelnodexModComSpread.modComSpread.sNode_ButtonClickedEvent

    End Sub

#Region "General Method"
    ''' <summary>
    ''' Unchecks every box in column 0 of the local list and empties the upload grid; used after a
    ''' full upload and by Cancel.
    ''' </summary>
    Private Sub FormClear()

        Dim sSheet As FarPoint.Win.Spread.SheetView

        sSheet = sprLocalList.Sheets(0)
        If sSheet.RowCount > 0 Then
            For i As Integer = 0 To sSheet.RowCount - 1
                sSheet.Cells(i, 0).Value = False
            Next
        End If
        sSheet = Nothing

        sprUploadlist.Sheets(0).RowCount = 0

    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string so concatenation never fails, and quote characters are
    ''' escaped so the value can sit inside a single-quoted SQL literal.
    ''' </summary>
    Private Function EscapeSql(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function
#End Region

#Region "Method Button"

    Private Sub cmdUpload_Click(sender As Object, e As EventArgs) Handles cmdUpload.Click

        Dim sSheet As FarPoint.Win.Spread.SheetView

        ' An empty local list stops the upload before the staged grid is looked at.
        If sprLocalList.Sheets(0).RowCount = 0 Then
            pelnodexModCommon.modCommon.Msg("업로드할 서식이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sSheet = sprUploadlist.Sheets(0)

        If sSheet.RowCount = 0 Then
            pelnodexModCommon.modCommon.Msg("업로드할 서식이 선택되지 않았습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim mrfName As String
        Dim mrfCode As String
        Dim mrfOriginalName As String

        Dim sLclass As String = ""
        Dim sMclass As String = ""
        Dim sSclass As String = ""

        ' First pass only validates. Because it covers every row before anything is written, a
        ' blank name, a flagged character or a server duplicate in any row stops the run with
        ' nothing uploaded.
        For i As Integer = 0 To sSheet.RowCount - 1

            mrfName = sSheet.Cells(i, sSheet.Columns("서식명칭").Index).Value
            mrfCode = sSheet.Cells(i, sSheet.Columns("서식코드").Index).Value

            sLclass = sSheet.Cells(i, sSheet.Columns("대분류").Index).Value
            sMclass = sSheet.Cells(i, sSheet.Columns("중분류").Index).Value
            sSclass = sSheet.Cells(i, sSheet.Columns("소분류").Index).Value

            If Trim(mrfName) = "" Then pelnodexModCommon.modCommon.Msg("서식명칭이 지정되지 않은 서식이 있습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "") : Exit Sub

            If CheckSpecialText(mrfName) = True Then pelnodexModCommon.modCommon.Msg("|\?*<"":>/ 의 특수문자는 제외하고 서식명칭을 지정해주세요.", MessageBoxButtons.OK, 1, "") : Exit Sub

            ' A duplicate means a server row with the same name and the same three classes; the
            ' same name under other classes passes.
            If ServerEmrfDupCheck(mrfName, sLclass, sMclass, sSclass) Then pelnodexModCommon.modCommon.Msg("서버에 동일한 분류로 서식이름이 (" & mrfName & ")인 서식이 있습니다. 이름을 변경해주세요.", MessageBoxButtons.OK, 1, "") : Exit Sub

        Next

        Dim lTotalRow As Integer = sSheet.RowCount

        Dim cntUpLoad As Integer

        ' Second pass uploads in grid order; rows are not re-validated here.
        For i As Integer = 0 To sSheet.RowCount - 1

            mrfName = sSheet.Cells(i, sSheet.Columns("서식명칭").Index).Value
            mrfCode = sSheet.Cells(i, sSheet.Columns("서식코드").Index).Value
            ' The 기존서식명칭 column keeps the name the row was staged with, so a row the user renamed
            ' can still be found locally.
            mrfOriginalName = sSheet.Cells(i, sSheet.Columns("기존서식명칭").Index).Value

            sLclass = sSheet.Cells(i, sSheet.Columns("대분류").Index).Value
            sMclass = sSheet.Cells(i, sSheet.Columns("중분류").Index).Value
            sSclass = sSheet.Cells(i, sSheet.Columns("소분류").Index).Value

            cntUpLoad += 1

            lblInfo.Text = mrfName & " 을(를) 업로드 중입니다. "

            ' On failure the rows before this one are already on the server. The jump skips the
            ' success message and FormClear so the staged list stays for a retry.
            If EMRUploadToServer(mrfCode, mrfName, mrfOriginalName, sLclass, sMclass, sSclass) = False Then
                pelnodexModCommon.modCommon.Msg("정상적으로 업로드되지 않은 (" & mrfName & ")서식과 그 다음 서식부터는 확인하여 다시 업로드 진행해주세요.", MessageBoxButtons.OK, 1, "")
                GoTo cmdExit
            End If

            ' Progress as a whole percent. With 3 rows: CInt(1/3*100)=33, then CInt(66.67)=67,
            ' then 100.
            Bar.Value = CInt(cntUpLoad / lTotalRow * 100)

        Next

        pelnodexModCommon.modCommon.Msg("서식이 정상적으로 업로드되었습니다.", MessageBoxButtons.OK, 1, "")

        sSheet = Nothing
        FormClear()

' Reached after both success and failure: resets the label and bar, then reloads the server grid
' so it shows what was written.
cmdExit:
        lblInfo.Text = ""
        Bar.Value = 0

        ServerMRFormListLoad(sprServerlist, svCon, "", False)

    End Sub

    ''' <summary>
    ''' Loads the local form by code and original name, writes its FSS and XML to temp files, lets
    ''' XmlPropertyUpload rebuild the XML, then stores name, classes, file blob, XML text and etc3
    ''' in one REPLACE INTO. It returns False only when the local model has no file; otherwise it
    ''' returns True.
    ''' </summary>
    Private Function EMRUploadToServer(mrfCode As String, mrfName As String, mrfOriginalName As String, LClass As String, MClass As String, SClass As String) As Boolean

        Dim sSheet As FarPoint.Win.Spread.SheetView

        sSheet = sprUploadlist.Sheets(0)

        Dim wInMRfInfo As pelnodexModCommon.MRFormModel

        ' Matching on the original name instead of the edited one lets a renamed row still resolve
        ' to its local record.
        wInMRfInfo = pelnodexModCommon.MRFormData.GetModel(mrfCode, "*", String.Format("And mrf_name = '{0}' ", EscapeSql(mrfOriginalName)))

        If wInMRfInfo.file Is Nothing Then
            Return False
        End If

        'FSS파일 생성
        pelnodexModCommon.EMRFormData.FssFileCreate(wInMRfInfo.file, mrfCode, wInMRfInfo.etc3)

        Dim tmpXmlFileName As String

        ' The returned path is the temp XML that is read back below and deleted at the end.
        tmpXmlFileName = pelnodexModCommon.EMRFormData.XmlFileCreate(mrfCode, wInMRfInfo.xml)

        If System.IO.File.Exists(tmpXmlFileName) = True Then

            '속성 파일 재구성
            tmpXmlFileName = XmlPropertyUpload(mrfCode, tmpXmlFileName, sprAttribute, False, svCon)

        End If

        rtxtXml.Text = ""
        ' The rich text box serves only to read the XML file into a string for the insert.
        rtxtXml.LoadFile(tmpXmlFileName, RichTextBoxStreamType.PlainText)

        Dim sSql As String

        ' REPLACE INTO deletes any existing row that collides on a primary or unique key and
        ' inserts the new one, so a re-upload overwrites instead of failing.
        sSql = " REPLACE INTO svmrform ( mrf_formname, mrf_lclass, mrf_mclass, mrf_sclass, mrf_file, mrf_xml, mrf_etc3 ) VALUES "
        ' Blob_To_Str output is placed without quotes, so it has to produce a complete SQL literal
        ' by itself.
        sSql = sSql + " ('" & EscapeSql(mrfName) & "', '" & EscapeSql(LClass) & "', '" & EscapeSql(MClass) & "', '" & EscapeSql(SClass) & "', " & pelnodexModCommon.modCommon.Blob_To_Str(wInMRfInfo.file) & ", '" & EscapeSql(rtxtXml.Text) & "', '" & EscapeSql(wInMRfInfo.etc3) & "' ) "
        pelnodexModCommon.modCommon.My_EXECUTE(svCon, sSql, "svemrform")

        ' Removes the temp XML once its text is in the statement.
        DeleteFiles(New String() {tmpXmlFileName})

        sSheet = Nothing
        Return True


    End Function

    '서버 서식 리스트에 같은 "분류"에 같은 FormName이 같은것 있는지 확인
    Private Function ServerEmrfDupCheck(FormName As String, LClass As String, MClass As String, SClass As String) As Boolean

        ' Returns True when at least one server row matches the name and all three classes
        ' exactly; the table is disposed before returning.
        Dim sSelect As String
        Dim rsCheck As DataTable
        Dim isDup As Boolean

        sSelect = " SELECT * FROM svmrform WHERE mrf_formname = '" & EscapeSql(FormName) & "' "
        sSelect = sSelect + " AND mrf_lclass = '" & EscapeSql(LClass) & "' AND mrf_mclass = '" & EscapeSql(MClass) & "' AND mrf_sclass = '" & EscapeSql(SClass) & "' "
        rsCheck = pelnodexModCommon.modCommon.My_SELECT(svCon, sSelect, "svemrform")

        If rsCheck.Rows.Count > 0 Then isDup = True Else isDup = False

        rsCheck.Dispose()

        Return isDup

    End Function


#End Region

#Region "Local Spread"

    Private Sub sprLocalList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLocalList.CellClick

        Dim i As Integer

        If e.Row < 0 Then Exit Sub

        Dim sSheet As FarPoint.Win.Spread.SheetView

        sSheet = sprLocalList.Sheets(0)

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' A left click on the column 0 header toggles every checkbox. The column Tag remembers
            ' the last state: 1 means all were checked, so the next click clears them all.
            If e.ColumnHeader And e.Column = 0 Then
                Dim sgSheet As FarPoint.Win.Spread.SheetView
                sgSheet = sprLocalList.Sheets(0)
                '전체 선택
                If sgSheet.Columns(e.Column).Tag = 1 Then
                    For i = 0 To sgSheet.RowCount - 1
                        sgSheet.Cells(i, e.Column).Value = False
                    Next
                    sgSheet.Columns(e.Column).Tag = 0
                Else
                    For i = 0 To sgSheet.RowCount - 1
                        sgSheet.Cells(i, e.Column).Value = True
                    Next
                    sgSheet.Columns(e.Column).Tag = 1
                End If
                sgSheet = Nothing
            ElseIf e.ColumnHeader And (e.Column = 1 Or e.Column = 2) Then
                ' Header clicks on columns 1 and 2 sort the list.
                pelnodexModComSpread.modComSpread.SpreadSort(sender, e)
            ElseIf e.Column = sSheet.Columns("미리보기").Index Then

                Dim mSheet As FarPoint.Win.Spread.SheetView

                mSheet = sprLocalList.Sheets(0)

                ' Layout is suspended while the preview grid is rebuilt, then sprList is made
                ' read-only so the preview cannot be edited.
                Me.SuspendLayout()
                '서식미리보기
                FormDisplay(False, sprList, e.Row, mSheet.Cells(e.Row, mSheet.Columns("서식명칭").Index).Value, svCon, mSheet.Cells(e.Row, mSheet.Columns("서식코드").Index).Value)
                sprList.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
                Me.ResumeLayout()

                mSheet = Nothing

            End If


        ElseIf e.Button = System.Windows.Forms.MouseButtons.Right Then

            ' A right click on a header opens the search for that column. On a cell, it makes the
            ' clicked cell active first so the context menu works on it.
            If e.ColumnHeader Then
                pelnodexModCommon.modCommon.SprSearchShow(sprLocalList, 0, e.Column, sSheet.ColumnHeader.Cells(0, e.Column).Text)
            Else
                sSheet.SetActiveCell(e.Row, e.Column)
                Cms.Show(MousePosition)
            End If

        End If

        sSheet = Nothing

    End Sub

    Private Sub sprLocalList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLocalList.CellDoubleClick

        Dim sSheet As FarPoint.Win.Spread.SheetView
        Dim wRow As Integer
        sSheet = sprLocalList.Sheets(0)

        wRow = e.Row

        ' A double-click stages the clicked row for upload.
        FormAdd(wRow)

    End Sub

    ''' <summary>
    ''' Stages one local row: rows with a blank name are ignored, and a row already staged is left
    ''' alone.
    ''' </summary>
    Private Sub FormAdd(Row As Integer)
        Dim mrfName As String
        Dim mrfCode As String
        Dim cRow As Integer
        Dim sSheet As FarPoint.Win.Spread.SheetView
        sSheet = sprLocalList.Sheets(0)

        mrfName = sSheet.GetText(Row, sSheet.Columns("서식명칭").Index)
        mrfCode = sSheet.GetText(Row, sSheet.Columns("서식코드").Index)

        sSheet = Nothing

        If Trim(mrfName) <> "" Then
            sSheet = sprUploadlist.Sheets(0)

            For i As Integer = 0 To sSheet.RowCount - 1
                ' The duplicate test is case-insensitive and compares name and code together,
                ' using the original name column.
                If UCase(mrfName) = UCase(sSheet.Cells(i, sSheet.Columns("기존서식명칭").Index).Value) And UCase(mrfCode) = UCase(sSheet.Cells(i, sSheet.Columns("서식코드").Index).Value) Then
                    Exit Sub
                End If
            Next

            ' InsertRow overwrites this index and always appends at the end.
            cRow = sSheet.ActiveRowIndex

            InsertRow(cRow, mrfName, mrfCode)

            sSheet = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Appends a staged row. Row is reset to the old RowCount and the count grows by one, so with 2
    ''' rows the new row is index 2. The name goes into both 서식명칭 (editable) and 기존서식명칭 (kept for
    ''' the local lookup at upload time).
    ''' </summary>
    Private Sub InsertRow(Row As Integer, mrfName As String, mrfCode As String)
        Dim mSheet As FarPoint.Win.Spread.SheetView
        mSheet = sprUploadlist.Sheets(0)

        Row = mSheet.RowCount
        mSheet.RowCount = Row + 1

        ' If the new last row already holds text in column 0, one more row is added after it and
        ' filled instead.
        If Trim(mSheet.Cells(Row, 0).Value & "") <> "" Then
            Row = Row + 1
            mSheet.AddRows(Row, 1)
        End If

        mSheet.Cells(Row, mSheet.Columns("서식명칭").Index).Value = mrfName
        mSheet.Cells(Row, mSheet.Columns("서식코드").Index).Value = mrfCode
        mSheet.Cells(Row, mSheet.Columns("기존서식명칭").Index).Value = mrfName

        mSheet.SetActiveCell(Row, 0)
        mSheet = Nothing

    End Sub

    '서식 일괄 전송
    Private Sub UploadFormBatchAdd(Gubun As String)

        Dim sSheet As FarPoint.Win.Spread.SheetView
        Dim mrfName As String
        Dim mrfCode As String
        Dim IsTrue As Boolean
        sSheet = sprLocalList.Sheets(0)

        For i As Integer = 0 To sSheet.RowCount - 1

            IsTrue = False

            If Gubun = "0" Then
                '선택 전송
                If sSheet.Cells(i, 0).Value = True Then
                    mrfName = sSheet.GetText(i, sSheet.Columns("서식명칭").Index)
                    mrfCode = sSheet.GetText(i, sSheet.Columns("서식코드").Index)

                    Dim mSheet As FarPoint.Win.Spread.SheetView

                    mSheet = sprUploadlist.Sheets(0)

                    For j As Integer = 0 To mSheet.RowCount - 1
                        If UCase(mrfName) = UCase(mSheet.Cells(j, mSheet.Columns("기존서식명칭").Index).Value) And UCase(mrfCode) = UCase(mSheet.Cells(j, mSheet.Columns("서식코드").Index).Value) Then
                            IsTrue = True
                            Exit For
                        End If
                    Next

                    mSheet = Nothing

                    If IsTrue = False Then
                        InsertRow(i, mrfName, mrfCode)
                    End If
                End If
            Else
                '모두 전송
                mrfName = sSheet.GetText(i, sSheet.Columns("서식명칭").Index)
                mrfCode = sSheet.GetText(i, sSheet.Columns("서식코드").Index)

                Dim mSheet As FarPoint.Win.Spread.SheetView

                mSheet = sprUploadlist.Sheets(0)
                For j As Integer = 0 To mSheet.RowCount - 1
                    If UCase(mrfName) = UCase(mSheet.Cells(j, mSheet.Columns("기존서식명칭").Index).Value) And UCase(mrfCode) = UCase(mSheet.Cells(j, mSheet.Columns("서식코드").Index).Value) Then
                        IsTrue = True
                        Exit For
                    End If
                Next
                mSheet = Nothing

                If IsTrue = False Then
                    InsertRow(i, mrfName, mrfCode)
                End If
            End If

        Next
        sSheet = Nothing

    End Sub

    Private Sub 선택이동_Click(sender As Object, e As EventArgs) Handles 선택이동.Click
        ' Stages only the checked rows.
        UploadFormBatchAdd("0")
    End Sub

    Private Sub 모두이동_Click(sender As Object, e As EventArgs) Handles 모두이동.Click
        ' Stages all rows in the local list.
        UploadFormBatchAdd("1")
    End Sub


    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        Me.Close()

    End Sub

#End Region

#Region "Server Spread"

    ''' <summary>
    ''' Does nothing; the handler added in Load handles these clicks.
    ''' </summary>
    Private Sub sprServerlist_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprServerlist.ButtonClicked

    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        Dim sSheet As FarPoint.Win.Spread.SheetView
        sSheet = sprServerlist.Sheets(0)

        ' An empty or unset name in the active row stops the delete with no prompt.
        If sSheet.Cells(sSheet.ActiveRowIndex, sSheet.Columns("서식명칭").Index).Value = "" Then
            Exit Sub
        End If

        Dim mrfName As String

        mrfName = sSheet.Cells(sSheet.ActiveRowIndex, sSheet.Columns("서식명칭").Index).Value

        If pelnodexModCommon.modCommon.Msg(mrfName & " 서식을 삭제하겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Dim sSql As String
        ' The delete matches the name and the row's classes, so a form of the same name
        ' under other classes stays.
        sSql = " DELETE FROM svmrform WHERE mrf_formname = '" & EscapeSql(mrfName) & "' "
        ' Appending "" turns unset class cells into empty strings before escaping, so those rows
        ' match empty class values.
        sSql = sSql + " AND mrf_lclass = '" & EscapeSql(sSheet.Cells(sSheet.ActiveRowIndex, sSheet.Columns("LClass").Index).Value & "") & "' AND mrf_mclass = '" & EscapeSql(sSheet.Cells(sSheet.ActiveRowIndex, sSheet.Columns("MClass").Index).Value & "") & "' AND mrf_sclass = '" & EscapeSql(sSheet.Cells(sSheet.ActiveRowIndex, sSheet.Columns("SClass").Index).Value & "") & "' "
        pelnodexModCommon.modCommon.My_EXECUTE(svCon, sSql, "svemrform")

        ' Reloads the grid so the deleted form disappears.
        ServerMRFormListLoad(sprServerlist, svCon, "", False)
        sSheet = Nothing

    End Sub

#End Region

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Clears the checkboxes and all staged rows; the server is not touched.
        FormClear()
    End Sub

    Private Sub BtnSetting_Click(sender As Object, e As EventArgs) Handles BtnSetting.Click
        Dim newFrm As New FrmServerEMRBases
        ' The settings dialog works on this form's open connection rather than opening its own.
        newFrm.svCon = svCon
        newFrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' A left click on a class cell fills that cell's combo from the server, filtered by the row's
    ''' parent classes. For example, a click on 소분류 passes the row's 대분류 and 중분류, and ChrW(1) stands
    ''' in for any parent level the column does not use.
    ''' </summary>
    Private Sub sprUploadlist_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprUploadlist.CellClick
        Dim Row As Integer = e.Row
        Dim Col As Integer = e.Column

        Dim mLClass As String = ""
        Dim mMClass As String = ""

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim sSheet As FarPoint.Win.Spread.SheetView
            sSheet = sprUploadlist.Sheets(0)

            ' With no staged rows there is no cell to read, so the click is ignored.
            If sSheet.RowCount = 0 Then Exit Sub

            ' The parent class values are read before the Select so each case can pass the ones it
            ' needs.
            mLClass = sSheet.Cells(Row, sSheet.Columns("대분류").Index).Text
            mMClass = sSheet.Cells(Row, sSheet.Columns("중분류").Index).Text

            Select Case Col
                '대분류 ComboSet
                Case sSheet.Columns("대분류").Index
                    ServerBaseComboSet2(sprUploadlist, Row, Col, True, svCon, ChrW(1), ChrW(1))
                Case sSheet.Columns("중분류").Index
                    ServerBaseComboSet2(sprUploadlist, Row, Col, True, svCon, mLClass, ChrW(1))

                Case sSheet.Columns("소분류").Index
                    ServerBaseComboSet2(sprUploadlist, Row, Col, True, svCon, mLClass, mMClass)
            End Select

            sSheet = Nothing
        End If

    End Sub

    Private Sub sprUploadlist_KeyDown(sender As Object, e As KeyEventArgs) Handles sprUploadlist.KeyDown

        Dim sSheet As FarPoint.Win.Spread.SheetView
        Dim mRow As Integer

        sSheet = sprUploadlist.Sheets(0)

        If sSheet.RowCount > 0 Then
            mRow = sSheet.ActiveRowIndex

            Select Case e.KeyCode
                Case Keys.Delete
                    ' The Delete key removes the active row from the staged list only; nothing on
                    ' the server changes.
                    sSheet.RemoveRows(mRow, 1)

            End Select

        End If

        sSheet = Nothing

    End Sub
End Class
