' Edits the field definitions stored for one form category (A to D) and shows them in a spread
' grid. Each field is an emrfield row with ef_index = 1 holding a name and five range/color pairs.
' FormSetting fills the category combo and loads the grid before opening the dialog modally.
' Listload copies each stored name into its cell's Tag, and save and delete use that Tag to tell
' the original name from an edited one. Saving validates first, then rewrites every non-empty row
' and carries renames into the ef_index = 2 rows and emrfieldlist. Deleting removes a field from
' both tables.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Public Class FrmEMRField
    ''' <summary>
    ''' Becomes True only in Load, so combo and tab change events raised while FormSetting sets Text
    ''' and the tab do not call Listload before the form is shown.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        sprField.Sheets(0).RowCount = 0
    End Sub
    ''' <summary>
    ''' Does nothing when FormGubun is blank. The combo text is built as code, two spaces, then
    ''' name, so efGbunSeek can read the category from the first character.
    ''' </summary>
    Friend Sub FormSetting(ByVal MrfCode As String, ByVal FormGubun As String)
        If Trim(FormGubun) = "" Then Exit Sub
        Call FieldComboSet(cmbFormGubun, 0, "")
        ' Listload reads rows only when this index is 0.
        tabField.SelectedTabIndex = Me.TabIndex
        cmbFormGubun.Text = FormGubun & "  " & GetFieldName(FormGubun)
        Call Listload()
        Me.ShowDialog()
    End Sub
    ''' <summary>
    ''' Returns the upper-cased first character of the combo text through efGubun. For example, text
    ''' "b  xx" gives "B" and True. Any letter other than A to D warns and returns False.
    ''' </summary>
    Private Function efGbunSeek(ByRef efGubun As String) As Boolean
        Dim rtnVal As Boolean = False
        efGubun = UCase(Microsoft.VisualBasic.Left(cmbFormGubun.Text, 1))
        Select Case efGubun
            Case "A", "B", "C", "D"
                rtnVal = True
            Case Else
                Call Msg("서식구분을 선택해주세요.", MessageBoxButtons.OK, 1, "")
        End Select
        Return rtnVal
    End Function
    ''' <summary>
    ''' Passes when the grid is empty, because LastRow is then -1 and both loops are skipped.
    ''' </summary>
    Private Function FieldSaveCheck() As Boolean
        Dim rtnVal As Boolean = False
        Dim ss As FarPoint.Win.Spread.SheetView = sprField.Sheets(0)
        With ss
            Dim FieldNameList As New List(Of String)
            Dim LastRow As Integer = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            ' First pass compares names case-insensitively, so "Temp" and "TEMP" count as
            ' duplicates.
            For ii = 0 To LastRow
                Dim tmpItem As String = Trim(.Cells(ii, .Columns("필드명칭").Index).Value)
                If tmpItem <> "" Then
                    If FieldNameList.Contains(UCase(tmpItem)) = True Then
                        Call Msg("필드명칭 중복오류: `" & tmpItem & "`가 중복되었습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
                        Return False
                    End If
                    FieldNameList.Add(UCase(tmpItem))
                End If
            Next
            ' Second pass blocks merging during a rename. Suppose row 0 changes A to B while row 1
            ' still has original name B. Saving row 0 would rename the stored A rows to B, and row
            ' 1's own rename would then move both sets. Only later rows are checked because they
            ' are saved after row ii.
            For ii = 0 To LastRow
                Dim CurrFieldName As String = Trim(.Cells(ii, .Columns("필드명칭").Index).Value)
                If CurrFieldName <> "" Then
                    Dim PrevFieldName As String = Trim(.Cells(ii, .Columns("필드명칭").Index).Tag)
                    If UCase(CurrFieldName) <> UCase(PrevFieldName) Then
                        For iii = ii + 1 To LastRow
                            Dim txt As String = Trim(.Cells(iii, .Columns("필드명칭").Index).Tag)
                            If UCase(CurrFieldName) = UCase(txt) Then
                                Call Msg("필드명칭변경오류: `" & CurrFieldName & "`은 다른 필드에 추가된 이름입니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
                                Return False
                            End If
                        Next
                    End If
                End If
            Next
            rtnVal = True
        End With
        ss = Nothing
        Return rtnVal
    End Function
    ''' <summary>
    ''' seq counts only saved rows, so gaps close. Names in grid rows 0 and 2 get ef_dup 0 and 1,
    ''' which is the order Listload reads them back in.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim seq = 0
        Dim sql = ""
        Dim efGubun = ""
        If efGbunSeek(efGubun) = False Then Exit Sub
        Dim ss As FarPoint.Win.Spread.SheetView
        With sprField
            ss = .Sheets(0)
            If FieldSaveCheck() = False Then Exit Sub
            Dim LastRow As Integer = ss.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            For ii = 0 To LastRow
                Dim ef_auto As Integer = 0
                ' Auto holds the ef_auto loaded by Listload. A row typed in by the user has none,
                ' so it stays 0 and is written as NULL.
                If IsNumeric(ss.Cells(ii, ss.Columns("Auto").Index).Value) Then ef_auto = Val(ss.Cells(ii, ss.Columns("Auto").Index).Value)
                Dim CurrFieldName As String = Trim(ss.Cells(ii, ss.Columns("필드명칭").Index).Value)
                Dim PrevFieldName As String = Trim(ss.Cells(ii, ss.Columns("필드명칭").Index).Tag)

                If CurrFieldName <> "" Then
                    Dim varRange As New List(Of String)
                    Dim varRGB As New List(Of String)
                    For jj = 1 To 5
                        Dim currColor As Color = Color.Black
                        varRange.Add(Trim(ss.Cells(ii, ss.Columns("범위" & jj).Index).Value))
                        ' Colors are stored as "R,G,B" text without alpha. A cell without a Color
                        ' value is stored as "0,0,0".
                        If TypeOf ss.Cells(ii, ss.Columns("색상" & jj).Index).Value Is Color Then
                            currColor = CType(ss.Cells(ii, ss.Columns("색상" & jj).Index).Value, Color)
                            varRGB.Add(currColor.R & "," & currColor.G & "," & currColor.B)
                        Else
                            varRGB.Add("0,0,0")
                        End If
                    Next

                    ' Rows with no ef_auto have never been saved, so no other rows carry their
                    ' name. For saved rows this runs even when the name is unchanged, and then the
                    ' updates rewrite the same value.
                    If ef_auto > 0 Then Call FieldList_FieldNameUpdate(efGubun, PrevFieldName, CurrFieldName) 'emrfieldlist테이블의 현재필드이름도 같이 변경

                    ' REPLACE overwrites a row that clashes on a unique key, otherwise it inserts.
                    ' The efGubun value is not escaped, but efGbunSeek limits it to one letter
                    ' from A to D.
                    sql = " REPLACE INTO emrfield("
                    sql = sql & " ef_auto, ef_index, ef_gubun, ef_dup, ef_fieldname, "
                    sql = sql & " ef_range1, ef_rgb1, ef_range2, ef_rgb2, "
                    sql = sql & " ef_range3, ef_rgb3, ef_range4, ef_rgb4, "
                    sql = sql & " ef_range5, ef_rgb5 "
                    sql = sql & " ) VALUES ("
                    sql = sql & " " & IIf(ef_auto <= 0, "NULL", ef_auto) & ", 1, '" & efGubun & "', " & seq & ", '" & MySqlHelper.EscapeString(CurrFieldName) & "', "
                    sql = sql & " '" & MySqlHelper.EscapeString(varRange(0)) & "', '" & varRGB(0) & "', '" & MySqlHelper.EscapeString(varRange(1)) & "', '" & varRGB(1) & "', "
                    sql = sql & " '" & MySqlHelper.EscapeString(varRange(2)) & "', '" & varRGB(2) & "', '" & MySqlHelper.EscapeString(varRange(3)) & "', '" & varRGB(3) & "', "
                    sql = sql & " '" & MySqlHelper.EscapeString(varRange(4)) & "', '" & varRGB(4) & "' "
                    sql = sql & " ) "
                    Call My_EXECUTE(myCon, sql, "emr")
                    seq += 1
                End If
            Next
            ss = Nothing
            ' Reloading refreshes the Tags and Auto values. Without it, a second save would write
            ' newly added rows again with NULL ef_auto.
            Call Listload()
        End With
    End Sub
    ''' <summary>
    ''' Returns True when an ef_index = 2 row named prevFieldName exists and newFieldName differs
    ''' from it. The comparison is exact and case-sensitive.
    ''' </summary>
    Private Function MrfField_FieldNameCheck(ByVal efGubun As String, ByVal prevFieldName As String, ByVal newFieldName As String) As Boolean
        Dim rtnVal As Boolean = False
        Dim sql As String = ""
        sql = " SELECT ef_fieldname FROM emrfield "
        sql = sql & " WHERE ef_index = 2 "
        sql = sql & " AND ef_gubun = '" & efGubun & "' "
        sql = sql & " AND ef_fieldname = '" & MySqlHelper.EscapeString(prevFieldName) & "' "
        Dim dt As DataTable = My_SELECT(myCon, sql, "emr")
        If dt.Rows.Count > 0 Then
            If Trim(dt.Rows(0)("ef_fieldname") & "") <> newFieldName Then rtnVal = True
        End If
        dt = Nothing
        Return rtnVal
    End Function
    ''' <summary>
    ''' The ef_index = 2 names and the emrfieldlist names must follow a rename. Otherwise the other
    ''' settings and the stored data lose their link to the renamed field.
    ''' </summary>
    Private Sub FieldList_FieldNameUpdate(ByVal efGubun As String, ByVal prevFieldName As String, ByVal newFieldName As String)
        Dim sql As String = ""
        'emrfield 테이블
        sql = " UPDATE emrfield SET "
        sql = sql & " ef_fieldname = '" & MySqlHelper.EscapeString(newFieldName) & "' "
        sql = sql & " WHERE ef_index = 2 "
        sql = sql & " AND ef_gubun = '" & efGubun & "' "
        sql = sql & " AND ef_fieldname = '" & MySqlHelper.EscapeString(prevFieldName) & "' "
        Call My_EXECUTE(myCon, sql, "emr") 'emrfield테이블도 업데이트(기타설정에 사용되는 ef_index=2 필드명칭)

        'emrfieldlist 테이블
        sql = " UPDATE emrfieldlist SET "
        sql = sql & " efl_fieldname = '" & MySqlHelper.EscapeString(newFieldName) & "' "
        sql = sql & " WHERE efl_efgubun = '" & efGubun & "' "
        sql = sql & " AND efl_fieldname = '" & MySqlHelper.EscapeString(prevFieldName) & "' "
        Call My_EXECUTE(myCon, sql, "emr") 'emrfieldlist테이블도 업데이트(실제 데이터에 매칭되는 필드명칭)
    End Sub

    Private Sub FrmEMRField_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' ii is not set here, so it starts at 0 and counts the data rows as they are written into the
    ''' grid.
    ''' </summary>
    Private Sub Listload()
        Dim ii As Integer
        Dim efGubun As String = ""
        Dim sql As String
        Dim dt As DataTable

        Const TABINDEX_MRFINFO = 0

        Select Case tabField.SelectedTabIndex
            Case TABINDEX_MRFINFO
                ' Setting the count to 0 first clears old values and Tags, so names from the
                ' previous category cannot reach a later save or delete.
                sprField.Sheets(0).RowCount = 0
                sprField.Sheets(0).RowCount = 10
                If efGbunSeek(efGubun) = False Then Exit Sub
                sql = " SELECT ef_auto, ef_fieldname, ef_range1, ef_rgb1, ef_range2, ef_rgb2, ef_range3, ef_rgb3, ef_range4, ef_rgb4, ef_range5, ef_rgb5 FROM emrfield "
                sql = sql & " WHERE ef_index = 1 "
                sql = sql & " AND ef_gubun = '" & efGubun & "' "
                sql = sql & " ORDER BY ef_dup "
                dt = My_SELECT(myCon, sql, "emr")
                If dt.Rows.Count > 0 Then
                    Dim ss As FarPoint.Win.Spread.SheetView = sprField.Sheets(0)
                    With ss
                        For Each x As DataRow In dt.Rows
                            Dim fName As String = Trim(x("ef_fieldname") & "")
                            .Cells(ii, .Columns("필드명칭").Index).Value = fName
                            ' The Tag keeps the stored name while the user edits Value.
                            ' FieldSaveCheck, btnSave and the Delete key all compare against it.
                            .Cells(ii, .Columns("필드명칭").Index).Tag = fName
                            .Cells(ii, .Columns("Auto").Index).Value = x("ef_auto")
                            For jj = 1 To 5
                                .Cells(ii, .Columns("범위" & jj).Index).Value = Trim(x("ef_range" & jj) & "")
                                ' Turns the stored rgb text back into a color for the cell.
                                .Cells(ii, .Columns("색상" & jj).Index).Value = ColorFromArgb_Str(Trim(x("ef_rgb" & jj) & ""))
                            Next
                            ii = ii + 1
                        Next
                    End With
                    ss = Nothing
                End If
        End Select
        dt = Nothing
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub cmbFormGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFormGubun.SelectedIndexChanged
        ' Reloads the grid for the newly chosen category.
        If FormLoadChk = True Then Call Listload()
    End Sub

    Private Sub tabField_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabField.SelectedTabChanged
        ' Reloads the grid for the newly selected tab.
        If FormLoadChk = True Then Call Listload()
    End Sub

    ''' <summary>
    ''' Works from the Tag, so the stored name is the one deleted even after the cell was edited. A
    ''' row that was never loaded from the database has no Tag and is ignored.
    ''' </summary>
    Private Sub sprField_KeyDown(sender As Object, e As KeyEventArgs) Handles sprField.KeyDown
        With sprField.Sheets(0)
            If e.KeyCode = Keys.Delete Then
                Dim efGubun As String = ""
                If efGbunSeek(efGubun) = False Then Exit Sub
                Dim curRow = .ActiveRowIndex
                If curRow < 0 Then Exit Sub
                Dim fName = Trim(.Cells(curRow, .Columns("필드명칭").Index).Tag)
                If fName = "" Then Exit Sub
                If Msg("필드명칭: `" & fName & "`에 대한 데이터를 모두 삭제합니다." & ControlChars.CrLf & "삭제 하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub
                Dim sql As String = " DELETE FROM emrfield "
                ' Both ef_index 1 and 2 rows for the name go, together with the emrfieldlist data,
                ' so nothing stays behind under the deleted name.
                sql = sql & " WHERE ef_index IN (1, 2) "
                sql = sql & " AND ef_gubun = '" & efGubun & "' "
                sql = sql & " AND ef_fieldname = '" & MySqlHelper.EscapeString(fName) & "' "
                Call My_EXECUTE(myCon, sql, "emr")

                sql = " DELETE FROM emrfieldlist "
                sql = sql & " WHERE efl_efgubun = '" & efGubun & "' "
                sql = sql & " AND efl_fieldname = '" & MySqlHelper.EscapeString(fName) & "' "
                Call My_EXECUTE(myCon, sql, "emr")

                ' A blank row is appended after the removal, so the grid keeps the same number of
                ' rows.
                .RemoveRows(curRow, 1)
                .RowCount += 1
            End If
        End With
    End Sub
End Class
