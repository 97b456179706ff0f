' Maintains per-user lists of EMR forms stored in the emrusersform table, together with matching
' entries written through the auth repositories. Candidate users come from the member table into a
' department-grouped checkbox sheet, and cmdAdd_Click copies the checked ones into sprUserList.
' The form list for one user sits in sprList, with that user shown in txtId and txtName. usersSave
' replaces one user's rows by deleting them and inserting them again, with sequence numbers taken
' from sprList's row order, while UsersDelete removes rows for one user or for every listed user
' and form pair. All SQL is built as text, with most string values passed through SqlEscape first.
Imports welneLor.AuthLogRepository
Imports welneLor.AuthNewRepository
Imports pelnodexModCommon

Partial Public Class FrmEMRUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Inserts one row directly below Row, so Row = 3 places the new form at index 4; column 0 gets
    ''' the name, column 1 the code, and the new row becomes the active cell.
    ''' </summary>
    Private Sub InsertRow(Row As Integer, mrfCode As String, mrfName As String)
        Dim thisSheet As FarPoint.Win.Spread.SheetView = sprList.ActiveSheet
        Row += 1
        thisSheet.AddRows(Row, 1)
        thisSheet.Cells(Row, 0).Value = mrfName
        thisSheet.Cells(Row, 1).Value = mrfCode
        thisSheet.SetActiveCell(Row, 0)
    End Sub

    ''' <summary>
    ''' Reloads whichever list is on screen: tab 0 shows the users who already have forms, tab 1 the
    ''' users sheet selected within sprUsers, and tab 2 the forms. On tab 1 only sheets 1 and 2
    ''' reload, and any other sheet index loads nothing.
    ''' </summary>
    Private Sub ListLoad()
        Select Case tabUser.SelectedTabIndex
            Case 0
                userListLoad()
            Case 1
                Select Case sprUsers.ActiveSheetIndex
                    Case 1
                        usersLoad()
                    Case 2
                        usersLoadFromBuseo()
                End Select
            Case 2
                FormsLoad()
        End Select
    End Sub


    ''' <summary>
    ''' Returns the user's highest euf_seq. IFNULL makes the query yield 0 rather than NULL for a
    ''' user with no rows, and a failed query leaves rs as Nothing, which also gives 0.
    ''' </summary>
    Private Function maxSeqSeek(userID As String) As Integer
        Dim maxSeq As Integer
        Dim rs As DataTable = Nothing
        Dim sSql As String = ""
        Try
            sSql = " SELECT IFNULL(MAX(euf_seq), 0) AS maxseq FROM emrusersform "
            sSql += $" WHERE euf_user = '{SqlEscape(userID)}' "
            rs = My_SELECT(myCon, sSql, "emr")
        Catch ex As Exception
            ErrLog2(sSql, True)
        End Try
        If rs Is Nothing OrElse rs.Rows.Count = 0 Then
            maxSeq = 0
        Else
            maxSeq = rs.Rows(0)("maxseq")
        End If


        rs = Nothing
        Return maxSeq
    End Function

    ''' <summary>
    ''' Starting at sRow, sets the column 1 check of each row to nChecked while its column 5
    ''' department matches seekBu case-insensitively, and stops at the first row that differs. This
    ''' relies on usersLoadFromBuseo writing the department into column 5 of every row and keeping
    ''' each department's rows together.
    ''' </summary>
    Private Sub subItemClicked(sprObj As Object, nSheet As Integer, sRow As Integer, seekBu As String, nChecked As Boolean)
        With sprObj.Sheets(nSheet)
            For i As Integer = sRow To .Rowcount - 1
                If UCase(Trim(.GetText(i, 5))) <> UCase(seekBu) Then
                    Exit For
                Else
                    If nChecked = True Then
                        .Cells(i, 1).Value = True
                    Else
                        .Cells(i, 1).Value = False
                    End If
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Appends a user after the last row holding data, growing RowCount by one. An ID already
    ''' present is ignored (userSpreadExist compares case-insensitively), so adding the same user
    ''' twice leaves one row.
    ''' </summary>
    Private Sub userAdd(userID As String, Username As String, userBuseo As String, userSebu As String, userJungji As String)
        If userSpreadExist(userID) = False Then
            With sprUserList.ActiveSheet
                Dim Row As Integer = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                .RowCount = Row + 1
                .Cells(Row, 0).Value = userID
                .Cells(Row, 1).Value = Username
                .Cells(Row, 2).Value = userBuseo
                .Cells(Row, 3).Value = userSebu
                .Cells(Row, 4).Value = userJungji
            End With
        End If
    End Sub

    ''' <summary>
    ''' True when at least one emrusersform row links the user to the form code; a query error is
    ''' logged and reported as False.
    ''' </summary>
    Private Function userFormExist(userID As String, mrfCode As String) As Boolean
        Dim rs As DataTable
        Dim sSql As String = ""
        Try
            sSql = " SELECT 1 FROM emrusersform "
            sSql += $" WHERE euf_user = '{SqlEscape(userID)}' "
            sSql += $" AND euf_mrfcode = '{SqlEscape(mrfCode)}' "
            rs = My_SELECT(myCon, sSql, "emr")

            If rs.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows one user's assigned forms in sprList in euf_seq order, which is the order usersSave
    ''' stored them in. The form name comes from emr.mrform through a subquery, and a null name
    ''' becomes empty once concatenated with an empty string. Returns False and leaves sprList empty
    ''' when the user has no forms.
    ''' </summary>
    Private Function userFormsLoad(userID As String, Username As String) As Boolean
        Dim rs As DataTable = Nothing
        Dim sSql As String = ""

        Dim uid As String = userID
        txtId.Text = uid
        txtName.Text = Username

        sprList.ActiveSheet.RowCount = 0

        sSql = $"
