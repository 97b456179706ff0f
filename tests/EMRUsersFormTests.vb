Imports System.Reflection
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports welneLor

''' <summary>Forms assigned to each user: two users each get two forms through the
''' screen, one is removed again, the lists show it when the screen is opened anew, and every save
''' is written to emrusersform, authnew and the authorisation log.</summary>
Public Class EMRUsersFormTests
    Private Shared ReadOnly Users As String() = {"L11a", "L11b"}
    ''' <summary>
    ''' User i and form i are paired only when the data is created. Each user is then given both
    ''' forms.
    ''' </summary>
    Private Shared ReadOnly Codes As String() = {"L110000001", "L110000002"}

    <Fact>
    Public Sub UsersForm_AssignRemoveReopenAndLog()
        Sta.Run(
            Sub()
                Db.Open()
                ' Rows from earlier runs are removed from all three tables, so the exact row lists
                ' asserted at the end hold.
                My_EXECUTE(myCon, "DELETE FROM emrusersform WHERE euf_user IN ('L11a', 'L11b')", "emr")
                My_EXECUTE(myCon, "DELETE FROM authnew WHERE auth_user IN ('L11a', 'L11b')", WSREC.DBDir)
                My_EXECUTE(myCon, "DELETE FROM authlog WHERE auth_user IN ('L11a', 'L11b')", WSREC.DBDir)
                For i = 0 To 1
                    Using cmd As New MySqlCommand($"REPLACE INTO {WSREC.DBDir}.member (user_id, user_name, user_bu, user_jinchal, user_jungji) VALUES (@id, @name, '11', '', '99991231')", myCon)
                        cmd.Parameters.AddWithValue("@id", Users(i)) : cmd.Parameters.AddWithValue("@name", "엘사용자" & i)
                        cmd.ExecuteNonQuery()
                    End Using
                    ' The forms are made by the server library tests' helper, with item L11 as
                    ' their one item.
                    ServerEMRLibraryTests.MakeHospitalForm(Codes(i), "L11서식" & (i + 1), "L11항목")
                Next
                ' The designer is opened by EMRFormEdit, which keeps the login in eUsrR.
                modEMRNewViewer.eUsrR = New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "admin"}

                ' Answer Yes confirms every save prompt.
                Using ui As New Ui With {.Answer = DialogResult.Yes}
                    Dim f As New FrmEMRUsersForm
                    f.Show()
                    For Each uid As String In Users
                        ' The same sprUsers spread is searched after each tab switch: by column 0
                        ' for user IDs on tab 1 and by column 1 for form codes on tab 2.
                        f.tabUser.SelectedTabIndex = 1
                        DoubleClick(f.sprUsers, FindRow(f.sprUsers.ActiveSheet, 0, uid))
                        Assert.Equal(uid, f.txtId.Text)
                        f.tabUser.SelectedTabIndex = 2
                        For Each code In Codes
                            DoubleClick(f.sprUsers, FindRow(f.sprUsers.ActiveSheet, 1, code))
                        Next
                        ' Saves the forms picked for this user before the next user is chosen.
                        f.cmdSave.PerformClick()
                    Next
                    ' The prompt for the second user carries its name with index 1 and its ID.
                    Assert.Contains("엘사용자1(L11b)의 서식을 저장하시겠습니까?", ui.Seen)

                    ' L11b loses the first form: selected in the list, Delete, saved.
                    f.tabUser.SelectedTabIndex = 0
                    DoubleClick(f.sprUsers, FindRow(f.sprUsers.ActiveSheet, 0, "L11b"))
                    ' The active cell goes to the first form's row in the user's list, so Delete
                    ' removes that form.
                    f.sprList.ActiveSheet.SetActiveCell(FindRow(f.sprList.ActiveSheet, 1, Codes(0)), 0)
                    Ui.Press(f.sprList, Keys.Delete)
                    f.cmdSave.PerformClick()
                    f.Close()

                    ' Opened anew, the registered users list both, each with what was saved.
                    Dim again As New FrmEMRUsersForm
                    again.Show()
                    For Each uid As String In Users
                        DoubleClick(again.sprUsers, FindRow(again.sprUsers.ActiveSheet, 0, uid))
                        Dim listed = Enumerable.Range(0, again.sprList.ActiveSheet.RowCount).Select(Function(r) again.sprList.ActiveSheet.GetText(r, 1)).ToArray()
                        ' L11a keeps both forms, and L11b keeps only the second.
                        Assert.Equal(If(uid = "L11a", Codes, {Codes(1)}), listed)
                    Next
                    again.Close()

                    ' The charting screen's form list for L11b reads exactly what was saved.
                    Using html As New FrmEMRHtml
                        html.mUsrR = New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "L11b"}
                        html.dtpYmd.DateTime = Now
                        ' The private FormsLoad is called with False. It reads the forms for mUsrR
                        ' as of the date set above.
                        GetType(FrmEMRHtml).GetMethod("FormsLoad", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(html, {False})
                        Dim charting = html.sprFormList.Sheets(0)
                        Assert.Equal({Codes(1)}, Enumerable.Range(0, charting.RowCount).Select(Function(r) charting.GetText(r, 1)).ToArray())
                    End Using
                End Using

                Dim rows = Db.Rows("SELECT euf_user, euf_seq, euf_mrfcode FROM emrusersform WHERE euf_user IN ('L11a', 'L11b') ORDER BY euf_user, euf_seq", "emr")
                ' Sequence numbers start again at 1 per user. L11b's remaining form therefore has
                ' euf_seq 1, not 2.
                Assert.Equal({"L11a 1 L110000001", "L11a 2 L110000002", "L11b 1 L110000002"}, rows.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)} {r(1)} {r(2)}").ToArray())
                Dim auth = Db.Rows("SELECT auth_user, auth_procode, auth_inuser FROM authnew WHERE auth_user IN ('L11a', 'L11b') AND auth_gubun = 'E' ORDER BY auth_user, auth_proseq", WSREC.DBDir)
                ' The auth_inuser admin comes from eUsrR set before the screen opened.
                Assert.Equal({"L11a L110000001 admin", "L11a L110000002 admin", "L11b L110000002 admin"}, auth.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)} {r(1)} {r(2)}").ToArray())
                ' Each save logs its rows: first as added ("A"), the kept form of the second save of L11b as updated ("U").
                Dim log = Db.Rows("SELECT auth_user, auth_pro, auth_gubun FROM authlog WHERE auth_user IN ('L11a', 'L11b') AND auth_type = 'E' ORDER BY auth_user, auth_gubun, auth_pro", WSREC.DBDir)
                ' Five rows, sorted by user, then gubun, then form code.
                Assert.Equal({"L11a L110000001 A", "L11a L110000002 A", "L11b L110000001 A", "L11b L110000002 A", "L11b L110000002 U"}, log.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)} {r(1)} {r(2)}").ToArray())
            End Sub)
    End Sub

    Private Shared Sub DoubleClick(spr As FpSpread, row As Integer)
        ' Unlike the other tests' helpers, this one passes the spread's root workbook. It always
        ' uses column 0.
        ServerEMRLibraryTests.Raise(spr, "CellDoubleClick", New CellClickEventArgs(spr.GetRootWorkbook(), row, 0, 0, 0, MouseButtons.Left, False, False))
    End Sub

    Private Shared Function FindRow(sv As SheetView, col As Integer, text As String) As Integer
        For r = 0 To sv.RowCount - 1
            If sv.GetText(r, col) = text Then Return r
        Next
        ' A missing text throws, naming the sheet, instead of returning a row.
        Throw New Exception(text & " is not listed on " & sv.SheetName)
    End Function
End Class
