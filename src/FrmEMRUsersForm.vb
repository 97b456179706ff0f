' Lets a user pick chart forms for an EMR user and saves the picks with matching permission rows.
' The constructor shows only sheet 0 of sprUsers, and Load fills the combo and list. FormsLoad
' fills sheet 3 with every form's name and code. FormAdd copies one sheet 3 row into sprList
' unless its code is already there. chartFormAdd then walks sprList and saves each form the user
' does not yet have to emrusersform and authnew, logging permission changes.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon


Partial Public Class FrmEMRUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Stays False until the Load handler has filled the combo and the list.
    ''' </summary>
    Private FormLoadChk As Boolean = False


    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()

        SpreadSetCursor(Me)

        Call TxtSelectALL(txtId)

        ' Sheet 3 holds the form list from FormsLoad, which FormAdd reads from.
        sprUsers.Sheets(0).Visible = True
        sprUsers.Sheets(1).Visible = False
        sprUsers.Sheets(2).Visible = False
        sprUsers.Sheets(3).Visible = False

        tabUser.SelectedTabIndex = 0
        tabList.SelectedTabIndex = 0

    End Sub
    Private Sub FrmEMRUsersForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The combo is filled before ListLoad runs, and only then is FormLoadChk set.
        frmEMRUserBase.buCodeLoad(cmbBuCode)
        ListLoad()
        FormLoadChk = True
    End Sub

    Private Sub buttonVisible(nSheet As Integer)

        ' cmdAdd shows only for sheets 1 or 2 while the second list tab is selected. Sheet 0 hides
        ' it, and any other value leaves it as it was.
        Select Case nSheet
            Case 0
                cmdAdd.Visible = False
            Case 1, 2
                If tabList.SelectedTabIndex = 1 Then
                    cmdAdd.Visible = True
                Else
                    cmdAdd.Visible = False
                End If
        End Select
    End Sub

    Private Sub chartFormAdd(userID As String, Username As String)
        Dim Username2 As String
        Dim usernum As Integer
        Dim FormName As String
        Dim Formcode As String
        Dim Query As String
        Dim mTagList As String
        Dim Row As Integer

        Dim sSQL As String = ""

        userID = Trim(userID)
        ' Numbering continues from the user's highest seq, and only forms not already saved use a
        ' number. For example, a max of 4 with two new forms gives 5 and 6.
        usernum = maxSeqSeek(userID)
        With sprList.ActiveSheet
            ' Column 0 is the form name and column 1 the code. Rows with a blank code are skipped.
            For Row = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                FormName = Trim(.GetText(Row, 0))
                Formcode = Trim(.GetText(Row, 1))
                If Trim(Formcode) <> "" Then
                    If userFormExist(userID, Formcode) = False Then
                        usernum = usernum + 1
                        ' REPLACE INTO overwrites any row with the same key instead of failing.
                        sSQL = " REPLACE INTO emrusersform "
                        sSQL = sSQL & " ( euf_user, euf_seq, euf_mrfcode, euf_mrfname, euf_etc1, euf_etc2, euf_etc3, euf_etc4, euf_etc5 ) "
                        sSQL = sSQL & " VALUES ( "
                        sSQL = sSQL & " '" & MySqlHelper.EscapeString(userID) & "', " & usernum & ", '" & MySqlHelper.EscapeString(Formcode) & "', '" & MySqlHelper.EscapeString(FormName) & "', '', '', '', '', '' ) "
                        My_EXECUTE(myCon, sSQL, "emr")

                        '권한 테이블에 추가
                        sSQL = $" REPLACE INTO authnew 
    (auth_index, auth_user, auth_procode, auth_promyung, auth_proseq,
auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print,
auth_inuser, auth_etc1, auth_etc2, auth_etc3, auth_gubun
) VALUES (
'1', '{MySqlHelper.EscapeString(userID)}', '{MySqlHelper.EscapeString(Formcode)}', '{MySqlHelper.EscapeString(FormName)}', {usernum},
'1', '0', '0', '0', '0', '0',
'{MySqlHelper.EscapeString(eUsrR.ID)}', '', '', '', 'E'
)"
                        ' The permission row reuses the same seq as the emrusersform row. Every
                        ' action flag is '0', gubun is 'E', and the current user eUsrR.ID is
                        ' stored as the inserting user.
                        My_EXECUTE(myCon, sSQL, WSREC.DBDir)

                        Dim authModel As UserAuthModel = spreadToType(sprList.ActiveSheet, Row, userID, usernum)
                        With authModel  '프로그램권한은 체크 안해줘도 상관없으므로
                            ' A log entry is written only when the user had permission on the code
                            ' or program permission is checked. It is "A" when the old and new
                            ' permission match and "U" otherwise.
                            If userAuthExist(userID, .ProCode, .oldAuth) Or progAuthChecked(.proAuth) Then
                                '로그에 입력
                                Call AuthNewRepository.authTableInsert(authModel, "E")
                                If Trim(.oldAuth) = Trim(.newAuth) Then
                                    Call AuthLogRepository.authLogTableInsert(authModel, "A", "", "E")
                                Else
                                    Call AuthLogRepository.authLogTableInsert(authModel, "U", "", "E")
                                End If
                            End If
                        End With
                    End If
                End If
            Next
        End With

    End Sub

    Private Sub FormAdd(Row As Integer)
        Dim Username As String
        Dim genTxt As String
        Dim Username2 As String

        ' Row is first the sheet 3 row and is then reused as the sprList loop counter. Column 0 is
        ' the name and column 1 the code.
        With sprUsers.Sheets(3)
            Username2 = Trim(.GetText(Row, 0))
            Username = Trim(.GetText(Row, 1))
            If Trim(Username) <> "" Then
                With sprList.ActiveSheet
                    For Row = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        ' Codes are compared case-insensitively, so "ab01" matches "AB01" and
                        ' nothing is inserted.
                        If UCase(Username) = UCase(.GetText(Row, 1)) Then
                            Exit Sub
                        End If
                    Next
                    ' The new row goes in at sprList's active row.
                    Call InsertRow(.ActiveRowIndex, Username, Username2)
                End With
            End If
        End With
    End Sub


    '********************************************************
    '서식테이블에서 목록로드
    '********************************************************
    Private Function FormsLoad() As Boolean
        Dim tdtm As DataTable = Nothing
        Dim sSQL As String = ""
        Dim Row As Integer
        Dim Username As String
        Dim Username2 As String

        ' Clearing first keeps rows from an earlier load from staying on the sheet.
        sprUsers.Sheets(3).RowCount = 0

        sSQL = " SELECT mrf_code, mrf_name FROM mrform "
        sSQL &= " ORDER BY mrf_code ASC "
        tdtm = My_SELECT(myCon, sSQL, "emr")

        ' With no forms the result is False and sheet 3 stays empty.
        If tdtm.Rows.Count = 0 Then
            tdtm = Nothing
            FormsLoad = False
        Else
            FormsLoad = True

            ' Starting at -1 lets the increment before each write put the first record on row 0.
            Row = -1

            With sprUsers.Sheets(3)
                .RowCount = tdtm.Rows.Count
                For Each tdrm As DataRow In tdtm.Rows
                    ' Appending "" turns a DBNull field into an empty string before Trim.
                    Username2 = Trim(tdrm("mrf_code") & "")
                    Username = Trim(tdrm("mrf_name") & "")

                    Row = Row + 1
                    .Cells(Row, 0).Value = Trim(Username)
                    .Cells(Row, 1).Value = Trim(Username2)
                Next
            End With
            tdtm = Nothing
            FormsLoad = True
        End If


    End Function
End Class