SELECT euf_mrfcode, 
       (SELECT mrf_name FROM emr.mrform WHERE mrf_code = euf_mrfcode) mrfname 
FROM emrusersform 
WHERE euf_user = '{SqlEscape(userID)}' 
ORDER BY euf_seq ASC "
        rs = My_SELECT(myCon, sSql, "emr")

        If rs.Rows.Count = 0 Then
            rs.Dispose()
            Return False
        Else
            Dim i As Integer = -1
            Dim mCode As String
            Dim mName As String

            With sprList.ActiveSheet
                .RowCount = rs.Rows.Count
                For Each r As DataRow In rs.Rows
                    mCode = Trim(r("euf_mrfcode") & "")
                    mName = Trim(r("mrfname") & "")

                    i += 1
                    .Cells(i, .Columns("서식명").Index).Value = Trim(mName)
                    .Cells(i, .Columns("서식코드").Index).Value = Trim(mCode)
                Next
                ' Moves the active cell to the row after the last filled one.
                .SetActiveCell(.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1, 0)
            End With

            rs.Dispose()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Rebuilds sheet 0 of sprUsers with each distinct user ID that has any form rows, filling
    ''' name, department and the related fields through EMRuserNameSeek.
    ''' </summary>
    Private Sub userListLoad()
        Dim rs As DataTable = Nothing
        Dim sSql As String = ""

        Dim uid As String
        Dim uname As String
        Dim ubu As String = ""
        Dim ujc As String = ""
        Dim uj As String = ""

        With sprUsers.Sheets(0)
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With

        sSql = " SELECT DISTINCT euf_user FROM emrusersform "
        sSql += " ORDER BY euf_user ASC "
        rs = My_SELECT(myCon, sSql, "emr")

        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        Else
            Dim i As Integer = -1

            With sprUsers.Sheets(0)
                .RowCount = rs.Rows.Count
                For Each r As DataRow In rs.Rows
                    uid = Trim(r("euf_user") & "")
                    uname = EMRuserNameSeek(uid, uj, ubu, ujc)
                    ' The value in uj is blanked when its first four characters read as a number
                    ' above 9000, for example a value starting 9999; any other non-blank value
                    ' turns the name red.
                    If Val(Microsoft.VisualBasic.Left(uj, 4)) > 9000 Then
                        uj = ""

                    End If
                    i += 1
                    .Cells(i, 0).Value = uid
                    .Cells(i, 1).Value = uname
                    .Cells(i, 2).Value = ubu
                    .Cells(i, 3).Value = ujc
                    .Cells(i, 4).Value = uj
                    If Trim(uj) <> "" Then
                        .Cells(i, 1).ForeColor = Color.Red
                    End If

                Next
            End With

            rs = Nothing
        End If


    End Sub

    ''' <summary>
    ''' Empties the edit fields and both the form list and the target user list. The user list is
    ''' reloaded here only when tab 0 is already selected; otherwise the tab is just switched to 0.
    ''' </summary>
    Private Sub UsersClear()
        txtId.Clear()
        txtName.Clear()

        sprList.ActiveSheet.RowCount = 0
        sprUserList.ActiveSheet.RowCount = 0

        If tabUser.SelectedTabIndex = 0 Then
            userListLoad()
        Else
            tabUser.SelectedTabIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' With Batch set, deletes every combination of the IDs in sprUserList and the codes in
    ''' sprList, so two users and three codes remove up to six rows. Without it, deletes all forms
    ''' of the user in txtId. In both cases, after confirmation, each user's auth entries returned
    ''' by GetauthNewDelete for type E are deleted and each one is logged with action D.
    ''' </summary>
    Private Sub UsersDelete(Optional Batch As Boolean = False)
        Dim sSql As String
        Dim uid As String
        Dim userName As String
        Dim mrfCode As String

        If Batch = True Then
            Dim uidList As New List(Of String)
            Dim mrfList As New List(Of String)
            Dim mrfcodeList As New List(Of String)

            With sprUserList.ActiveSheet
                For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    uid = Trim(.Cells(i, .Columns("아이디").Index).Value)
                    If uid <> "" Then
                        uidList.Add(uid)
                    End If
                Next
            End With

            If uidList.Count = 0 Then
                Msg("사용자가 등록되지 않았습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            With sprList.ActiveSheet
                For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    mrfCode = Trim(.Cells(i, .Columns("서식코드").Index).Value)
                    If mrfCode <> "" Then
                        ' Names are indented and wrapped in backticks only for the confirmation
                        ' message; mrfcodeList is what drives the delete.
                        Dim mrfName As String = "   `" & Trim(.Cells(i, .Columns("서식명").Index).Value) & "`"
                        mrfcodeList.Add(mrfCode)
                        mrfList.Add(mrfName)
                    End If
                Next
            End With

            If mrfcodeList.Count = 0 Then
                Msg("서식이 등록되지 않았습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            If Msg("선택된 서식들의 권한을 삭제하겠습니까?" & vbCrLf & vbCrLf & "삭제할 서식리스트: " & vbCrLf & String.Join(vbCrLf, mrfList.ToArray), MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                sSql = " DELETE FROM emrusersform "
                ' Each ID and code is escaped before being joined into a quoted IN list, so ('a',
                ' 'b') matches either value.
                sSql += $" WHERE euf_user IN ('{String.Join("', '", uidList.Select(AddressOf SqlEscape).ToArray)}') "
                sSql += $" AND euf_mrfcode IN ('{String.Join("', '", mrfcodeList.Select(AddressOf SqlEscape).ToArray)}') "
                My_EXECUTE(myCon, sSql, "emr")

                For u As Integer = 0 To uidList.Count - 1
                    Dim authList As List(Of UserAuthModel) = GetauthNewDelete(uidList(u), "E")
                    For Each uAuth As UserAuthModel In authList
                        authTableDelete(uAuth, "E")
                        authLogTableInsert(uAuth, "D", "", "E")
                    Next
                Next
            End If
        Else
            uid = txtId.Text?.Trim
            userName = txtName.Text?.Trim

            If Trim(uid) = "" Then
                Msg("사용자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            If Msg(uid & "(" & userName & ")의 서식을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.Yes Then
                sSql = " DELETE FROM emrusersform "
                sSql += $" WHERE euf_user = '{SqlEscape(uid)}' "
                My_EXECUTE(myCon, sSql, "emr")

                Dim authList As List(Of UserAuthModel) = GetauthNewDelete(uid, "E")
                For Each uAuth As UserAuthModel In authList
                    authTableDelete(uAuth, "E")
                    authLogTableInsert(uAuth, "D", "", "E")
                Next
            End If
        End If


    End Sub

    ''' <summary>
    ''' Fills sheet 2 of sprUsers with members whose user_jungji, compared as text, is later than
    ''' today's yyyyMMdd value, grouped by department. Each new department gets a header row with a
    ''' checkbox in column 0 spanning two columns, followed by one row per member with a checkbox in
    ''' column 1. Every row carries the department code in column 5. For members m1 and m2 in
    ''' department X and m3 in Y, the rows are header X, m1, m2, header Y, m3.
    ''' </summary>
    Private Sub usersLoadFromBuseo()
        Dim sSql As String = ""
        Dim rs As DataTable = Nothing
        Dim j As Integer
        Dim prevBu As String = ""

        ' One empty cell type, shared by all member rows, used to clear column 0.
        Dim sprCellType As New FarPoint.Win.Spread.CellType.EmptyCellType

        With sprUsers.Sheets(2)
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With

        Dim jungjiStr As String = Format(Date.Now, "yyyyMMdd")

        sSql = " SELECT user_id, user_name, user_bu, user_jinchal, user_jungji FROM member "
        sSql += " WHERE user_jungji > '" & jungjiStr & "'"
        sSql += " ORDER BY user_bu ASC,  user_id ASC "
        rs = My_SELECT(myCon, sSql, pelnodexModCommon.WSREC.DBDir)

        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        Else
            j = -1

            With sprUsers.Sheets(2)
                For Each xRs As DataRow In rs.Rows
                    Dim mRec As MemberRecord = New MemberRecord
                    With mRec
                        .ID = Trim(xRs("user_id") & "")
                        .Name = Trim(xRs("user_name") & "")
                        .Bu = Trim(xRs("user_bu") & "")
                        .Jinchal = Trim(xRs("user_jinchal") & "")
                        .Jungji = Trim(xRs("user_jungji") & "")
                    End With

                    ' A user_jungji starting with 9999 is shown as blank.
                    If Microsoft.VisualBasic.Left(mRec.Jungji, 4) = "9999" Then mRec.Jungji = ""

                    j = j + 1
                    ' Rows are added in blocks of 100 rather than one at a time; the surplus is
                    ' trimmed after the loop.
                    If .RowCount <= j Then .RowCount += 100
                    ' A department change inserts a header row first, so j advances twice for the
                    ' first member of each department. prevBu starts empty, so a first member with
                    ' a blank department gets no header.
                    If Trim(prevBu) <> Trim(mRec.Bu) Then


                        Dim chkBuseo As New FarPoint.Win.Spread.CellType.CheckBoxCellType
                        chkBuseo.Caption = ktMyungSeek("18" & mRec.Bu)

                        .Cells(j, 0).CellType = chkBuseo
                        .AddSpanCell(j, 0, 1, 2)
                        .Cells(j, 5).Value = Trim(mRec.Bu)

                        j = j + 1
                        If .RowCount <= j Then .RowCount += 100
                        prevBu = Trim(mRec.Bu)
                    End If
                    Dim chkUser As New FarPoint.Win.Spread.CellType.CheckBoxCellType
                    .Cells(j, 0).CellType = sprCellType
                    chkUser.Caption = Trim(mRec.ID)
                    ' The full MemberRecord is kept in the cell Tag, while cmdAdd_Click reads the
                    ' ID back from the checkbox caption.
                    .Cells(j, 1).Tag = mRec
                    .Cells(j, 1).CellType = chkUser

                    .Cells(j, 2).Value = Trim(mRec.Name)
                    .Cells(j, 3).Value = Trim(mRec.Jinchal) & " " & sebuCodeNameSeek(mRec.Bu, mRec.Jinchal)
                    .Cells(j, 4).Value = mRec.Jungji
                    .Cells(j, 5).Value = Trim(mRec.Bu)
                Next
            End With

        End If

        With sprUsers.Sheets(2)
            ' Cuts RowCount back to the last row holding data, dropping the unused part of the
            ' last block of 100.
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With

        rs = Nothing
    End Sub

    ''' <summary>
    ''' Case-insensitive scan of column 0 of sprUserList. An empty sheet gives a last row of -1, so
    ''' the loop is skipped and False is returned.
    ''' </summary>
    Private Function userSpreadExist(uID As String) As Boolean
        Dim Row As Integer

        With sprUserList.ActiveSheet
            For Row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If UCase(.GetText(Row, 0)) = UCase(uID) Then
                    Return True
                End If
            Next Row
        End With

        Return False
    End Function

    ''' <summary>
    ''' Replaces the stored forms of the user in txtId with the rows of sprList. It first checks
    ''' that forms exist, that an ID is given, that userExist accepts it and that the user confirms.
    ''' </summary>
    Private Sub usersSave()
        If sprList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
            Msg("추가된 서식이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim aId As String = ""
        Dim aName As String = ""

        aId = txtId.Text?.Trim
        aName = txtName.Text?.Trim

        If Trim(aId) = "" Then
            Msg("사용자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If userExist(aId) = False Then
            Msg("사용자관리에 등록되지 않은 사용자입니다.!!" & vbCrLf & vbCrLf & "사용자관리에 사용자를 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg($"{aName}({aId})의 서식을 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub


        Dim mrfCode As String = ""
        Dim mrfName As String = ""
        Dim exist As String = ""

        Dim sSql As String = ""
        Dim idx As Integer = 0

        Dim inList As New List(Of String)
        Dim authNewList As New List(Of String)
        Dim logNewList As New List(Of String)

        With sprList.ActiveSheet
            Dim i As Integer
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                mrfName = Trim(.Cells(i, .Columns("서식명").Index).Value)
                mrfCode = Trim(.Cells(i, .Columns("서식코드").Index).Value)
                exist = MrfExist(aId, mrfCode)
                ' idx counts only rows with a code, so euf_seq runs 1, 2, 3 without gaps; codes A,
                ' blank, B store A as 1 and B as 2. The same idx goes into the auth and log rows.
                If mrfCode <> "" Then
                    idx += 1
                    inList.Add($"(
'{SqlEscape(aId)}', {idx}, '{SqlEscape(mrfCode)}', '{SqlEscape(mrfName)}', '',
'', '', '', '' 
) ")

                    authNewList.Add($"('1', '{SqlEscape(aId)}', '{SqlEscape(mrfCode)}', '{SqlEscape(mrfName)}', 'E', {idx},
'1', '0', '0', '0', '0', '0',
'{SqlEscape(eUsrR.ID)}', '', '', ''
) ")
                    logNewList.Add($"(DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '{SqlEscape(aId)}', '{SqlEscape(mrfCode)}', '{SqlEscape(mrfName)}', 'E', '{idx}', '{SqlEscape(exist)}', '1', '0', '0', '0', '0', 
				'0', '{SqlEscape(eUsrR.ID)}',  '', '', ''
)")
                End If
            Next
        End With

        ' The old rows are deleted before the insert in the same batch, so forms removed from
        ' sprList disappear from the table instead of staying beside the new ones.
        sSql = $"
DELETE FROM emrusersform 
WHERE TRIM(euf_user) = '{SqlEscape(aId)}'; 

REPLACE INTO emrusersform(
  euf_user, euf_seq, euf_mrfcode, euf_mrfname, euf_etc1, 
  euf_etc2, euf_etc3, euf_etc4, euf_etc5 
) VALUES " & String.Join(", ", inList.ToArray)

        My_EXECUTE(myCon, sSql, "emr")
        ' Auth and log rows are written only after the form rows, from the lists built in the
        ' loop.
        authNewTableInsertE(authNewList, aId)
        authLogTableInsertE(logNewList)
    End Sub

    ''' <summary>
    ''' Applies the current form list to every user in sprUserList by calling chartFormAdd for each
    ''' non-blank ID, after checking that both lists have data; DoEvents keeps the window responsive
    ''' during a long run.
    ''' </summary>
    Private Sub usersSaveBatch()
        Dim aId As String = ""
        Dim aName As String = ""

        If sprUserList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
            Msg("추가된 사용자가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If sprList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
            Msg("추가된 서식이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        With sprUserList.ActiveSheet
            Dim i As Integer
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                Application.DoEvents()
                aId = Trim(.GetText(i, 0))
                If Trim(aId) <> "" Then
                    aName = Trim(.GetText(i, 1))
                    chartFormAdd(aId, aName)
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Copies each checked member row of sprUsers sheet 2 into sprUserList. Rows whose column 1 is
    ''' not a checkbox cell type, such as the department headers, are skipped. The ID comes from the
    ''' checkbox caption, and the department text is the code followed by the ktMyungSeek lookup of
    ''' "18" plus the code.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim uID As String
        Dim uName As String
        Dim uSebu As String
        Dim uJungji As String
        Dim uSortie As String

        Dim cst As FarPoint.Win.Spread.CellType.CheckBoxCellType

        With sprUsers.Sheets(2)
            For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If .Cells(i, 1).CellType Is Nothing Or (.Cells(i, 1).CellType IsNot Nothing AndAlso UCase(.Cells(i, 1).CellType.ToString.ToUpper) <> "CHECKBOXCELLTYPE") Then Continue For
                If .Cells(i, 1).Value <> True Then Continue For
                cst = New FarPoint.Win.Spread.CellType.CheckBoxCellType

                uID = Trim(DirectCast(.Cells(i, 1).CellType, FarPoint.Win.Spread.CellType.CheckBoxCellType).Caption)
                If Trim(uID) = "" Then Continue For
                uName = Trim(CStr(.GetText(i, 2)))

                uSortie = Trim(CStr(.GetText(i, 3)))
                uJungji = Trim(CStr(.GetText(i, 4)))
                uSebu = Trim(CStr(.GetText(i, 5))) & " " & ktMyungSeek("18" & CStr(.GetText(i, 5)))
                userAdd(uID, uName, uSebu, uSortie, uJungji)
            Next
        End With

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        UsersClear()
    End Sub

    ''' <summary>
    ''' Makes a value usable inside a single-quoted SQL literal. Nothing becomes an empty string,
    ''' and both backslashes and single quotes are doubled, so a'b\c becomes a''b\\c.
    ''' </summary>
    Private Shared Function SqlEscape(value As String) As String
        Return (value & "").Replace("\", "\\").Replace("'", "''")
    End Function

End Class
