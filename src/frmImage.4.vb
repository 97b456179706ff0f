' Lets the user pick a consulting room, copy image files into that room's folder under
' WSREC.Setup56, and group checked images into a numbered bundle stored in the imc table as one
' row per image. sprImageChoice lists the available images with basicChk boxes, and sprImageReg
' lists the bundle's saved rows. Clicking a row in either grid previews it through imageSelect
' into PIC_Reg. The bundle code is padded to five digits on Enter or on leaving the box, and REset
' then reloads the bundle. Separately, the pic viewer scrolls by dragging, and its zoom and rotate
' handlers change ScaleIdx or myBmp before calling ScaleSet.
Imports System.IO
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class frmImage
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Every path below starts from the first two characters of the selected room item. Each picked
    ''' file is copied into Setup56\&lt;those two characters&gt;\ under its own name, and ImgLoad
    ''' then refreshes the list.
    ''' </summary>
    Private Sub btnImageAdd_Click(sender As Object, e As EventArgs) Handles btnImageAdd.Click
        If Me.cmbDoctor.SelectedItem = "" Then
            Msg("이미지를 추가할 진료실을 선택해 주세요!! ")
            Exit Sub
        End If

        Dim dlg As New OpenFileDialog
        Dim exist As Boolean
        Dim NewFileName As String
        Dim NewDir As String
        Dim pyConFile() As String
        Dim pySource As String
        Dim pyTarget As String

        dlg.Title = "묶음 이미지 저장"
        dlg.InitialDirectory = "C:\"
        dlg.Multiselect = True
        dlg.Filter = "image files|*.jpg;*.png;*.gif|All Files|*.*"

        If dlg.ShowDialog() = DialogResult.OK Then
            Dim i As Integer
            For i = 0 To dlg.FileNames.Length - 1
                ' The array is resized to the full selection count on each pass, and Preserve
                ' keeps the earlier entries, so pyConFile(i) is always in range.
                ReDim Preserve pyConFile(dlg.FileNames.Length - 1)
                pyConFile(i) = dlg.FileNames(i).ToString()
                ' This keeps the file name, the text after the last separator of the system's paths.
                NewFileName = System.IO.Path.GetFileName(pyConFile(i))
                ' A fresh Random is made for each file, and its value 0 to 99 becomes a name
                ' prefix on a duplicate, e.g. "a.jpg" becomes "42a.jpg". File.Copy is called with
                ' overwrite False, so if the target name already exists it raises an exception
                ' rather than replacing the file.
                Dim Rnd As Random = New Random

                ' The two branches differ only in the separator: when Setup56 already ends in "\"
                ' none is added, e.g. "D:\img\" & "01" versus "D:\img" & "\" & "01".
                If Strings.Right(WSREC.Setup56, 1) = "\" Then '디버그 용 Q드라이브 
                    exist = File.Exists(WSREC.Setup56 & Strings.Left(Me.cmbDoctor.SelectedItem, 2) & "\" & NewFileName)
                    If exist = True Then
                        ' Yes copies the file under a prefixed name; No skips only this file, and
                        ' the loop carries on.
                        If Msg("이미 가지고 있는 이미지 입니다. 또 저장하시겠습니까?", vbYesNo) = DialogResult.Yes Then
                            NewFileName = Rnd.Next(0, 100) & NewFileName
                            pyTarget = WSREC.Setup56 & Strings.Left(Me.cmbDoctor.SelectedItem, 2) & "\" & NewFileName
                            File.Copy(pyConFile(i), pyTarget, False)
                        End If
                    Else
                        pyTarget = WSREC.Setup56 & Strings.Left(Me.cmbDoctor.SelectedItem, 2) & "\" & NewFileName
                        File.Copy(pyConFile(i), pyTarget, False)
                    End If
                Else
                    exist = File.Exists(WSREC.Setup56 & "\" & Strings.Left(Me.cmbDoctor.SelectedItem, 2) & "\" & NewFileName)
                    If exist = True Then
                        If Msg("이미 가지고 있는 이미지 입니다. 또 저장하시겠습니까?", vbYesNo) = DialogResult.Yes Then
                            NewFileName = Rnd.Next(0, 100) & NewFileName
                            pyTarget = WSREC.Setup56 & "\" & Strings.Left(Me.cmbDoctor.SelectedItem, 2) & "\" & NewFileName
                            File.Copy(pyConFile(i), pyTarget, False)
                        End If
                    Else
                        pyTarget = WSREC.Setup56 & "\" & Strings.Left(Me.cmbDoctor.SelectedItem, 2) & "\" & NewFileName
                        File.Copy(pyConFile(i), pyTarget, False)
                    End If
                End If
            Next
        End If
        ' Runs even when the dialog was cancelled, so the list is reloaded either way.
        Call ImgLoad()
    End Sub

    ''' <summary>
    ''' Saves every checked image in sprImageChoice as a row of the bundle for the selected room,
    ''' each row with the next imc_dup. It then unchecks the grid and reloads the bundle views.
    ''' </summary>
    Private Sub btnReg_Click(sender As Object, e As EventArgs) Handles btnReg.Click


        Dim myQy As String
        Dim RLTTable As DataTable
        Dim jincode As String
        Dim chodong As String
        Dim code As String
        Dim nm As String
        Dim kwamok As String
        Dim kwaTable As DataTable
        Dim kwaqy As String
        Dim kwamokjincode As String
        Dim cnt As Integer = 0
        Dim MaxDupVal As Integer
        Dim imgnm As String = ""
        Dim sp1 As SheetView
        Dim Today As String = Format(Date.Now, "yyyyMMdd")

        jincode = Strings.Left(cmbDoctor.SelectedItem, 2)
        If txtBundleCode.Text <> "" Then
            ' Val then the "00000" format pads the code, e.g. "12" becomes "00012". Non-numeric
            ' text gives Val 0 and so "00000", which means code is empty only when the box is
            ' empty.
            code = Format(Val(txtBundleCode.Text), "00000")
        Else
            code = ""
        End If

        nm = Strings.Trim(txtBundleName.Text)

        If code = "" Then
            Msg("묶음코드를 입력하세요.!!!")
            txtBundleCode.Focus() : Exit Sub
        End If

        If Trim(nm) = "" Then
            Msg("묶음명칭을 입력하세요.!!!")
            txtBundleName.Focus() : Exit Sub
        End If


        sp1 = sprImageChoice.Sheets(0)
        ' The first checked row jumps to ImageChecked. Falling out of the loop means nothing is
        ' checked, so the method stops with a message.
        For i As Integer = 0 To sp1.RowCount - 1
            If sp1.Cells(i, sp1.Columns("basicChk").Index).Value = True Then
                GoTo ImageChecked
            End If
        Next
        Msg("등록할 이미지를 체크해주세요.!!!") : Exit Sub

ImageChecked:
        ' Picks the room's subject from a doctor row that is active today: either doctor_jungji is
        ' empty and doctor_ymd has begun, or today lies between doctor_ymd and doctor_jungji. Rows
        ' with doctor_etc3 '1' are excluded. yyyyMMdd strings compare in date order. The first
        ' match wins, and no match stores an empty subject.
        kwaqy = " SELECT doctor_kwamok FROM doctor "
        kwaqy += " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & Today & "' ) "
        kwaqy += " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Today & "' AND doctor_jungji >= '" & Today & "' )) "
        kwaqy += " AND doctor_etc3 <> '1' AND doctor_code = '" & EscapeSql(jincode) & "' "
        kwaTable = My_SELECT(myCon, kwaqy, WSREC.DBDir)
        If kwaTable.Rows.Count <> 0 Then
            kwamokjincode = kwaTable.Rows(0)("doctor_kwamok")
        Else
            kwamokjincode = ""
        End If
        '이미지리스트
        For j As Integer = 0 To sp1.RowCount - 1
            If sp1.Cells(j, sp1.Columns("basicChk").Index).Value = True Then
                For i As Integer = 0 To sprImageReg.Sheets(0).RowCount - 1
                    ' The cnt = 0 guard means only the first checked image that is already in the
                    ' bundle triggers the question; later duplicates are inserted without asking.
                    ' Answering No (7) skips this image alone; the remaining images, the uncheck
                    ' loop and the screen refresh still run.
                    If sp1.Cells(j, sp1.Columns("basicImage").Index).Value = sprImageReg.Sheets(0).Cells(i, sprImageReg.Sheets(0).Columns("regImage").Index).Value And cnt = 0 Then
                        cnt = cnt + 1
                        If Msg("이미 등록된 이미지 입니다. 다시 등록하시겠습니까?", vbYesNo) = 7 Then
                            GoTo NextImageReg
                        End If
                    End If
                Next

                imgnm = sp1.Cells(j, sp1.Columns("basicImage").Index).Value
                ' MaxDupQuery is asked again for each image, so each insert sees the one before
                ' it. For example, with a stored maximum of 3 the first image gets 4 and the next
                ' gets 5.
                MaxDupVal = MaxDupQuery(code)

                ' MySQL's REPLACE inserts the row, first deleting any existing row that collides
                ' with it on a primary or unique key.
                myQy = " REPLACE INTO imc (imc_code, imc_dup, imc_jinchal, imc_myung, imc_kwamok, imc_path) "
                myQy = myQy & " VALUES ( "
                myQy = myQy & " '" & code & "', '" & MaxDupVal & "', '" & EscapeSql(jincode) & "', '" & EscapeSql(nm) & "', '" & EscapeSql(kwamokjincode) & "', '" & EscapeSql(imgnm) & "' ) "
                My_EXECUTE(myCon, myQy, WSREC.DBDir)

NextImageReg:
            End If
        Next
        '기초선택 체크박스 전체 체크해제
        For j As Integer = 0 To sp1.RowCount - 1
            ' Every choice checkbox is cleared, including on rows skipped after a No answer.
            sp1.Cells(j, sp1.Columns("basicChk").Index).Value = False
        Next


        sp1 = Nothing
        '화면이동
        REset(code, jincode)
        imcQuery()
        Call bundle02Reset(code, jincode)

    End Sub

    ''' <summary>
    ''' Loads the rows of one bundle in imc_dup order. If any exist, the name comes from the first
    ''' row and the name box is locked so the bundle keeps one name. With no rows, the name box is
    ''' unlocked and both the name and the grid are cleared.
    ''' </summary>
    Private Sub REset(ByVal code As String, ByVal jinchal As String)
        Dim qy As String
        Dim tb As DataTable
        Dim Ridx As Integer

        qy = " SELECT * FROM imc WHERE imc_code = '" & EscapeSql(code) & "' AND imc_jinchal = '" & EscapeSql(jinchal) & "' ORDER BY imc_dup ASC "
        tb = My_SELECT(myCon, qy, WSREC.DBDir)
        If tb.Rows.Count <> 0 Then
            jinchal = tb.Rows(0)("imc_jinchal")
            txtBundleName.Text = tb.Rows(0)("imc_myung")
            txtBundleName.Enabled = False
            ' A room of "" or "00" in the stored row gets a message to delete and save again
            ' instead of a reselection; the grid is still filled below.
            If jinchal <> "" And jinchal <> "00" Then
                JinMyungQuery(jinchal, "cmbDoctor")
            Else
                Msg("삭제 후 다시 저장해 주세요..")
            End If
            With Me.sprImageReg.Sheets(0)
                ' RowCount is set to the number of result rows first, so each row index written
                ' below exists.
                .RowCount = tb.Rows.Count
                Ridx = 0
                For Each r As DataRow In tb.Rows
                    .Cells(Ridx, .Columns("regImage").Index).Value = r("imc_path")
                    .Cells(Ridx, .Columns("regDup").Index).Value = r("imc_dup")
                    .Cells(Ridx, .Columns("regKwa").Index).Value = r("imc_kwamok")
                    Ridx = Ridx + 1
                Next
            End With
        Else
            With Me.sprImageReg.Sheets(0)
                txtBundleName.Enabled = True
                txtBundleName.Text = ""
                .RowCount = 0
            End With
        End If
        tb = Nothing

    End Sub
    '묶음 저장을 위한 최대 dup를 얻습니다.
    '묶음이미지 끝의 공백을 제거하고 변환해야 1이 인식됩니다.
    Private Function MaxDupQuery(ByVal Code As String, Optional ByVal Jinchal As String = "") As Integer
        Dim qy As String
        Dim tb As DataTable
        ' When no room is passed, it defaults to the first two characters of the selected room
        ' item.
        If Jinchal = "" Then Jinchal = Strings.Left(cmbDoctor.SelectedItem, 2)

        qy = " SELECT max(imc_dup) FROM imc WHERE imc_code = '" & EscapeSql(Code) & "' and imc_jinchal = '" & EscapeSql(Jinchal) & "' "
        tb = My_SELECT(myCon, qy, WSREC.DBDir)
        If tb.Rows.Count <> 0 Then
            ' MAX over no matching rows still returns one row, holding NULL. Appending "" turns
            ' DBNull into "", which gives 1. A stored maximum of "3" gives Val 3 + 1 = 4. The
            ' column is read by its expression name "max(imc_dup)".
            If Trim(tb.Rows(0)("max(imc_dup)") & "") = "" Then
                MaxDupQuery = 1
            Else
                MaxDupQuery = Val(Trim(tb.Rows(0)("max(imc_dup)") & "")) + 1
            End If
        Else
            MaxDupQuery = 1
        End If
        tb = Nothing
    End Function


    Private Function imageSelect(ByVal ImgName As String, ByVal Kwamok As String) As Boolean
        Dim imgPath As String

        ' Builds the path the same way btnImageAdd_Click copies files, so an image previews from
        ' the folder it was copied to.
        If Strings.Right(WSREC.Setup56, 1) = "\" Then '디버그 용 Q드라이브 
            imgPath = WSREC.Setup56 & Kwamok & "\" & ImgName
        Else
            imgPath = WSREC.Setup56 & "\" & Kwamok & "\" & ImgName
        End If

        ' A missing file shows a message and returns False, and callers then leave PIC_Reg
        ' unchanged.
        If System.IO.File.Exists(imgPath) = False Then
            Msg("이미지가 없습니다.!!")
            imageSelect = False
            Exit Function
        End If

        ' The image library reads the file itself, so the path gets the system's separator.
        Me.PIC_Reg.Image = System.Drawing.Image.FromFile(imgPath.Replace("\"c, IO.Path.DirectorySeparatorChar))
        imageSelect = True
        Exit Function

    End Function

    ''' <summary>
    ''' Changing the room clears the code, the name, the bundle grid and the preview, reloads the
    ''' image list, and mirrors the selection into cmbJinchal.
    ''' </summary>
    Private Sub cmbDoctor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDoctor.SelectedIndexChanged
        Call Clear()
        Call ImgLoad()
        cmbJinchal.SelectedItem = cmbDoctor.SelectedItem
    End Sub

    Private Sub sprImageChoice_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprImageChoice.CellClick
        Dim sp1 As SheetView
        Dim imgPath As String
        Dim imgKwamok As String
        Dim ScreenHeight As Integer
        Dim ScreenWidth As Integer
        Dim imgHeight As Integer
        Dim imgWidth As Integer

        sp1 = Me.sprImageChoice.Sheets(0)

        ' A click on the header of column 0 inverts each row's checkbox on its own, so checked
        ' rows become unchecked rather than all being set.
        If e.ColumnHeader AndAlso e.Column = 0 Then
            If sp1.RowCount = 0 Then Exit Sub
            For ii As Integer = 0 To sp1.RowCount - 1
                If sp1.Cells(ii, sp1.Columns("basicChk").Index).Value = False Then
                    sp1.Cells(ii, sp1.Columns("basicChk").Index).Value = True
                Else
                    sp1.Cells(ii, sp1.Columns("basicChk").Index).Value = False
                End If
            Next
        End If

        If sp1.RowCount <> 0 Then

            If sp1.RowCount <> 0 Then
                imgPath = Strings.Trim(sp1.Cells(e.Row, sp1.Columns("basicImage").Index).Value)
                imgKwamok = Strings.Left(Me.cmbDoctor.SelectedItem, 2)
                ' The preview folder is the first two characters of the selected room item, and
                ' the name is the trimmed cell text.
                If imageSelect(imgPath, imgKwamok) = False Then Exit Sub
            End If


            ScreenHeight = Me.PIC_Reg.Image.Height
            ScreenWidth = Me.PIC_Reg.Image.Width
            ' StretchImage is used when the image is taller or wider than sp; otherwise AutoSize
            ' shows it at its natural size.
            If ScreenHeight > sp.Height Or ScreenWidth > sp.Width Then
                Me.PIC_Reg.SizeMode = PictureBoxSizeMode.StretchImage
            Else
                Me.PIC_Reg.SizeMode = PictureBoxSizeMode.AutoSize
            End If
            sp1 = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The choice grid is left as it is, and the caller reloads it.
    ''' </summary>
    Private Sub Clear()
        Me.cmbDoctor.Text = ""
        Me.txtBundleCode.Text = ""
        Me.txtBundleName.Text = ""
        Me.txtBundleName.Enabled = True
        Me.sprImageReg.Sheets(0).RowCount = 0
        Me.PIC_Reg.Image = Nothing
    End Sub

    ''' <summary>
    ''' On Enter the code is padded and the bundle reloaded. The bundle grid is enabled only when
    ''' the choice grid has rows, and focus then moves to the name box.
    ''' </summary>
    Private Sub txtBundleCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBundleCode.KeyDown
        Dim code As String
        Dim jinchal As String
        Select Case e.KeyCode
            Case Keys.Enter
                ' Empty text becomes "00000" here, because Val of "" is 0.
                Me.txtBundleCode.Text = Format(Val(Me.txtBundleCode.Text), "00000")
                code = Me.txtBundleCode.Text
                jinchal = Strings.Left(Me.cmbDoctor.SelectedItem, 2)
                If code <> "" Then
                    Me.txtBundleCode.Text = code
                    Call REset(code, jinchal)
                    If Me.sprImageChoice.Sheets(0).RowCount = 0 Then
                        Me.sprImageReg.Enabled = False
                    Else
                        Me.sprImageReg.Enabled = True
                    End If
                    Me.txtBundleName.Focus()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Repeats the Enter handler. Enter moves focus to the name box, which raises Leave, so one
    ''' Enter can reload the bundle twice.
    ''' </summary>
    Private Sub txtBundleCode_Leave(sender As Object, e As EventArgs) Handles txtBundleCode.Leave

        Dim code As String
        Dim jinchal As String

        Me.txtBundleCode.Text = Format(Val(Me.txtBundleCode.Text), "00000")
        code = Me.txtBundleCode.Text
        jinchal = Strings.Left(Me.cmbDoctor.SelectedItem, 2)
        If code <> "" Then
            Me.txtBundleCode.Text = code
            Call REset(code, jinchal)
            If Me.sprImageChoice.Sheets(0).RowCount = 0 Then
                Me.sprImageReg.Enabled = False
            Else
                Me.sprImageReg.Enabled = True
            End If
            Me.txtBundleName.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Each checked bundle row is deleted at once, matched on code, room, path and imc_dup, so a
    ''' repeated image loses only the row that was checked. The names and dups are also collected
    ''' into arrays.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim sp1 As SheetView
        Dim myQy As String
        Dim dup() As Integer
        Dim code As String
        Dim jinchal As String
        Dim imgnm() As String
        Dim cnt As Integer

        sp1 = Me.sprImageReg.Sheets(0)
        code = Format(Val(Me.txtBundleCode.Text), "00000")
        jinchal = Strings.Left(Me.cmbDoctor.SelectedItem, 2)
        For i As Integer = 0 To sp1.RowCount - 1
            If sp1.Cells(i, sp1.Columns("regChk").Index).Value = True Then
                ReDim Preserve imgnm(cnt)
                ReDim Preserve dup(cnt)
                imgnm(cnt) = Strings.Trim(sp1.Cells(i, sp1.Columns("regImage").Index).Value)
                ' The trimmed cell text is converted implicitly to Integer when it is stored in
                ' dup.
                dup(cnt) = Strings.Trim(sp1.Cells(i, sp1.Columns("regDup").Index).Value)

                myQy = " DELETE FROM imc WHERE imc_code = '" & code & "' "
                myQy = myQy & " AND imc_jinchal = '" & EscapeSql(jinchal) & "' AND imc_path = '" & EscapeSql(imgnm(cnt)) & "' AND imc_dup = '" & dup(cnt) & "' "
                My_EXECUTE(myCon, myQy, WSREC.DBDir)

                cnt = cnt + 1
            End If
        Next

        ' This check comes after the loop, so the message appears only when no row was checked and
        ' nothing was deleted.
        If cnt = 0 Then
            Msg("등록된 이미지에서 삭제할 이미지를 체크 후 삭제버튼을 눌러주세요!!")
            Exit Sub
        End If

        For i As Integer = 0 To sp1.RowCount - 1
            sp1.Cells(i, sp1.Columns("regChk").Index).Value = False
        Next

        Call REset(code, jinchal)
        Call imcQuery()

        ' bundle02Reset runs only when sprBundle02 already shows rows.
        If sprBundle02.Sheets(0).RowCount <> 0 Then
            Call bundle02Reset(code, jinchal)

        End If
        ' imageExistChk runs with 0 and then with 1 after the reloads.
        imageExistChk(0)
        imageExistChk(1)
        sp1 = Nothing
    End Sub

    ''' <summary>
    ''' Mirrors sprImageChoice_CellClick for the bundle grid, using the regChk and regImage columns.
    ''' </summary>
    Private Sub sprImageReg_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprImageReg.CellClick
        Dim sp1 As SheetView


        Dim imgPath As String
        Dim imgKwamok As String
        Dim ScreenHeight As Integer
        Dim ScreenWidth As Integer
        Dim imgHeight As Integer
        Dim imgWidth As Integer

        sp1 = Me.sprImageReg.Sheets(0)
        If e.ColumnHeader AndAlso e.Column = 0 Then
            For ii As Integer = 0 To sp1.RowCount - 1
                If sp1.RowCount = 0 Then Exit Sub
                If sp1.Cells(ii, sp1.Columns("regChk").Index).Value = False Then
                    sp1.Cells(ii, sp1.Columns("regChk").Index).Value = True
                Else
                    sp1.Cells(ii, sp1.Columns("regChk").Index).Value = False
                End If
            Next
        End If

        If sp1.RowCount <> 0 Then

            If sp1.RowCount <> 0 Then
                imgPath = Strings.Trim(sp1.Cells(e.Row, sp1.Columns("regImage").Index).Value)
                imgKwamok = Strings.Left(Me.cmbDoctor.SelectedItem, 2)
                If imageSelect(imgPath, imgKwamok) = False Then
                    Exit Sub
                End If
            End If


            ScreenHeight = Me.PIC_Reg.Image.Height
            ScreenWidth = Me.PIC_Reg.Image.Width
            If ScreenHeight > sp.Height Or ScreenWidth > sp.Width Then
                Me.PIC_Reg.SizeMode = PictureBoxSizeMode.StretchImage
            Else
                Me.PIC_Reg.SizeMode = PictureBoxSizeMode.AutoSize
            End If
            sp1 = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Selects the room's display text, the code plus three spaces plus doctor_myung, in the combo
    ''' named by Gubun. It uses the same active-today filter as btnReg_Click, newest doctor_ymd
    ''' first. Gubun is matched exactly, e.g. "cmbjinchal" with a lowercase j. Any other value, or
    ''' no matching row, changes nothing.
    ''' </summary>
    Private Sub JinMyungQuery(ByVal Code As String, ByVal Gubun As String)
        Dim today As String
        Dim qy As String
        Dim tb As DataTable

        today = Format(Date.Now, "yyyyMMdd")
        qy = " SELECT doctor_code, doctor_myung, doctor_name, doctor_jungji, doctor_etc7 FROM doctor "
        qy = qy & "  WHERE  doctor_code = '" & EscapeSql(Code) & "' AND (( doctor_jungji = '' AND doctor_ymd <= '" & today & "' )"
        qy = qy & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & today & "' AND doctor_jungji >= '" & today & "')) "
        qy = qy & " AND doctor_etc3 <> '1' ORDER BY doctor_code ASC, doctor_ymd DESC "
        tb = My_SELECT(myCon, qy, WSREC.DBDir)
        If tb.Rows.Count <> 0 Then
            If Gubun = "cmbjinchal" Then
                cmbJinchal.SelectedItem = tb.Rows(0)("doctor_code") & "   " & tb.Rows(0)("doctor_myung")
            ElseIf Gubun = "cmbDoctor" Then
                cmbDoctor.SelectedItem = tb.Rows(0)("doctor_code") & "   " & tb.Rows(0)("doctor_myung")
            ElseIf Gubun = "directAdd" Then
                ' directAdd also sets Text, so the string shows even when the list has no such
                ' item.
                cmbDoctor.SelectedItem = tb.Rows(0)("doctor_code") & "   " & tb.Rows(0)("doctor_myung")
                cmbDoctor.Text = tb.Rows(0)("doctor_code") & "   " & tb.Rows(0)("doctor_myung")
            End If

        End If
        tb = Nothing
    End Sub


    ''' <summary>
    ''' Stores the press point that pic_MouseMove measures the drag from.
    ''' </summary>
    Private Sub pic_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pic.MouseDown
        If e.Button = MouseButtons.Left Then
            svX = e.X
            svY = e.Y
        End If
    End Sub

    Private Sub pic_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pic.MouseMove
        If e.Button = MouseButtons.Left Then
            ' AutoScrollPosition reads back as negative offsets but is set with positive ones, so
            ' subtracting the read value converts it. For example, scrolled 50 reads -50, and
            ' pressing at x 100 then moving to 80 gives 100 - 80 + 50 = 70.
            Dim xx As Integer = Me.pnlBack03.AutoScrollPosition.X
            Dim yy As Integer = Me.pnlBack03.AutoScrollPosition.Y
            Me.pnlBack03.AutoScrollPosition = New Point(
                svX - e.X - xx,
                svY - e.Y - yy
            )
        End If
    End Sub

    Private Sub pic_MouseWheel(sender As Object, e As MouseEventArgs) Handles pic.MouseWheel
        If Me.pic.Image Is Nothing Then Return
        ' Each wheel notch changes ScaleIdx by 5; a zero delta leaves it as it is, but ScaleSet
        ' still runs.
        Select Case e.Delta
            Case Is > 0
                ScaleIdx += 5
            Case Is < 0
                ScaleIdx -= 5
        End Select
        ScaleSet()
    End Sub

    Private Sub btnScaleUp_Click(sender As Object, e As EventArgs) Handles btnScaleUp.Click
        ' The buttons step ScaleIdx by 10 and, unlike the wheel and the entry box, do not check
        ' for an image first.
        ScaleIdx += 10
        ScaleSet()
    End Sub

    Private Sub btnScaleDown_Click(sender As Object, e As EventArgs) Handles btnScaleDown.Click
        ScaleIdx -= 10
        ScaleSet()
    End Sub

    Private Sub iiScale_KeyDown(sender As Object, e As KeyEventArgs) Handles iiScale.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        If Me.pic.Image Is Nothing Then Return
        ' The typed value replaces ScaleIdx outright, and the Tab keystroke then moves focus off
        ' the box.
        Dim val As Integer = Me.iiScale.Value
        Me.ScaleIdx = val
        Me.ScaleSet()
        SendKeys.Send("{tab}")
    End Sub

    Private Sub btnLeft_Click(sender As Object, e As EventArgs) Handles btnLeft.Click
        ' Rotate270FlipNone turns myBmp a quarter turn counterclockwise in place, and ScaleSet
        ' then redraws at the current scale.
        Me.myBmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
        Me.ScaleSet()
    End Sub

    Private Sub btnRight_Click(sender As Object, e As EventArgs) Handles btnRight.Click
        ' Rotate90FlipNone turns myBmp a quarter turn clockwise in place before the redraw.
        Me.myBmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
        Me.ScaleSet()
    End Sub

End Class
