' Maintains the list of EMR forms assigned to each department. sprForms lists every form whose
' validity window covers today, and sprBase holds the list for the department chosen in cmbBuCode.
' Double-clicking a form appends it to that list, Delete removes a row, and the up/down buttons
' reorder rows. Each department's list is stored in emrusersform under the key "0000000000_" plus
' its code, and every load, save and delete rebuilds that key from the combo selection. Saving
' removes the department's stored rows and rewrites them in grid order, after which each button
' handler reloads from the database.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.csCombo
Imports pelnodexModComSpread
Imports DevComponents.DotNetBar.Controls

Public Class frmEMRUserBase

    ''' <summary>
    ''' Stays False until Load has filled the combo and the form grid, so selection changes raised
    ''' during setup do not trigger a department reload.
    ''' </summary>
    Dim formLoadChk As Boolean = False

    Public Sub New()
        InitializeComponent()

        ' Starts the department grid empty, so nothing shows until a department is chosen.
        baseClear()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmEMRUserBase_Load(sender As Object, e As EventArgs) Handles Me.Load
        modComSpread.SpreadSetCursor(Me)

        buCodeLoad(cmbBuCode)

        '서식 정보를 스프레드 셋팅
        formsLoad()

        formLoadChk = True
    End Sub

    ''' <summary>
    ''' Shared, so other screens can fill their own combo with the same list. Each code is
    ''' characters 3-4 of a kt code that starts with 18, so a code beginning 1805 yields 05, and the
    ''' 00 entry is excluded. The text shows "code name", and the bare code is passed alongside it.
    ''' </summary>
    Friend Shared Sub buCodeLoad(ByVal cmbBuCode As ComboBoxEx)
        cmbBuCode.Items.Clear()

        Dim strSql As String = " SELECT MID(kt_code, 3, 2) AS bucode, kt_myung FROM kt 
                WHERE kt_code LIKE '18%' 
                AND MID(kt_code,3, 2) <> '00'
                ORDER BY kt_code ASC "
        Dim dRd As MySql.Data.MySqlClient.MySqlDataReader = MyReader(myCon, strSql, WSREC.DBDir)

        If dRd.HasRows Then
            Do While dRd.Read()
                Dim code As String = Trim(dRd("bucode") & "")
                Dim nm As String = Trim(dRd("kt_myung") & "")

                ItemsAdd(cmbBuCode, $"{code} {nm}", {code})
            Loop
        End If

        dRd.Close()
        dRd.Dispose()

    End Sub

    Private Function formsLoad() As Boolean
        ' yyyyMMdd is fixed width, so comparing it as a string against mrf_symd and mrf_eymd
        ' orders the same as comparing dates.
        Dim dbDate As String = Format(Date.Now, "yyyyMMdd")

        With sprForms.Sheets(0)
            .RowCount = 0
        End With

        Dim strSql As String = $"SELECT mrf_code, mrf_name FROM mrform 
                WHERE mrf_symd <= '{dbDate}' 
                AND mrf_eymd >= '{dbDate}' 
                ORDER BY mrf_code ASC "
        Dim dRd As MySql.Data.MySqlClient.MySqlDataReader = MyReader(myCon, strSql, "emr")

        ' With no currently valid form, the grid stays empty and False is returned. Load ignores
        ' the return value.
        If Not dRd.HasRows Then
            dRd.Close()
            dRd.Dispose()

            Return False
        End If

        Dim j As Integer = -1
        Dim strCode As String, strName As String
        With sprForms.Sheets(0)
            Do While dRd.Read
                strCode = Trim(dRd("mrf_code") & "")
                strName = Trim(dRd("mrf_name") & "")

                'RowCount가 Current RowCount보다 클 경우 처리
                j += 1
                ' Grows the sheet in blocks of 100 instead of one row per record. For example, 3
                ' records leave RowCount at 100 until the trim after the loop cuts it to 3.
                If j >= .RowCount Then
                    .RowCount += 100
                End If

                .Cells(j, .Columns($"서식명칭").Index).Value = strName
                .Cells(j, .Columns($"서식코드").Index).Value = strCode
            Loop

            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        End With

        dRd.Close()
        dRd.Dispose()

        Return True
    End Function

    Private Sub cmbBuCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBuCode.SelectedIndexChanged
        If formLoadChk Then
            buseoBaseLoad()
        End If
    End Sub

    Private Sub buseoBaseLoad()
        Dim selBu As String = SelectedValue(cmbBuCode, 0)

        '부서코드 체크
        If Val(selBu) < 1 Or Val(selBu) > 99 Then Exit Sub

        ' The department list uses a pseudo user id made of ten zeros, an underscore and the code,
        ' so 05 becomes 0000000000_05.
        Dim user As String = $"0000000000_{selBu}"

        baseClear()
        baseLoad(user)
    End Sub

    Private Sub baseClear()
        sprBase.Sheets(0).RowCount = 0
    End Sub

    Private Sub baseLoad(ByVal userID As String)
        ' Clears even when the query finds nothing, so switching to a department with no saved
        ' forms shows an empty list rather than the previous department's.
        Call baseClear()

        ' euf_seq holds the saved position, so rows come back in the order they had when saved.
        Dim strSql As String = $"SELECT euf_mrfcode, euf_mrfname FROM emrusersform 
                WHERE euf_user = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(userID)}' 
                ORDER BY euf_seq ASC "
        Dim dRd As MySql.Data.MySqlClient.MySqlDataReader = MyReader(myCon, strSql, "emr")

        If Not dRd.HasRows Then
            dRd.Close()
            dRd.Dispose()

            Exit Sub
        End If

        Dim j As Integer = -1
        Dim strCode As String, strName As String
        With sprBase.Sheets(0)
            Do While dRd.Read
                strCode = Trim(dRd("euf_mrfcode") & "")
                strName = Trim(dRd("euf_mrfname") & "")

                'RowCount가 Current RowCount보다 클 경우 처리
                j += 1
                If j >= .RowCount Then
                    .RowCount += 100
                End If

                .Cells(j, .Columns($"서식명칭").Index).Value = strName
                .Cells(j, .Columns($"서식코드").Index).Value = strCode
            Loop

            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        End With

        dRd.Close()
        dRd.Dispose()
    End Sub

    Private Sub sprForms_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprForms.CellDoubleClick
        With sprForms.Sheets(0)
            Dim mrfCode As String = Trim(.Cells(e.Row, .Columns($"서식코드").Index).Value), mrfName As String = Trim(.Cells(e.Row, .Columns($"서식명칭").Index).Value)
            ' Rows beyond the data are blank, so double-clicking them does nothing.
            If mrfCode = "" Then Exit Sub

            Dim bu As String = SelectedValue(cmbBuCode, 0)
            If Val(bu) < 1 Or Val(bu) > 99 Then
                Msg("부서코드를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            With sprBase.Sheets(0)
                Dim i As Integer, bsCode As String
                ' A form may appear only once per department, and a repeated double-click is
                ' ignored without a message.
                For i = 0 To .RowCount - 1
                    bsCode = Trim(.Cells(i, .Columns($"서식코드").Index).Value)

                    If mrfCode = bsCode Then Exit Sub
                Next

                ' Appends directly after the last row holding data and sizes the sheet to end at
                ' the new row.
                i = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                .RowCount = i + 1
                .Cells(i, .Columns($"서식코드").Index).Value = mrfCode
                .Cells(i, .Columns($"서식명칭").Index).Value = mrfName
            End With
        End With
    End Sub

    Private Sub sprBase_KeyDown(sender As Object, e As KeyEventArgs) Handles sprBase.KeyDown
        If e.KeyCode = Keys.Delete Then
            With sprBase.Sheets(0)
                If .RowCount = 0 Then Exit Sub

                ' Removes the row only from the grid. The table changes when Save is pressed.
                .RemoveRows(.ActiveRowIndex, 1)
            End With
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Discards unsaved edits by reloading the stored list for the selected department.
        baseClear()

        buseoBaseLoad()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Call baseSave()

        ' Refills the grid that baseSave clears, so it shows exactly what was written.
        buseoBaseLoad()
    End Sub

    Private Sub baseSave()
        With sprBase.Sheets(0)
            If .RowCount = 0 Then
                Msg("서식을 추가하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            Dim selBu As String = SelectedValue(cmbBuCode, 0)
            If Val(selBu) < 1 Or Val(selBu) > 99 Then
                Msg("부서코드를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            Dim user As String = $"0000000000_{selBu}"
            Dim strSql As String = $"DELETE FROM emrusersform 
                WHERE euf_user = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(user)}' "
            ' Removes every stored row for the department before writing, so rows deleted in the
            ' grid also leave the table. If every code in the grid is blank, the department ends
            ' with no rows.
            My_EXECUTE(myCon, strSql, "emr")

            Dim lstSql As New List(Of String)
            Dim mrfCode As String, mrfName As String, seq As Integer = 0
            Dim i As Integer
            For i = 0 To .RowCount - 1
                mrfCode = Trim(.Cells(i, .Columns($"서식코드").Index).Value)
                If mrfCode = "" Then Continue For

                mrfName = Trim(.Cells(i, .Columns($"서식명칭").Index).Value)

                ' seq counts only non-blank codes, so rows A, blank, B are stored as seq 1 and 2,
                ' matching the order baseLoad reads back.
                seq += 1
                ' euf_etc1 to euf_etc5 are written as empty strings.
                lstSql.Add($"('{MySql.Data.MySqlClient.MySqlHelper.EscapeString(user)}', {seq}, '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(mrfCode)}', '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(mrfName)}', '',
                             '', '', '', ''
                            )")
            Next

            If lstSql.Count > 0 Then
                strSql = "REPLACE INTO emrusersform 
                   ( euf_user, euf_seq, euf_mrfcode, euf_mrfname, euf_etc1, 
                     euf_etc2, euf_etc3, euf_etc4, euf_etc5 
                   ) VALUES "
                ' All rows are sent in one multi-row statement, joined by commas.
                strSql &= Join(lstSql.ToArray, ",")

                My_EXECUTE(myCon, strSql, "emr")
            End If
        End With

        baseClear()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Call baseDelete()
        Call buseoBaseLoad()
    End Sub

    Private Sub baseDelete()
        Dim selBu As String = SelectedValue(cmbBuCode, 0)
        If Val(selBu) < 1 Or Val(selBu) > 99 Then
            Msg("부서코드를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Answering No leaves the stored list untouched.
        If Msg("해당 부서의 등록된 서식을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        Dim user As String = $"0000000000_{selBu}"
        Dim strSql As String = $"DELETE FROM emrusersform 
                WHERE euf_user = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(user)}' "
        My_EXECUTE(myCon, strSql, "emr")

        baseClear()
    End Sub

    ''' <summary>
    ''' Handles both buttons and tells them apart by the sender's Name. True moves the active
    ''' sprBase row up and False moves it down. The new order reaches the table only on Save,
    ''' because seq follows grid order.
    ''' </summary>
    Private Sub BtnUp_Click(sender As Object, e As EventArgs) Handles BtnUp.Click, BtnDown.Click
        Dim name As Object = sender.Name

        If name = BtnUp.Name Then
            modComSpread.SpreadRow_UPandDown(sprBase.ActiveSheet, True)
        ElseIf name = BtnDown.Name Then
            modComSpread.SpreadRow_UPandDown(sprBase.ActiveSheet, False)
        End If
    End Sub

End Class
