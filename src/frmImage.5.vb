' Manages image bundles stored in the imc table. Selecting a bundle row in sprBundle01 loads its
' imc rows, in imc_dup order, into sprBundle02, and clicking a sprBundle02 row shows that image.
' imcSelect builds the file path from WSREC.Setup56, the jinchal value and the stored path.
' imageShow copies the image into the shared myBmp field and sizes the form, and ScaleSet redraws
' pic from myBmp at ScaleIdx percent. Delete, delete-all and move-up change imc rows and then
' rebuild sprBundle02 through bundle02Reset. Several handlers also leave registration mode by
' collapsing the sp panel when btnRegToggle reads ON.
Imports pelnodexModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Public Class frmImage
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Loads the clicked bundle's images into sprBundle02 and shows the first one. The
    ''' registration-mode reset at the end runs even when a column header was clicked.
    ''' </summary>
    Private Sub sprBundle01_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBundle01.CellClick
        With sprBundle01.ActiveSheet
            Dim db02 As DataTable
            If Not e.ColumnHeader Then

                If e.Button = MouseButtons.Right Or e.Button = MouseButtons.Left Then
                    ' Moving the active cell on a right click as well makes the context-menu
                    ' commands act on the row under the mouse, since they read ActiveRowIndex.
                    .SetActiveCell(e.Row, 0)
                End If
                Dim BCode As String = Trim(.Cells(e.Row, .Columns("B_code").Index).Value)
                Dim Jin As String = .Cells(e.Row, .Columns("B_jin").Index).Value

                Dim sSql As String = " SELECT * FROM imc WHERE imc_code = '" & SqlText(BCode) & "' "
                sSql = sSql & " AND imc_jinchal = '" & SqlText(Jin) & "' "
                ' Sorting by imc_dup puts the first image of the bundle in sheet row 0, which is
                ' the row displayed below.
                sSql = sSql & " ORDER BY imc_dup ASC "

                db02 = My_SELECT(myCon, sSql, WSREC.DBDir)

                If db02.Rows.Count <> 0 Then
                    sprBundle02.ActiveSheet.RowCount = db02.Rows.Count
                End If
                ' Setting RowCount to the result size, including zero, drops rows left over from
                ' the previously selected bundle.
                sprBundle02.Sheets(0).RowCount = db02.Rows.Count

                ' x starts at 0 and counts the sheet row that each DataRow is written to.
                Dim x As Integer
                For Each k As DataRow In db02.Rows
                    With sprBundle02.Sheets(0)
                        ' Appending "" turns a DBNull column into an empty string before Trim.
                        .Cells(x, .Columns("BD_img").Index).Value = Trim(k("imc_path") & "")
                        .Cells(x, .Columns("BD_dup").Index).Value = Trim(k("imc_dup") & "")
                        .Cells(x, .Columns("BD_jin").Index).Value = Trim(k("imc_jinchal") & "")
                    End With

                x += 1
                Next
                imageExistChk(1)

                sprBundle02.ActiveSheet.SetActiveCell(0, 0)

                Dim kName As String = Trim(sprBundle02.ActiveSheet.Cells(0, sprBundle02.ActiveSheet.Columns("BD_img").Index).Value)
                Dim kjin As String = sprBundle02.ActiveSheet.Cells(0, sprBundle02.ActiveSheet.Columns("BD_jin").Index).Value
                ' chname False selects the shorter not-found message for this automatic display.
                imcSelect(kName, kjin, False)
            End If
            db02 = Nothing
        End With

        ' When btnRegToggle reads ON, it is switched to OFF. If sp is open, sp is moved back into
        ' pnlBack03 with zero-size open bounds and closed, scrolling and the image settings panel
        ' are restored, and the form is cleared. sp is hidden whether or not it was open.
        If btnRegToggle.Text = "묶음등록ON" Then

            btnRegToggle.Text = "묶음등록OFF"
            If sp.IsOpen Then
                sp.Parent = pnlBack03
                sp.OpenBounds = New Rectangle(sp.Width, sp.Height, 0, 0)
                sp.IsOpen = False
                pnlBack03.AutoScroll = True
                pnl_imageSet.Visible = True
                Call Clear()
            End If
            sp.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' A right click only moves the active cell so the context menu targets that row. A left click
    ''' shows the row's image and leaves registration mode in the same way as sprBundle01_CellClick.
    ''' </summary>
    Private Sub sprBundle02_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBundle02.CellClick
        If e.Button = MouseButtons.Right Then
            sprBundle02.Sheets(0).SetActiveCell(e.Row, 0)
        End If

        If e.Button = MouseButtons.Left Then
            With sprBundle02.Sheets(0)
                ' The RowCount check prevents reading cells when sprBundle02 is empty.
                If .RowCount <> 0 Then
                    Dim Name As String = Trim(.Cells(e.Row, .Columns("BD_img").Index).Value)
                    Dim kjin As String = .Cells(e.Row, .Columns("BD_jin").Index).Value
                    ' chname True adds a hint to the not-found message that the file may have been
                    ' renamed.
                    imcSelect(Name, kjin, True)
                    If btnRegToggle.Text = "묶음등록ON" Then

                        btnRegToggle.Text = "묶음등록OFF"
                        If sp.IsOpen Then
                            sp.Parent = pnlBack03
                            sp.OpenBounds = New Rectangle(sp.Width, sp.Height, 0, 0)
                            sp.IsOpen = False
                            pnlBack03.AutoScroll = True
                            pnl_imageSet.Visible = True
                            Call Clear()
                        End If
                        sp.Visible = False

                    End If
                End If


            End With
        End If

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Kwamok receives the jinchal value from every caller shown. For example, Setup56 "D:\img",
    ''' Kwamok "01" and ImgName "a.jpg" give "D:\img\01\a.jpg". A backslash is inserted only when
    ''' Setup56 does not already end with one.
    ''' </summary>
    Private Sub imcSelect(ByVal ImgName As String, ByVal Kwamok As String, Optional ByVal chname As Boolean = False)

        Dim FullImageName As String
        If Microsoft.VisualBasic.Right(WSREC.Setup56, 1) = "\" Then
            FullImageName = WSREC.Setup56 & Kwamok & "\" & ImgName
        Else
            FullImageName = WSREC.Setup56 & "\" & Kwamok & "\" & ImgName
        End If
        ' On a missing file, a message is shown and the picture is cleared. The method returns
        ' before myBmp or the form size are touched.
        If Not IO.File.Exists(FullImageName) Then
            If chname = True Then
                Msg("해당 폴더에 이미지가 없거나 이름이 변경되었을 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
            Else
                Msg("해당 폴더에 이미지가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            End If

            pic.Image = Nothing
            Exit Sub
        End If

        ' Image.FromFile keeps the file locked until the image is disposed. ScaleSet disposes it
        ' for non-GIF files, while a GIF stays loaded so it can animate.
        ' The image library reads the file itself, so the path gets the system's separator.
        pic.Image = Drawing.Image.FromFile(FullImageName.Replace("\"c, IO.Path.DirectorySeparatorChar))

        ' The check uses the last three characters and is case-sensitive, so "a.GIF" takes the
        ' non-GIF branch. A GIF skips ScaleSet, and the scale controls are hidden because that
        ' image is never rescaled.
        If Microsoft.VisualBasic.Right(ImgName, 3) = "gif" Then
            Call imageShow(pic.Image, True)
            pnl_imageSet.Visible = False
        Else
            pnl_imageSet.Visible = True
            Call imageShow(pic.Image, False)

        End If


    End Sub
    ''' <summary>
    ''' Copies img into myBmp, the source that ScaleSet resamples at every zoom change. The form is
    ''' sized to the image plus the client width and the pnlBack03 size. If either dimension would
    ''' exceed 1280 by 900, both are set to that cap. For example, an 800x600 image with client
    ''' width 1000 and panel width 700 gives w = 2500, so the form becomes 1280x900.
    ''' </summary>
    Private Sub imageShow(img As Image, Optional gif As Boolean = False)
        myBmp = New Bitmap(img)

        Dim stH As Integer = Me.ClientRectangle.Top + pnlBack03.Height
        Dim stW As Integer = Me.ClientRectangle.Width + pnlBack03.Width


        Dim w As Integer = myBmp.Width + stW
        Dim h As Integer = myBmp.Height + stH
        If w > 1280 Or h > 900 Then
            Me.Size = New Size(1280, 900)
        Else
            Me.Size = New Size(w, h)
        End If
        If gif = False Then Call ScaleSet()
    End Sub

    ''' <summary>
    ''' Clamps ScaleIdx to 5 through 300 and scales myBmp by ScaleIdx / 100. For example, 400x300 at
    ''' 50 gives 200x150. pic is made at least as large as pnlBack03, so a small image never shrinks
    ''' the box below the panel, while a larger one makes the panel scroll.
    ''' </summary>
    Private Sub ScaleSet()
        If ScaleIdx >= 300 Then ScaleIdx = 300
        If ScaleIdx <= 5 Then ScaleIdx = 5
        ' The / operator yields a Double, and assigning it to Integer rounds rather than
        ' truncates.
        Dim W As Integer = myBmp.Width * (ScaleIdx / 100)
        Dim H As Integer = myBmp.Height * (ScaleIdx / 100)
        Dim pw As Integer = pnlBack03.Width
        Dim ph As Integer = pnlBack03.Height
        Dim kW As Integer = W
        Dim kH As Integer = H
        If W <= pw Then kW = pw
        If H < ph Then kH = ph
        ' The old pic image is disposed before replacement so its bitmap is released, and with it
        ' any file it was loaded from.
        If pic.Image IsNot Nothing Then pic.Image.Dispose()
        pic.Size = New Size(kW, kH)
        pic.Image = New Bitmap(myBmp, W, H)

        ' iiScale is updated to the clamped value so the control never shows a value outside 5
        ' through 300.
        iiScale.Value = ScaleIdx
    End Sub

    ''' <summary>
    ''' After imcQuery reloads sprBundle01, the bundle being registered is reselected by matching
    ''' both code and name. Otherwise row 0 is selected. Its images are then loaded into sprBundle02
    ''' and the first is displayed.
    ''' </summary>
    Private Sub cmbJinchal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJinchal.SelectedIndexChanged
        imcQuery()

        With sprBundle01.Sheets(0)
            If sp.IsOpen = True Then
                If txtBundleCode.Text <> "" And txtBundleName.Text <> "" Then
                    For i As Integer = 0 To .RowCount - 1
                        ' If no row matches, the loop ends without moving the active cell.
                        If .Cells(i, .Columns("B_code").Index).Value = txtBundleCode.Text And .Cells(i, .Columns("B_name").Index).Value = txtBundleName.Text Then
                            .SetActiveCell(i, 0)
                            Exit For
                        End If
                    Next
                Else
                    .SetActiveCell(0, 0)
                End If
            Else
                .SetActiveCell(0, 0)
            End If
            Dim db02 As DataTable
            If .RowCount <> 0 Then
                Dim code1 As String = Trim(.Cells(.ActiveRowIndex, .Columns("B_code").Index).Value)
                Dim jinchal1 As String = .Cells(.ActiveRowIndex, .Columns("B_jin").Index).Value

                Dim sSql As String = " SELECT * FROM imc WHERE imc_code = '" & SqlText(code1) & "' "
                sSql = sSql & " AND imc_jinchal = '" & SqlText(jinchal1) & "' "
                sSql = sSql & " ORDER BY imc_dup ASC "

                db02 = My_SELECT(myCon, sSql, WSREC.DBDir)

                If db02.Rows.Count <> 0 Then
                    sprBundle02.Sheets(0).RowCount = db02.Rows.Count
                    Dim x As Integer
                    For Each k As DataRow In db02.Rows
                        With sprBundle02.Sheets(0)
                            .Cells(x, .Columns("BD_img").Index).Value = Trim(k("imc_path") & "")
                            .Cells(x, .Columns("BD_dup").Index).Value = Trim(k("imc_dup") & "")
                            .Cells(x, .Columns("BD_jin").Index).Value = Trim(k("imc_jinchal") & "")
                        End With

                    x += 1
                    Next
                    sprBundle02.ActiveSheet.SetActiveCell(0, 0)

                    Dim Name As String = Trim(sprBundle02.ActiveSheet.Cells(0, sprBundle02.ActiveSheet.Columns("BD_img").Index).Value)
                    Dim jin As String = sprBundle02.ActiveSheet.Cells(0, sprBundle02.ActiveSheet.Columns("BD_jin").Index).Value
                    imcSelect(Name, jin, False)
                End If
                imageExistChk(0)
                imageExistChk(1)
            Else
                ' No bundles for this jinchal, so sprBundle02 is emptied.
                sprBundle02.Sheets(0).RowCount = 0
            End If


            db02 = Nothing
        End With

    End Sub

    ''' <summary>
    ''' A jinchal of "" or "00" sets cmbJinchal to its first entry instead of looking up the
    ''' jinchal.
    ''' </summary>
    Private Sub sprBundle01_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBundle01.CellDoubleClick
        With sprBundle01.Sheets(0)
            If .RowCount <> 0 Then
                Dim Jin As String = .Cells(e.Row, .Columns("B_jin").Index).Value
                If Jin <> "" And Jin <> "00" Then
                    Call JinMyungQuery(Jin, "cmbjinchal")
                Else
                    cmbJinchal.SelectedIndex = 0
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Deletes the active sprBundle02 image from the active bundle, renumbers the remaining images
    ''' and then shows the new first image, or clears pic if none remain.
    ''' </summary>
    Private Sub 삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem.Click
        If sprBundle01.Sheets(0).RowCount <> 0 Then
            Dim Bcode As String = sprBundle01.Sheets(0).Cells(sprBundle01.Sheets(0).ActiveRowIndex, sprBundle01.Sheets(0).Columns("B_code").Index).Value
            Dim BName As String = sprBundle01.Sheets(0).Cells(sprBundle01.Sheets(0).ActiveRowIndex, sprBundle01.Sheets(0).Columns("B_name").Index).Value
            With sprBundle02.Sheets(0)
                Dim Jin As String = .Cells(.ActiveRowIndex, .Columns("BD_jin").Index).Value
                Dim img As String = .Cells(.ActiveRowIndex, .Columns("BD_img").Index).Value
                Dim dup As String = .Cells(.ActiveRowIndex, .Columns("BD_dup").Index).Value

                Call bundleImageDelete(Bcode, Jin, img, dup)
                ' dupChange reads the paths of the following rows from sprBundle02, so it has to
                ' run before bundle02Reset reloads the sheet.
                Call dupChange(Bcode, Jin, BName, img, dup)
                Call bundle02Reset(Bcode, Jin)
                imageExistChk(1)
                .SetActiveCell(0, 0)
            End With

            With sprBundle02.Sheets(0)
                If .RowCount <> 0 Then
                    Dim Name As String = Trim(.Cells(0, .Columns("BD_img").Index).Value)
                    Dim kjin As String = .Cells(0, .Columns("BD_jin").Index).Value
                    imcSelect(Name, kjin, False)
                Else
                    pic.Image = Nothing
                End If

            End With


        End If

    End Sub
    ''' <summary>
    ''' Closes the gap left by a deleted image: each later image moves down one imc_dup, and the
    ''' last slot is then removed. For example, with dup 2 and MaxDup 5, s takes the values 2 and 3,
    ''' writing the paths from the next two sheet rows into dups 2 and 3. The row at dup 4 (MaxDup -
    ''' 1) is then deleted.
    ''' </summary>
    Private Sub dupChange(ByVal code As String, ByVal jinchal As String, ByVal Myung As String, path As String, ByVal dup As String)

        Dim sSql As String

        Dim ymd As String = Format(DateTime.Now, "yyyyMMdd")
        Dim MaxDup As String = MaxDupQuery(code, jinchal)

        ' Finds the department of the doctor whose code equals jinchal, limited to doctors active
        ' today and with doctor_etc3 other than '1'. A doctor is active if doctor_ymd has passed
        ' and doctor_jungji is empty or not yet passed. The yyyyMMdd format makes string
        ' comparison follow date order.
        Dim sSqlD As String = " SELECT doctor_kwamok FROM doctor "
        sSqlD = sSqlD & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & ymd & "' ) "
        sSqlD = sSqlD & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & ymd & "' AND doctor_jungji >= '" & ymd & "' )) "
        sSqlD = sSqlD & " AND doctor_etc3 <> '1' AND doctor_code = '" & SqlText(jinchal) & "' "

        Dim db As DataTable = My_SELECT(myCon, sSqlD, WSREC.DBDir)
        ' A doctor who is stopped or excluded today has no row here; the department is then left
        ' empty, as registration does.
        Dim kwamok As String = If(db.Rows.Count > 0, db.Rows(0)("doctor_kwamok") & "", "")

        With sprBundle02.Sheets(0)

            Dim j As Integer = .ActiveRowIndex
            ' If Val(dup) is greater than Val(MaxDup) - 2, the loop does not run, and path still
            ' holds the argument passed in.
            For s As Double = Val(dup) To Val(MaxDup) - 2
                path = .Cells(j + 1, .Columns("BD_img").Index).Value
                ' MySQL REPLACE INTO overwrites an existing row that collides on a primary or
                ' unique key, otherwise it inserts one.
                sSql = " REPLACE INTO imc (imc_code, imc_dup, imc_jinchal, imc_myung, imc_kwamok, imc_path) "
                sSql = sSql & " VALUES ( "
                sSql = sSql & " '" & SqlText(code) & "', '" & s & "', '" & SqlText(jinchal) & "', '" & SqlText(Myung) & "', '" & SqlText(kwamok) & "', '" & SqlText(path) & "' )"

                Call My_EXECUTE(myCon, sSql, WSREC.DBDir)
                j += 1
            Next

            sSql = " DELETE FROM imc WHERE imc_code = '" & SqlText(code) & "' "
            sSql = sSql & " AND imc_jinchal = '" & SqlText(jinchal) & "' "

            ' If the last copied path is empty, the path and dup conditions are left out. The
            ' DELETE then removes every imc row of this code and jinchal.
            If path <> "" Then
                ' MaxDup is a String, so MaxDup - 1 is converted to a number before subtraction.
                sSql = sSql & " AND imc_path = '" & SqlText(path) & "' AND imc_dup = '" & MaxDup - 1 & "' "
            End If

            Call My_EXECUTE(myCon, sSql, WSREC.DBDir)

        End With
    End Sub


    ''' <summary>
    ''' Passes an empty path so bundleImageDelete removes every image of the bundle for the active
    ''' row's jinchal, then empties sprBundle02 and pic.
    ''' </summary>
    Private Sub 전체삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 전체삭제ToolStripMenuItem.Click
        If sprBundle01.Sheets(0).RowCount <> 0 Then
            Dim Bcode As String = sprBundle01.Sheets(0).Cells(sprBundle01.Sheets(0).ActiveRowIndex, sprBundle01.Sheets(0).Columns("B_code").Index).Value
            With sprBundle02.Sheets(0)
                Dim jin As String = .Cells(.ActiveRowIndex, .Columns("BD_jin").Index).Value
                Call bundleImageDelete(Bcode, jin, "", "")
                Call bundle02Reset(Bcode, jin)
                pic.Image = Nothing
            End With
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds sprBundle02 from imc in imc_dup order. Row count is reset to zero first, so an
    ''' empty result leaves the sheet empty.
    ''' </summary>
    Private Sub bundle02Reset(ByVal Code As String, ByVal Jinchal As String)
        Dim sSql As String = " SELECT * FROM imc WHERE imc_code = '" & SqlText(Code) & "' "
        sSql = sSql & " AND imc_jinchal = '" & SqlText(Jinchal) & "' "
        sSql = sSql & " ORDER BY imc_dup ASC "

        Dim db02 As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

        With sprBundle02.Sheets(0)
            .RowCount = 0
            If db02.Rows.Count <> 0 Then
                .RowCount = db02.Rows.Count
                Dim x As Integer
                For Each k As DataRow In db02.Rows
                    .Cells(x, .Columns("BD_img").Index).Value = Trim(k("imc_path") & "")
                    .Cells(x, .Columns("BD_dup").Index).Value = Trim(k("imc_dup") & "")
                    .Cells(x, .Columns("BD_jin").Index).Value = Trim(k("imc_jinchal") & "")
                    x += 1
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' With a path, deletes only the row matching both path and dup. Without one, deletes every row
    ''' for the code and jinchal. imcQuery then runs after the delete.
    ''' </summary>
    Private Sub bundleImageDelete(ByVal code As String, ByVal jinchal As String, Optional ByVal path As String = "", Optional ByVal dup As String = "")
        Dim sSql As String = " DELETE FROM imc WHERE imc_code = '" & SqlText(code) & "' "
        sSql = sSql & " AND imc_jinchal = '" & SqlText(jinchal) & "' "
        If path <> "" Then
            sSql = sSql & " AND imc_path = '" & SqlText(path) & "' AND imc_dup = '" & SqlText(dup) & "' "
        End If

        Call My_EXECUTE(myCon, sSql, WSREC.DBDir)

        Call imcQuery()

    End Sub
    ''' <summary>
    ''' Switches to registration mode: btnRegToggle is set to ON, and sp is opened over the full
    ''' pnlBack03 with autoscroll off. The active bundle's code and name go into the text boxes that
    ''' cmbJinchal_SelectedIndexChanged uses to reselect it.
    ''' </summary>
    Private Sub 묶음이미지추가ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 묶음이미지추가ToolStripMenuItem.Click
        btnRegToggle.Text = "묶음등록ON"
        If Not sp.IsOpen Then
            sp.Parent = pnlBack03
            sp.Width = pnlBack03.Width
            sp.Height = pnlBack03.Height
            sp.OpenBounds = New Rectangle(0, 0, sp.Width, sp.Height)
            pnlBack03.AutoScroll = False
            sp.IsOpen = True
        End If

        Call JinchalQuery(1)

        Dim jinchal As String
        Dim Bcode As String
        Dim BName As String
        With sprBundle01.Sheets(0)
            If .RowCount <> 0 Then

                jinchal = .Cells(.ActiveRowIndex, .Columns("B_jin").Index).Value
                Bcode = .Cells(.ActiveRowIndex, .Columns("B_code").Index).Value
                BName = .Cells(.ActiveRowIndex, .Columns("B_name").Index).Value
                Call JinMyungQuery(jinchal, "directAdd")


                txtBundleCode.Text = Bcode
                txtBundleName.Text = BName

            Else
                ' Without a bundle row, the method exits here with sp already opened above.
                Msg("묶음등록이 되어 있지 않습니다. 묶음등록을 먼저 실행해주세요!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

        End With
        Call ImgLoad()

        ' Bcode and jinchal are assigned only in the branch that does not exit, so both are set
        ' here.
        Call REset(Bcode, jinchal)

        Call bundle02Reset(Bcode, jinchal)
        imageExistChk(1)

    End Sub


    ''' <summary>
    ''' Moves the active image up one place by swapping its imc_dup with the previous one. The top
    ''' image is skipped. Afterwards the moved image is reselected.
    ''' </summary>
    Private Sub 순서ToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles 순서ToolStripMenuItem1.Click

        With sprBundle02.Sheets(0)
            If .RowCount <> 0 Then
                Dim Bcode As String = sprBundle01.Sheets(0).Cells(sprBundle01.Sheets(0).ActiveRowIndex, sprBundle01.Sheets(0).Columns("B_code").Index).Value
                Dim jinchal As String = .Cells(.ActiveRowIndex, .Columns("BD_jin").Index).Value
                ' BeforeDup is the active dup minus one. Appending "000" produces temporary
                ' values, so 2 becomes "2000".
                Dim BeforeDup As String = Val(.Cells(.ActiveRowIndex, .Columns("BD_dup").Index).Value) - 1
                Dim BeforeDUp2 As String = BeforeDup & "000"

                Dim NowDup As String = Val(.Cells(.ActiveRowIndex, .Columns("BD_dup").Index).Value)
                Dim NowDup2 As String = NowDup & "000"

                Dim sSql As String
                sSql = " SELECT min(imc_dup) FROM imc WHERE imc_code = '" & SqlText(Bcode) & "' AND imc_jinchal = '" & SqlText(jinchal) & "' "
                Dim db As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

                ' A MIN without GROUP BY always returns one row, so Rows(0) exists. If the active
                ' dup equals the minimum, nothing is swapped.
                If NowDup <> db.Rows(0)("min(imc_dup)") Then

                    Dim str As String
                    str = " UPDATE imc SET "
                    ' Step one parks both rows on temporary values. For NowDup 3, 2 becomes 2000
                    ' and 3 becomes 3000, so the two rows never hold the same dup at once. Each
                    ' row matches at most one CASE, and the other CASE leaves imc_dup unchanged.
                    str = str & " imc_dup = CASE imc_dup WHEN '" & BeforeDup & "' then '" & BeforeDUp2 & "' else imc_dup END, "
                    str = str & " imc_dup = CASE imc_dup WHEN '" & NowDup & "' then '" & NowDup2 & "' else imc_dup END "
                    str = str & " WHERE imc_dup in('" & BeforeDup & "', '" & NowDup & "') AND imc_code = '" & SqlText(Bcode) & "' AND imc_jinchal = '" & SqlText(jinchal) & "' "
                    Call My_EXECUTE(myCon, str, WSREC.DBDir)

                    Dim str3 As String
                    str3 = " UPDATE imc SET "
                    ' Step two completes the swap: 2000 becomes 3 and 3000 becomes 2.
                    str3 = str3 & " imc_dup = CASE imc_dup WHEN '" & BeforeDUp2 & "' then '" & NowDup & "' else imc_dup END, "
                    str3 = str3 & " imc_dup = CASE imc_dup WHEN '" & NowDup2 & "' then '" & BeforeDup & "' else imc_dup END "
                    str3 = str3 & " WHERE imc_dup in('" & BeforeDUp2 & "', '" & NowDup2 & "') AND imc_code = '" & SqlText(Bcode) & "' AND imc_jinchal = '" & SqlText(jinchal) & "' "
                    Call My_EXECUTE(myCon, str3, WSREC.DBDir)

                    Call bundle02Reset(Bcode, jinchal)
                    imageExistChk(1)

                    ' After the reload, the moved image sits at BeforeDup, so that row is made
                    ' active again.
                    For i As Integer = 0 To .RowCount - 1
                        If .Cells(i, .Columns("BD_dup").Index).Value = BeforeDup Then
                            .SetActiveCell(i, 0)
                            Exit For
                        End If
                    Next
                End If

            End If
        End With
    End Sub

End Class
