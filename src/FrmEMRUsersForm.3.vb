' Event handlers and loaders for a screen that links EMR forms (emrusersform rows) to users, built
' around the sprUsers user grid with four sheets, the sprList form grid and sprUserList. The
' tabUser tab decides which sprUsers sheets are visible and what a double-click on a user row
' does. The tabList tab decides whether save and delete act on one user or in batch. A
' double-click either loads a user's forms into sprList through userFormsLoad or passes the user
' to userAdd, and 일괄추가 replays that double-click for the selected rows. Handlers for tab and sheet
' changes do nothing until FormLoadChk is true.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class FrmEMRUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Member fields carried in the Tag of column 1 on sprUsers sheet 2; sprUsers_CellDoubleClick
    ''' reads them back instead of cell text and ignores rows whose Tag is not this type.
    ''' </summary>
    Private Structure MemberRecord
        Dim ID As String
        Dim Name As String
        Dim Bu As String
        Dim Jinchal As String
        Dim Jungji As String
    End Structure

    Private Sub cmdDelete_Click(sender As Object, e As System.EventArgs) Handles cmdDelete.Click
        ' GetLastNonEmptyRow returns -1 when no row of the form list holds data, so only the
        ' message is shown and nothing is deleted or cleared.
        If sprList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
            Msg("추가된 서식이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If
        ' Branches on tab captions, while cmdSave_Click branches on tab index 0 and 1, so renaming
        ' or reordering the tabList tabs must keep both in step; any other caption skips the
        ' delete but still clears.
        Select Case tabList.SelectedTab.Text
            Case "단일"
                '단일
                UsersDelete(False)
            Case "일괄추가"
                '그룹
                UsersDelete(True)
        End Select
        UsersClear()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Index 0 saves for a single user and index 1 runs the batch save; the inputs are cleared
        ' afterwards even when neither branch ran.
        Select Case tabList.SelectedTabIndex
            Case 0
                usersSave()
            Case 1
                usersSaveBatch()
        End Select
        UsersClear()
    End Sub

    Private Sub sprList_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles sprList.KeyDown
        Dim iRow As Integer
        With sprList.ActiveSheet
            If .RowCount = 0 Then Exit Sub
            iRow = .ActiveRowIndex
            ' Ctrl+Up and Ctrl+Down go through the same buttons as a mouse click, so keyboard and
            ' mouse row moves share SpreadRow_UPandDown.
            If e.Control Then
                If e.KeyCode = Keys.Up Then
                    btnUp.PerformClick()
                ElseIf e.KeyCode = Keys.Down Then
                    btnDown.PerformClick()
                End If
            End If
            ' Delete is tested whatever the modifiers, so Ctrl+Delete also removes the active row;
            ' the RowCount check above keeps RemoveRows off an empty sheet.
            Select Case e.KeyCode
                Case Keys.Delete
                    .RemoveRows(iRow, 1)
            End Select
        End With
    End Sub
    Private Sub sprUsers_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprUsers.ButtonClicked
        ' Header clicks arrive with a negative row; only the checkbox in column 0 of sheet 2 is
        ' handled, with the user ID taken from column 5 and blank IDs skipped.
        If e.Row < 0 Then Exit Sub
        If sprUsers.ActiveSheetIndex <> 2 Then Exit Sub
        Dim sSheet As FarPoint.Win.Spread.SheetView = sprUsers.Sheets(2)
        Select Case e.Column
            Case 0
                Dim bChk As Boolean
                bChk = False
                If sSheet.Cells(e.Row, e.Column).Value = True Then
                    bChk = True
                End If
                Dim userId As String = Trim(sSheet.GetText(e.Row, 5))
                If Trim(userId) = "" Then Exit Sub
                subItemClicked(sprUsers, sprUsers.ActiveSheetIndex, e.Row, userId, bChk)
        End Select
        sSheet = Nothing
    End Sub


    Private Sub sprUsers_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprUsers.CellClick
        ' A left click on a column header sorts and any other button on a header opens the column
        ' search with the header text, except on sheets 2 and 3; a non-left click on a cell shows
        ' ctms only on the 사용자별 and 서식조회 sheets.
        If e.Button = MouseButtons.Left Then
            If e.ColumnHeader = True Then
                If sprUsers.ActiveSheetIndex = 2 Or sprUsers.ActiveSheetIndex = 3 Then

                Else
                    SpreadSort(sprUsers, e)
                End If
            End If
        Else
            If e.ColumnHeader = True Then
                If sprUsers.ActiveSheetIndex = 2 Or sprUsers.ActiveSheetIndex = 3 Then

                Else
                    SprSearchShow(sprUsers, sprUsers.ActiveSheetIndex, e.Column, sprUsers.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
                End If
            Else
                Select Case sprUsers.ActiveSheet.SheetName
                    Case "사용자별", "서식조회"
                        ctms.Show(MousePosition)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replays a left double-click on column 0 for each row selected in the active column, so each
    ''' selected user takes the same path as a manual double-click; on the 사용자별 sheet tabList is
    ''' switched to TabItem5 first.
    ''' </summary>
    Private Sub 일괄추가_Click(sender As Object, e As EventArgs) Handles 일괄추가.Click
        Dim spr As FarPoint.Win.Spread.SheetView = sprUsers.ActiveSheet
        For i As Integer = 0 To spr.RowCount - 1
            If spr.SheetName = "사용자별" Then
                tabList.SelectedTab = TabItem5
            End If
            If spr.IsSelected(i, spr.ActiveColumnIndex) Then
                sprUsers_CellDoubleClick(sprUsers, New FarPoint.Win.Spread.CellClickEventArgs(sprUsers.GetRootWorkbook(), i, 0, 0, 0, MouseButtons.Left, False, False))
            End If
        Next
        spr = Nothing
    End Sub


    ''' <summary>
    ''' The user fields depend on the sheet: sheet 2 reads a MemberRecord from the Tag of column 1,
    ''' sheets 0 and 1 read the text of columns 0 to 4, and sheet 3 leaves them all empty.
    ''' </summary>
    Private Sub sprUsers_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprUsers.CellDoubleClick
        Dim userId As String = "", userName As String = ""
        Dim userBuCode As String = ""
        Dim userJinchal As String = ""
        Dim userJihwi As String = ""


        If e.Row < 0 Then Exit Sub
        With sprUsers.ActiveSheet
            If sprUsers.ActiveSheetIndex = 2 Then
                If Not TypeOf .Cells(e.Row, 1).Tag Is MemberRecord Then Exit Sub
                Dim rec As MemberRecord = CType(.Cells(e.Row, 1).Tag, MemberRecord)
                userId = rec.ID
                userName = rec.Name
                userBuCode = rec.Bu
                userJinchal = rec.Jinchal + ktMyungSeek("18" + rec.Jinchal)
                userJihwi = rec.Jungji
            ElseIf sprUsers.ActiveSheetIndex = 0 Or sprUsers.ActiveSheetIndex = 1 Then
                userId = Trim(.GetText(e.Row, 0))
                userName = Trim(.GetText(e.Row, 1))
                userBuCode = .GetText(e.Row, 2)
                userJinchal = .GetText(e.Row, 3)
                userJihwi = .GetText(e.Row, 4)

            End If

            ' tabUser 0 forces tabList to 0 and loads the user's forms; tabUser 1 lets tabList
            ' choose between loading forms (0) and userAdd (1); tabUser 2 passes only the row to
            ' FormAdd, so it works without an ID, as on sheet 3.
            Select Case tabUser.SelectedTabIndex
                Case 0
                    If Trim(userId) = "" Then Exit Sub
                    tabList.SelectedTabIndex = 0
                    userFormsLoad(userId, userName)
                Case 1

                    If Trim(userId) = "" Then Exit Sub

                    Select Case tabList.SelectedTabIndex
                        Case 0
                            userFormsLoad(userId, userName)
                        Case 1
                            userAdd(userId, userName, userBuCode, userJinchal, userJihwi)
                    End Select
                Case 2
                    FormAdd(e.Row)
            End Select
        End With
    End Sub

    Private Sub tabList_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabList.SelectedTabChanged
        ' With tabUser 1 the buttons follow the active sprUsers sheet; every other tab uses the
        ' button set for 1.
        If FormLoadChk = False Then Exit Sub

        Select Case tabUser.SelectedTabIndex
            Case 1
                buttonVisible(sprUsers.ActiveSheetIndex)
            Case Else
                buttonVisible(1)
        End Select
    End Sub

    Private Sub tabUser_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabUser.SelectedTabChanged
        If FormLoadChk = False Then Exit Sub
        ' tabUser 0 shows sheet 0, 1 shows sheets 1 and 2, and 2 shows sheet 3; ListLoad then
        ' reloads the data for the chosen tab.
        Select Case tabUser.SelectedTabIndex
            Case 0
                sprUsers.Sheets(0).Visible = True
                sprUsers.Sheets(1).Visible = False
                sprUsers.Sheets(2).Visible = False
                sprUsers.Sheets(3).Visible = False

                buttonVisible(0)
            Case 1
                sprUsers.Sheets(0).Visible = False
                sprUsers.Sheets(1).Visible = True
                sprUsers.Sheets(2).Visible = True
                sprUsers.Sheets(3).Visible = False
                buttonVisible(sprUsers.ActiveSheetIndex)
            Case 2
                sprUsers.Sheets(0).Visible = False
                sprUsers.Sheets(1).Visible = False
                sprUsers.Sheets(2).Visible = False
                sprUsers.Sheets(3).Visible = True

                buttonVisible(0)
        End Select
        ListLoad()

    End Sub

    Private Sub sprUserList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprUserList.KeyDown
        Dim spr As FarPoint.Win.Spread.SheetView
        If e.KeyCode = Keys.Delete Then
            ' Delete always acts on sheet 0 of sprUserList, removing its active row.
            spr = sprUserList.Sheets(0)
            With spr
                If .RowCount = 0 Then Exit Sub
                .RemoveRows(.ActiveRowIndex, 1)
            End With
            spr = Nothing
        End If
    End Sub

    Private Sub sprUsers_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprUsers.ActiveSheetChanged
        If FormLoadChk = False Then Exit Sub
        ' Only sheet 2 is refilled on activation, through usersLoadFromBuseo.
        Select Case sprUsers.ActiveSheetIndex
            Case 2
                usersLoadFromBuseo()
            Case Else

        End Select

    End Sub
    ''' <summary>
    ''' Fills sprUsers sheet 1 with members whose user_jungji is later than today; fixed-width
    ''' yyyyMMdd text compares in the same order as the dates. IDs returned by ListID_EMRUserForms
    ''' are painted blue, and names of members with a stop date are painted red.
    ''' </summary>
    Private Sub usersLoad()


        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim userId As String, userName As String
        Dim Jungji As String, buCode As String, jinChal As String
        Dim iRow As Integer

        Dim today As String = Format(Date.Now, "yyyyMMdd")
        Dim IDL As List(Of String) = ListID_EMRUserForms()
        ' Cleared first, so an empty result leaves the sheet empty instead of showing the previous
        ' list.
        sprUsers.Sheets(1).RowCount = 0
        SQL = " SELECT user_ID, user_name, user_bu, user_jinchal, user_jungji FROM member "
        SQL += " WHERE user_jungji > '" + today + "'"
        SQL += " ORDER BY user_id ASC "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        iRow = -1
        With sprUsers.Sheets(1)
            ' Rows are sized once up front; iRow starts at -1 and is bumped before each write.
            .RowCount = dt.Rows.Count
            For Each row As DataRow In dt.Rows
                userId = Trim(row("user_ID") & "")
                userName = Trim(row("user_name") & "")
                buCode = Trim(row("user_bu") & "")
                jinChal = Trim(row("user_jinchal") & "")
                Jungji = Trim(row("user_jungji") & "")

                ' A year prefix of 9999 exceeds 9000, so that value shows blank and the check
                ' below leaves the name uncoloured.
                If Val(Strings.Left(Jungji, 4)) > 9000 Then Jungji = "" '퇴사자의 경우 퇴사일자가 99999999로 저장되면서 에러
                iRow += 1
                .Cells(iRow, 0).Value = userId
                .Cells(iRow, 1).Value = userName
                ' Department and jinchal columns show the code, a space and the looked-up name.
                .Cells(iRow, 2).Value = buCode + " " + ktMyungSeek("18" + buCode)
                .Cells(iRow, 3).Value = jinChal + " " + sebuCodeNameSeek(buCode, jinChal)

                .Cells(iRow, 4).Value = Jungji
                If IDL.Contains(userId) = True Then
                    .Cells(iRow, 0).ForeColor = Color.Blue
                End If
                If Trim(Jungji) <> "" Then
                    .Cells(iRow, 1).ForeColor = Color.Red
                End If
            Next
        End With
        dt = Nothing
    End Sub
    Private Sub btn부서별서식기초_Click(sender As Object, e As EventArgs) Handles btn부서별서식기초.Click
        Dim popup As New frmEMRUserBase
        popup.ShowDialog()
        popup.Dispose()
    End Sub

    Private Sub btn부서별서식불러오기_Click(sender As Object, e As EventArgs) Handles btn부서별서식불러오기.Click
        ' Department forms are stored under a pseudo user ID of ten zeros, an underscore and the
        ' code, so code 12 gives 0000000000_12; a code whose value falls outside 1 to 99 loads
        ' nothing.
        Dim buCode As String = cmbBuCode.SelectedValue(0) + ""
        Dim userId As String = String.Format("0000000000_{0}", buCode)
        If Val(buCode) < 1 Or Val(buCode) > 99 Then
            Exit Sub
        End If
        userFormsLoading(userId)

    End Sub

    ''' <summary>
    ''' Replaces sprList sheet 0 with the forms saved for userID in euf_seq order, one name and code
    ''' per row, and returns False with the list left empty when there are none.
    ''' </summary>
    Private Function userFormsLoading(userID As String) As Boolean

        Dim sSQL As String
        Dim rs As MySql.Data.MySqlClient.MySqlDataReader

        Dim fCode As String, fName As String

        Dim iRow As Integer

        sprList.Sheets(0).RowCount = 0

        ' userID is escaped with MySqlHelper.EscapeString before it goes into the quoted literal;
        ' a code with no match in emr.mrform yields a NULL name, which becomes an empty string.
        sSQL = String.Format("SELECT euf_mrfcode, (SELECT mrf_name FROM emr.mrform WHERE mrf_code = euf_mrfcode) mrfname FROM emrusersform 
                WHERE euf_user = '{0}' 
                ORDER BY euf_seq ASC ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(userID))

        rs = MyReader(myCon, sSQL, "emr")
        If rs.HasRows = False Then
            rs.Close()
            rs.Dispose()
            Return False
        End If
        iRow = -1
        While rs.Read
            fCode = Trim(rs("euf_mrfcode") & "")
            fName = Trim(rs("mrfname") & "")

            With sprList.Sheets(0)
                iRow = iRow + 1
                ' Rows grow ten at a time and are trimmed after the loop: with 13 forms RowCount
                ' goes 0, 10, 20 and ends at 13, the last non-empty row plus one.
                If iRow >= .RowCount Then .RowCount += 10

                ' Columns are found by their keys 서식명 and 서식코드, so those keys must stay in step
                ' with the sheet's column setup.
                .Cells(iRow, .Columns("서식명").Index).Value = fName
                .Cells(iRow, .Columns("서식코드").Index).Value = fCode

            End With
        End While
        Dim spr As FarPoint.Win.Spread.SheetView = sprList.Sheets(0)
        spr.SetActiveCell(spr.RowCount - 1, 0)
        spr.RowCount = spr.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        spr = Nothing
        rs.Close()
        rs.Dispose()
        Return True
    End Function

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        ' Only a left click on a column header sorts the form list.
        If e.Button <> MouseButtons.Left Then Exit Sub
        If e.ColumnHeader = False Then Exit Sub

        SpreadSort(sprList, e)
    End Sub

    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click
        SpreadRow_UPandDown(sprList.ActiveSheet, True)
    End Sub

    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        SpreadRow_UPandDown(sprList.ActiveSheet, False)
    End Sub

    Private Sub txtId_KeyDown(sender As Object, e As KeyEventArgs) Handles txtId.KeyDown
        ' Enter looks up the member name for the typed ID through MemberData.GetModel and loads
        ' that user's forms.
        If e.KeyCode <> Keys.Enter Then Exit Sub

        Dim GetId As String = txtId.Text?.Trim
        Dim GetName As String = MemberData.GetModel(GetId, "user_name", Nothing).name
        userFormsLoad(GetId, GetName)
    End Sub
End Class
