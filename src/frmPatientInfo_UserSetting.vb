Imports Dapper
Imports pelnodexModCommon
Imports pelnodexVarSetup

''' <summary>
''' 환자 체크리스트 항목 설정: the user's own list items (pibase rows with pi_admin '0'): kind, name,
''' business unit, check and coming periods with their colours, and codes. The row order is pi_dup,
''' which the list uses as its column order.
''' </summary>
Public Class frmPatientInfo_UserSetting

    ''' <summary>
    ''' This is the user record whose ID selects this user's pibase rows, and whose rows are
    ''' replaced on save.
    ''' </summary>
    Private ReadOnly _mUsrR As clsVarSetup.userRecord

    Sub New(mUsrR As clsVarSetup.userRecord)
        InitializeComponent()
        _mUsrR = mUsrR
        ListLoad()
    End Sub

    Private Sub ListLoad()
        ' The grid is emptied first, so a reload does not append to the rows already shown.
        grdItems.Rows.Clear()
        Dim dt As New DataTable
        Using rd = modCommon.myCon.ExecuteReader(
            "SELECT * FROM " & modCommon.WSREC.DBDir & ".pibase WHERE pi_user = @user AND pi_admin = '0' ORDER BY pi_dup",
            New With {.user = _mUsrR.ID})
            dt.Load(rd)
        End Using
        For Each dr As DataRow In dt.Rows
            Dim p = clsPi.piReadFromDR(dr)
            ' A kind the list does not offer is kept as it is.
            If Not colGubun.Items.Contains(p.Gubun) Then colGubun.Items.Add(p.Gubun)
            ' A blank business unit is shown as 00, which is the value a save writes for it. The
            ' two empty strings fill the colour columns, which SetColor paints just below.
            Dim i = grdItems.Rows.Add(p.Gubun, p.Name, If(Trim(p.Saup & "") = "", "00", p.Saup),
                                      PeriodText(p.Check_Y, p.Check_M, p.Check_D), "",
                                      PeriodText(p.Come_Y, p.Come_M, p.Come_D), "", p.yCodes)
            Dim r = grdItems.Rows(i)
            SetColor(r.Cells(colCheckColor.Index), p.Check_Color)
            SetColor(r.Cells(colComeColor.Index), p.Come_Color)
            ' The row Tag holds the protect flag. A value of 1 blocks deletion, and the flag is
            ' written back unchanged on save.
            r.Tag = Trim(p.Protect & "")
        Next
    End Sub

    Private Shared Function PeriodText(y As Integer, m As Integer, d As Integer) As String
        ' An all-zero period is shown blank. Otherwise the parts are joined, so 1, 6, 0 reads
        ' 1/6/0.
        If y = 0 AndAlso m = 0 AndAlso d = 0 Then Return ""
        Return $"{y}/{m}/{d}"
    End Function

    Private Shared Sub SetColor(cell As DataGridViewCell, c As Color)
        ' An unset colour is painted white, but the Tag keeps Color.Empty, which PeriodValue
        ' writes as 0,0,0. Matching the selection colour keeps the chosen colour visible while the
        ' cell is selected.
        cell.Style.BackColor = If(c.IsEmpty, Color.White, c)
        cell.Style.SelectionBackColor = cell.Style.BackColor
        cell.Tag = c
    End Sub

    ''' <summary>"1/6/0" with colour c becomes "1/6/0/R,G,B"; a blank period is stored blank.</summary>
    Private Shared Function PeriodValue(text As String, cellTag As Object) As String
        ' Missing parts count as 0, parts past the third are ignored, and Val turns non-numbers
        ' into 0, so 2/x gives 2/0/0. With red in the Tag, 1/6 becomes 1/6/0/255,0,0.
        Dim p = Split(Trim(text & ""), "/")
        If Trim(text & "") = "" Then Return ""
        Dim y = If(p.Length > 0, CInt(Val(p(0))), 0)
        Dim m = If(p.Length > 1, CInt(Val(p(1))), 0)
        Dim d = If(p.Length > 2, CInt(Val(p(2))), 0)
        Dim c = If(TypeOf cellTag Is Color, CType(cellTag, Color), Color.Empty)
        Return $"{y}/{m}/{d}/{c.R},{c.G},{c.B}"
    End Function

    Private Sub grdItems_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdItems.CellClick
        ' Header clicks have a row index of -1. Only the two colour columns open the dialog, and
        ' Cancel leaves the colour as it was.
        If e.RowIndex < 0 Then Return
        If e.ColumnIndex <> colCheckColor.Index AndAlso e.ColumnIndex <> colComeColor.Index Then Return
        Dim cell = grdItems.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Using dlg As New ColorDialog With {.Color = If(TypeOf cell.Tag Is Color, CType(cell.Tag, Color), Color.White)}
            If dlg.ShowDialog(Me) = DialogResult.OK Then SetColor(cell, dlg.Color)
        End Using
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' A new row starts as an unprotected 바이탈 item in business unit 00, with no periods or
        ' codes. The cursor is placed on the name, which must be filled before saving.
        Dim i = grdItems.Rows.Add("바이탈", "", "00", "", "", "", "", "")
        grdItems.Rows(i).Tag = ""
        SetColor(grdItems.Rows(i).Cells(colCheckColor.Index), Color.Empty)
        SetColor(grdItems.Rows(i).Cells(colComeColor.Index), Color.Empty)
        grdItems.CurrentCell = grdItems.Rows(i).Cells(colName.Index)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim r = grdItems.CurrentRow
        If r Is Nothing Then Return
        ' Only protected rows are refused. The removal affects the grid alone until Save rewrites
        ' the table.
        If CStr(r.Tag) = "1" Then
            MessageBox.Show("잠긴 항목은 삭제할 수 없습니다.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        grdItems.Rows.Remove(r)
    End Sub

    Private Sub MoveRow(delta As Integer)
        Dim r = grdItems.CurrentRow
        If r Is Nothing Then Return
        Dim i = r.Index + delta
        If i < 0 OrElse i >= grdItems.Rows.Count Then Return
        Dim col = grdItems.CurrentCell.ColumnIndex
        ' The same row object is removed and reinserted, so its values, colour Tags and protect
        ' flag move with it. The current cell then returns to the same column.
        grdItems.Rows.Remove(r)
        grdItems.Rows.Insert(i, r)
        grdItems.CurrentCell = grdItems.Rows(i).Cells(col)
    End Sub

    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click
        MoveRow(-1)
    End Sub

    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        MoveRow(1)
    End Sub

    ''' <summary>Replaces the user's rows with the grid, in grid order. Kind and name pairs must be unique.</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' EndEdit commits a cell that is still being typed into, so the checks and inserts read
        ' its value.
        grdItems.EndEdit()
        Dim seen As New HashSet(Of String)
        For Each r As DataGridViewRow In grdItems.Rows
            Dim key = Trim(r.Cells(colGubun.Index).Value & "") & "|" & Trim(r.Cells(colName.Index).Value & "")
            ' An empty name or a repeated kind|name pair stops the save before the database is
            ' touched, with the cursor placed on that name. For example, two rows of 바이탈 and BP
            ' fail at the second row.
            If Trim(r.Cells(colName.Index).Value & "") = "" OrElse Not seen.Add(key) Then
                grdItems.CurrentCell = r.Cells(colName.Index)
                MessageBox.Show("항목명이 비었거나 같은 구분에 이미 있습니다.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Next

        Dim table = modCommon.WSREC.DBDir & ".pibase"
        Dim con = modCommon.myCon
        ' BeginTransaction needs an open connection.
        If con.State <> ConnectionState.Open Then con.Open()
        Using tr = con.BeginTransaction()
            ' Only this user's own rows (pi_admin 0) are deleted before all rows are inserted
            ' again. If an insert throws, leaving the Using block without Commit rolls back the
            ' delete as well.
            con.Execute("DELETE FROM " & table & " WHERE pi_user = @user AND pi_admin = '0'", New With {.user = _mUsrR.ID}, tr)
            Dim dup = 0
            For Each r As DataGridViewRow In grdItems.Rows
                Dim saup = Trim(r.Cells(colSaup.Index).Value & "")
                ' pi_dup takes the grid position 0, 1, 2 and so on, which is the order ListLoad
                ' sorts on. A business unit of 3 is written as 03, a blank one as 00, and
                ' pi_yscodes is always written empty.
                con.Execute("INSERT INTO " & table & " (pi_user, pi_gubun, pi_name, pi_admin, pi_saup, pi_dup, pi_check, pi_come, pi_ycodes, pi_yscodes, pi_protect) " &
                            "VALUES (@user, @gubun, @name, '0', @saup, @dup, @check, @come, @ycodes, '', @protect)",
                            New With {
                                .user = _mUsrR.ID,
                                .gubun = Trim(r.Cells(colGubun.Index).Value & ""),
                                .name = Trim(r.Cells(colName.Index).Value & ""),
                                .saup = If(saup = "", "00", Format(Val(saup), "00")),
                                dup,
                                .check = PeriodValue(r.Cells(colCheck.Index).Value, r.Cells(colCheckColor.Index).Tag),
                                .come = PeriodValue(r.Cells(colCome.Index).Value, r.Cells(colComeColor.Index).Tag),
                                .ycodes = Trim(r.Cells(colYCodes.Index).Value & ""),
                                .protect = CStr(r.Tag)}, tr)
                dup += 1
            Next
            tr.Commit()
        End Using
        ' A DialogResult of OK tells the caller that the rows were saved.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
