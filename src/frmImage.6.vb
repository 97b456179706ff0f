' Event handlers behind the image form that edit the imc table and move through the sheets of two
' grids. sprBundle01 holds one row per code/jinchal pair. sprBundle02 holds the entries of the
' pair that is active, each with BD_img, BD_jin and a BD_dup sequence number. The menu handlers
' build SQL from the active rows, escape text values through EscapeSql, and run it with
' modCommon.My_SELECT or My_EXECUTE on myCon. They then rebuild the grids through
' bundle02Reset/imageExistChk or imcQuery. The arrow buttons and the Up/Down keys change which
' sprBundle02 row is shown and pass its BD_img and BD_jin to imcSelect.
Imports pelnodexModCommon

Partial Public Class frmImage
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Turns Nothing into an empty string so callers can concatenate the result straight into SQL
    ''' text. Any other value is escaped by MySqlHelper.EscapeString.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Swaps the active sprBundle02 entry with the next one (BD_dup n and n+1) inside the imc rows
    ''' of the code/jinchal that is selected.
    ''' </summary>
    Private Sub 순서ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles 순서ToolStripMenuItem2.Click
        Dim SQL As String


        Dim dt As DataTable

        Dim B_code As String
        Dim imc_jinchal As String = ""

        Dim dup_no1 As String
        Dim dup_no2 As String

        Dim dup1 As String
        Dim dup2 As String

        With sprBundle02.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            B_code = sprBundle01.Sheets(0).Cells(sprBundle01.Sheets(0).ActiveRowIndex, sprBundle01.Sheets(0).Columns("B_code").Index).Value
            imc_jinchal = .Cells(.ActiveRowIndex, .Columns("BD_jin").Index).Value
            ' Val turns a blank BD_dup into 0. For BD_dup 3 this gives dup_no1 "4", dup1 "4000",
            ' dup_no2 "3" and dup2 "3000".
            dup_no1 = Val(.Cells(.ActiveRowIndex, .Columns("BD_dup").Index).Value) + 1
            dup1 = dup_no1 & "000"
            dup_no2 = Val(.Cells(.ActiveRowIndex, .Columns("BD_dup").Index).Value)
            dup2 = dup_no2 & "000"

            SQL = " SELECT max(imc_dup) FROM imc WHERE imc_code = '" & EscapeSql(B_code) & "' AND imc_jinchal = '" & EscapeSql(imc_jinchal) & "' "

            dt = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)

            ' If the active entry already has the highest imc_dup, there is no next entry to swap
            ' with, so nothing changes.
            If dup_no2 = dt.Rows(0)("max(imc_dup)") Then
                Exit Sub
            End If

            ' The first pass moves both rows to the temporary "…000" values (4→4000, 3→3000).
            ' MySQL applies the two imc_dup assignments left to right, so the second CASE sees the
            ' result of the first. A direct swap in one statement would change 4→3 and then 3→4
            ' again, which undoes it.
            SQL = " UPDATE imc SET "
            SQL = SQL & " imc_dup = CASE imc_dup WHEN '" & dup_no1 & "' then '" & dup1 & "' ELSE imc_dup END, "
            SQL = SQL & " imc_dup = CASE imc_dup WHEN '" & dup_no2 & "' then '" & dup2 & "' ELSE imc_dup END "
            SQL = SQL & " WHERE imc_dup in ('" & dup_no1 & "', '" & dup_no2 & "') AND imc_code = '" & EscapeSql(B_code) & "' AND imc_jinchal = '" & EscapeSql(imc_jinchal) & "' "

            modCommon.My_EXECUTE(myCon, SQL, WSREC.DBDir)

            ' The second pass gives the temporary values their final numbers: 4000→3 and 3000→4.
            ' The two rows have now traded places.
            SQL = " UPDATE imc SET "
            SQL = SQL & " imc_dup = CASE imc_dup WHEN '" & dup1 & "' then '" & dup_no2 & "' ELSE imc_dup END, "
            SQL = SQL & " imc_dup = CASE imc_dup WHEN '" & dup2 & "' then '" & dup_no1 & "' ELSE imc_dup END "
            SQL = SQL & " WHERE imc_dup in ('" & dup1 & "', '" & dup2 & "') AND imc_code = '" & EscapeSql(B_code) & "' AND imc_jinchal = '" & EscapeSql(imc_jinchal) & "' "

            modCommon.My_EXECUTE(myCon, SQL, WSREC.DBDir)

            ' 초기화

            bundle02Reset(B_code, imc_jinchal)
            imageExistChk(1)

            ' Makes the moved entry active again at its new position, BD_dup n+1, so calling the
            ' swap again keeps moving it down.
            For i As Integer = 0 To .RowCount - 1
                If .Cells(i, .Columns("BD_dup").Index).Value = dup_no1 Then
                    .SetActiveCell(i, 0)
                    Exit For
                End If
            Next
        End With
    End Sub


    ''' <summary>
    ''' Sets imc_myung on every imc row that has the active sprBundle01 code and jinchal.
    ''' </summary>
    Private Sub 묶음명칭수정ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 묶음명칭수정ToolStripMenuItem.Click  ' 묶음 명칭 수정

        Dim SQL As String
        Dim newB_myung As String

        Dim B_code As String
        Dim B_jin As String

        Do
            ' InputBox also returns an empty string on Cancel, so an empty answer ends the
            ' rename.
            newB_myung = InputBox("묶음 명칭 변경", "Ixnenex", "변경할 명칭을 적어주세요...")
            ' This exit is the only way out of the loop on an empty answer, so the Loop While
            ' condition never causes a second prompt.
            If newB_myung = "" Then Exit Sub
        Loop While newB_myung = ""

        With sprBundle01.Sheets(0)

            If .RowCount <> 0 Then

                B_code = .Cells(.ActiveRowIndex, .Columns("B_code").Index).Value
                B_jin = .Cells(.ActiveRowIndex, .Columns("B_jin").Index).Value

                SQL = " UPDATE imc SET imc_myung = '" & EscapeSql(newB_myung) & "' WHERE imc_code = '" & EscapeSql(B_code) & "' AND imc_jinchal = '" & EscapeSql(B_jin) & "' "

                modCommon.My_EXECUTE(myCon, SQL, WSREC.DBDir)

            End If

        End With

        ' imcQuery runs even when sprBundle01 is empty and no update was made.
        imcQuery()

    End Sub

    ''' <summary>
    ''' The four navigation buttons show only while the pointer rests on the picture. The hover
    ''' handlers for the grids and pnlBack01 hide them again.
    ''' </summary>
    Private Sub pic_MouseHover(sender As Object, e As EventArgs) Handles pic.MouseHover
        btn_L.Visible = True
        btn_LL.Visible = True
        btn_R.Visible = True
        btn_RR.Visible = True
    End Sub

    Private Sub sprBundle01_MouseHover(sender As Object, e As EventArgs) Handles sprBundle01.MouseHover
        btn_L.Visible = False
        btn_LL.Visible = False
        btn_R.Visible = False
        btn_RR.Visible = False
    End Sub

    Private Sub sprBundle02_MouseHover(sender As Object, e As EventArgs) Handles sprBundle02.MouseHover
        btn_L.Visible = False
        btn_LL.Visible = False
        btn_R.Visible = False
        btn_RR.Visible = False
    End Sub

    Private Sub pnlBack01_MouseHover(sender As Object, e As EventArgs) Handles pnlBack01.MouseHover
        btn_L.Visible = False
        btn_LL.Visible = False
        btn_R.Visible = False
        btn_RR.Visible = False
    End Sub

    ''' <summary>
    ''' Steps to the previous sprBundle02 row and shows its image. When the first row is already
    ''' active, nothing happens.
    ''' </summary>
    Private Sub Btn_L_Click(sender As Object, e As EventArgs) Handles Btn_L.Click
        Dim Row As Integer
        Dim BD_img As String
        Dim BD_jin As String

        With sprBundle02.Sheets(0)
            Row = .ActiveRowIndex

            If Row > 0 Then
                .SetActiveCell(Row - 1, 0)

                ' Trim removes padding from BD_img before it is passed to imcSelect. BD_jin is
                ' passed as it is.
                BD_img = Trim(.Cells(Row - 1, .Columns("BD_img").Index).Value)
                BD_jin = .Cells(Row - 1, .Columns("BD_jin").Index).Value

                imcSelect(BD_img, BD_jin, False)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Jumps to the first sprBundle02 row and shows its image.
    ''' </summary>
    Private Sub Btn_LL_Click(sender As Object, e As EventArgs) Handles Btn_LL.Click
        Dim BD_img As String
        Dim BD_jin As String

        With sprBundle02.Sheets(0)
            .SetActiveCell(0, 0)

            If .RowCount = 0 Then Exit Sub

            BD_img = Trim(.Cells(0, .Columns("BD_img").Index).Value)
            BD_jin = .Cells(0, .Columns("BD_jin").Index).Value

            imcSelect(BD_img, BD_jin, False)

        End With

    End Sub

    ''' <summary>
    ''' Steps to the next sprBundle02 row and shows its image, but only when the last row is not
    ''' already active.
    ''' </summary>
    Private Sub Btn_R_Click(sender As Object, e As EventArgs) Handles Btn_R.Click
        Dim Row As Integer
        Dim BD_img As String
        Dim BD_jin As String

        With sprBundle02.Sheets(0)
            Row = .ActiveRowIndex

            If Row <> .RowCount - 1 Then
                .SetActiveCell(Row + 1, 0)
                BD_img = Trim(.Cells(Row + 1, .Columns("BD_img").Index).Value)
                BD_jin = .Cells(Row + 1, .Columns("BD_jin").Index).Value

                imcSelect(BD_img, BD_jin, False)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Jumps to the last sprBundle02 row and shows its image.
    ''' </summary>
    Private Sub Btn_RR_Click(sender As Object, e As EventArgs) Handles Btn_RR.Click
        Dim BD_img As String
        Dim BD_jin As String

        With sprBundle02.Sheets(0)
            .SetActiveCell(.RowCount - 1, 0)

            If .RowCount = 0 Then Exit Sub

            BD_img = Trim(.Cells(.RowCount - 1, .Columns("BD_img").Index).Value)
            BD_jin = .Cells(.RowCount - 1, .Columns("BD_jin").Index).Value

            imcSelect(BD_img, BD_jin, False)
        End With

    End Sub


    ''' <summary>
    ''' For Up and Down, this loads the image of the row above or below the active one. It does not
    ''' call SetActiveCell itself. On the first row Up does nothing, and on the last row Down does
    ''' nothing.
    ''' </summary>
    Private Sub sprBundle02_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprBundle02.DialogKey
        Dim Row As Integer
        Dim BD_img As String
        Dim BD_jin As String
        Select Case e.KeyCode
            Case Keys.Up
                With sprBundle02.Sheets(0)

                    Row = .ActiveRowIndex

                    If Row <> 0 Then
                        BD_img = Trim(.Cells(Row - 1, .Columns("BD_img").Index).Value)
                        BD_jin = .Cells(Row - 1, .Columns("BD_jin").Index).Value

                        imcSelect(BD_img, BD_jin, False)

                    End If
                End With

            Case Keys.Down

                With sprBundle02.Sheets(0)

                    Row = .ActiveRowIndex

                    If Row <> .RowCount - 1 Then
                        BD_img = Trim(.Cells(Row + 1, .Columns("BD_img").Index).Value)
                        BD_jin = .Cells(Row + 1, .Columns("BD_jin").Index).Value

                        imcSelect(BD_img, BD_jin, False)
                    End If
                End With

        End Select

    End Sub

    ''' <summary>
    ''' Deletes the images of the active sprBundle01 code/jinchal through bundleImageDelete, with
    ''' both remaining arguments empty. It then calls REset, bundle02Reset and imageExistChk(0) for
    ''' that pair. When the grid is empty, it shows a message instead.
    ''' </summary>
    Private Sub 묶음코드삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 묶음코드삭제ToolStripMenuItem.Click

        Dim B_code As String
        Dim B_jin As String

        With sprBundle01.Sheets(0)

            If .RowCount <> 0 Then

                B_code = .Cells(.ActiveRowIndex, .Columns("B_code").Index).Value
                B_jin = .Cells(.ActiveRowIndex, .Columns("B_jin").Index).Value

                bundleImageDelete(B_code, B_jin, "", "")

                REset(B_code, B_jin)

                ' 초기화

                bundle02Reset(B_code, B_jin)
                imageExistChk(0)

            Else
                Msg("삭제할 자료가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub

            End If

        End With

    End Sub

    ''' <summary>
    ''' Keeps sp the same size as pnlBack03 when the form is resized. It does this only while sp is
    ''' visible, so a hidden sp keeps its old size.
    ''' </summary>
    Private Sub frmImage_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If sp.Visible = True Then
            sp.Width = pnlBack03.Width
            sp.Height = pnlBack03.Height
        End If
    End Sub

End Class
