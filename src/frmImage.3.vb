' Manages the image-bundle screen: a spreadsheet of image codes stored in the imc table, each tied
' to a doctor code, with image files kept under the path in WSREC.Setup56 inside a subfolder named
' after that doctor code. firstSetting is meant to run before the form loads; it styles the
' buttons, creates the imc table if it is missing, fills the doctor combo and makes sure an image
' root folder is set. On load, imageExistChk colours rows whose files are missing, and imcQuery
' lists the bundles. btnRegToggle switches to a registration panel, where ImgLoad lists the image
' files in the chosen doctor's folder.
Imports FarPoint.Win.Spread
Imports System
Imports pelnodexModCommon
Imports pelnodexModComSpread


Partial Public Class frmImage
    Inherits DevComponents.DotNetBar.OfficeForm

    Public WithEvents btnImageAdd As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' Returns False only when the image path is unset or still points under C:\CS2002 and the user
    ''' answers No; in every other case it returns True, after saving the default path and creating
    ''' its folder if the user answered Yes.
    ''' </summary>
    Public Function firstSetting() As Boolean
        Dim gubun As Integer = 0
        Dim SetupFile As String
        Dim Msgrst As String
        Dim SuSection As String
        ' Runs before any control is drawn, so the custom button colour table is in place before
        ' the buttons render.
        mycolor()

        ' imc 테이블 없으면 만들어준다 
        If TableExist(myCon, "", WSREC.DBDir, "imc", False) = False Then
            TableCreate(myCon, "", WSREC.DBDir, "imc")
        End If


        '진찰의 콤보박스에 add
        JinchalQuery(gubun)
        '촬영이미지 경로 체크
        If Trim(WSREC.Setup56) = "" Or UCase(WSREC.Setup56) Like "C:\CS2002*" Then
            Msgrst = Msg("Client Setup 29번 항목에 이미지경로를 설정해주세요.!!!" & vbCrLf & _
                         "C:\eClick\bin\IMAGEDATA 경로로 설정하시겠습니까?" & vbCrLf & vbCrLf & _
                         "Yes: 자동설정, NO: 취소", MessageBoxButtons.YesNo, 1, "")
            If Msgrst = vbYes Then
                SetupFile = Application.StartupPath & "\SuClient.ini"
                SuSection = "0002"
                ' Saves key "29" in section "0002" of SuClient.ini and also updates WSREC.Setup56
                ' in memory, so the folder check below uses the new path without rereading the
                ' file.
                ClientSave(SetupFile, SuSection)

                If Not My.Computer.FileSystem.DirectoryExists(WSREC.Setup56) Then
                    My.Computer.FileSystem.CreateDirectory(WSREC.Setup56)
                End If
            ElseIf Msgrst = vbNo Then
                firstSetting = False
                Exit Function
            End If
        End If

        firstSetting = True
    End Function

    ''' <summary>
    ''' Both arguments are only read, so passing them ByRef has no effect on the caller.
    ''' </summary>
    Private Sub ClientSave(ByRef SetupFile As String, ByRef SuSection As String)

        IniFile_Write(SetupFile, SuSection, "29", "C:\eClick\bin\IMAGEDATA")
        WSREC.Setup56 = "C:\eClick\bin\IMAGEDATA"

    End Sub

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal through
    ''' MySqlHelper.EscapeString; Nothing becomes an empty string, so the query still builds.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' gubun 0 checks every bundle row in sprBundle01; any other value checks only the bundle on
    ''' the active sprBundle01 row and colours sprBundle02. Rows are first reset to black, so red
    ''' from an earlier check does not carry over.
    ''' </summary>
    Private Sub imageExistChk(gubun As Integer)
        '이미지 있는지 없는지 확인 한 후 없으면 스프레드 색을 변환 시킨다.
        Dim i As Integer, k As Integer, Bcode As String, Jcode As String
        Dim imageArray() As String
        Dim imageLink As String
        Dim sql1 As String
        Dim dt1 As DataTable

        If gubun = 0 Then
            With sprBundle01.Sheets(0)
                For i = 0 To .RowCount - 1
                    .Rows(i).ForeColor = Color.Black
                Next
                For i = 0 To .RowCount - 1
                    ' Each bundle is looked up by both its code and its doctor code, because the
                    ' same code can appear under several doctors.
                    Jcode = .Cells(i, .Columns("B_jin").Index).Value
                    Bcode = .Cells(i, .Columns("B_code").Index).Value
                    sql1 = " SELECT * FROM imc WHERE imc_code = '" & SqlText(Bcode) & "' "
                    sql1 += " AND imc_jinchal = '" & SqlText(Jcode) & "' "
                    sql1 += " ORDER BY imc_dup ASC "

                    dt1 = My_SELECT(myCon, sql1, WSREC.DBDir)

                    ' A bundle with no imc records stays black; only records whose file cannot be
                    ' found turn it red.
                    If dt1.Rows.Count = 0 Then

                    Else
                        ReDim Preserve imageArray(dt1.Rows.Count - 1)
                        For k = 0 To dt1.Rows.Count - 1
                            imageArray(k) = dt1.Rows(k)("imc_path")
                            ' Builds the path with a single separator whether or not the root ends
                            ' in "\". For example, root "C:\eClick\bin\IMAGEDATA", doctor "01" and
                            ' file "a.jpg" give "C:\eClick\bin\IMAGEDATA\01\a.jpg".
                            If Microsoft.VisualBasic.Right(WSREC.Setup56, 1) = "\" Then
                                imageLink = WSREC.Setup56 & Jcode & "\" & imageArray(k)
                            Else
                                imageLink = WSREC.Setup56 & "\" & Jcode & "\" & imageArray(k)
                            End If
                            If System.IO.File.Exists(imageLink) = False Then
                                ' One missing file is enough to mark the whole bundle row red,
                                ' even when its other images exist.
                                .Rows(i).ForeColor = Color.Red
                            End If
                        Next
                    End If
                Next
            End With

            Exit Sub
        End If
        With sprBundle02.Sheets(0)
            For i = 0 To .RowCount - 1
                .Rows(i).ForeColor = Color.Black
            Next

            ' With no detail rows there is nothing to colour, so the database query is skipped.
            If .RowCount = 0 Then Exit Sub

            Jcode = sprBundle01.Sheets(0).Cells(sprBundle01.Sheets(0).ActiveRowIndex, sprBundle01.Sheets(0).Columns("B_jin").Index).Value
            Bcode = sprBundle01.Sheets(0).Cells(sprBundle01.Sheets(0).ActiveRowIndex, sprBundle01.Sheets(0).Columns("B_code").Index).Value
            sql1 = " SELECT * FROM imc WHERE imc_code = '" & SqlText(Bcode) & "' "
            sql1 += " AND imc_jinchal = '" & SqlText(Jcode) & "' "
            sql1 += " ORDER BY imc_dup ASC "

            dt1 = My_SELECT(myCon, sql1, WSREC.DBDir)

            If dt1.Rows.Count = 0 Then

            Else
                ReDim Preserve imageArray(dt1.Rows.Count - 1)
                For k = 0 To dt1.Rows.Count - 1
                    imageArray(k) = dt1.Rows(k)("imc_path")
                    If Microsoft.VisualBasic.Right(WSREC.Setup56, 1) = "\" Then
                        imageLink = WSREC.Setup56 & Jcode & "\" & imageArray(k)
                    Else
                        imageLink = WSREC.Setup56 & "\" & Jcode & "\" & imageArray(k)
                    End If
                    If System.IO.File.Exists(imageLink) = False Then
                        ' Row k of sprBundle02 is matched with the k-th imc record in imc_dup
                        ' order, so this relies on the detail sheet listing images in that same
                        ' order.
                        .Rows(k).ForeColor = Color.Red
                    End If
                Next
            End If
        End With


    End Sub

    ''' <summary>
    ''' Hides the registration panel sp at first, so the bundle list and image panel are what the
    ''' user sees first.
    ''' </summary>
    Private Sub frmImage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)


        sp.Visible = False
        sp.IsOpen = False

        imageExistChk(0)
        imageExistChk(1)

        imcQuery()

        ' Making the form the parent lets the four navigation buttons sit above the panels;
        ' BringToFront below keeps them on top.
        Btn_L.Parent = Me
        Btn_LL.Parent = Me
        Btn_R.Parent = Me
        Btn_RR.Parent = Me

        Btn_L.Location = New Point(315, 410)
        Btn_LL.Location = New Point(260, 410)
        ' The right-hand buttons are placed relative to the form width, 155 and 100 pixels in from
        ' the right edge, while the left-hand ones have fixed positions.
        Btn_R.Location = New Point(Me.Width - 155, 410)
        Btn_RR.Location = New Point(Me.Width - 100, 410)

        Btn_L.BringToFront()
        Btn_LL.BringToFront()
        Btn_R.BringToFront()
        Btn_RR.BringToFront()

    End Sub

    ''' <summary>
    ''' Fills sprBundle01 with one row per distinct code, name and doctor combination, filtered by
    ''' the doctor chosen in cmbJinchal.
    ''' </summary>
    Private Sub imcQuery()
        Dim jinchal As String, sql As String
        Dim dt As DataTable
        Dim i As Integer
        With sprBundle01.Sheets(0)

            ' Takes the first two characters of an item such as "03   name", giving "03". "00"
            ' (all doctors) and no selection ("") both leave out the WHERE clause.
            jinchal = Microsoft.VisualBasic.Left(cmbJinchal.SelectedItem, 2)

            '' set query
            sql = " SELECT DISTINCT imc_code, imc_myung, imc_jinchal FROM imc "
            If jinchal <> "00" And jinchal <> "" Then
                sql = sql & " WHERE imc_jinchal = '" & SqlText(jinchal) & "' "
            End If
            sql = sql & " ORDER BY imc_code ASC, imc_jinchal "

            dt = My_SELECT(myCon, sql, WSREC.DBDir)

            ' RowCount is set to the result size before filling, so rows left from an earlier
            ' query are dropped and an empty result clears the sheet.
            .RowCount = dt.Rows.Count

            If dt.Rows.Count <> 0 Then
                For Each row As DataRow In dt.Rows
                    .Cells(i, .Columns("B_code").Index).Value = Trim(row("imc_code") & "")
                    .Cells(i, .Columns("B_name").Index).Value = Trim(row("imc_myung") & "")
                    .Cells(i, .Columns("B_jin").Index).Value = Trim(row("imc_jinchal") & "")
                    i = i + 1
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads doctors active today. A doctor with an empty doctor_jungji counts once doctor_ymd has
    ''' been reached; one with a doctor_jungji counts only while today is between doctor_ymd and
    ''' doctor_jungji. Doctors with doctor_etc3 = '1' are left out.
    ''' </summary>
    Private Sub JinchalQuery(gubun As Integer)
        Dim sql As String
        Dim toDay As String
        Dim dt As DataTable
        ' The yyyyMMdd format makes string comparison in SQL match date order, for example
        ' "20240105" < "20240110".
        toDay = Format(Date.Now, "yyyyMMdd")

        sql = " SELECT doctor_code, doctor_myung, doctor_name, doctor_jungji, doctor_etc7 FROM doctor "
        sql = sql & "  WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & toDay & "' )"
        sql = sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & toDay & "' AND doctor_jungji >= '" & toDay & "')) "
        sql = sql & " AND doctor_etc3 <> '1' ORDER BY doctor_code ASC, doctor_ymd DESC "

        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        ' When no doctor qualifies, neither combo is cleared or refilled, so it keeps its earlier
        ' items.
        If dt.Rows.Count <> 0 Then
            If gubun = 0 Then
                cmbJinchal.Items.Clear()
                cmbJinchal.Items.Add("00" & "   전 체")
                For Each row As DataRow In dt.Rows
                    cmbJinchal.Items.Add(row("doctor_code") & "   " & row("doctor_myung"))
                Next
                cmbJinchal.SelectedIndex = 0
            Else
                cmbDoctor.Items.Clear()
                For Each row As DataRow In dt.Rows
                    cmbDoctor.Items.Add(row("doctor_code") & "   " & row("doctor_myung"))
                Next
                cmbDoctor.SelectedIndex = 0
            End If
        End If
    End Sub

    Public Sub mycolor()
        Dim btnColorCustom As New DevComponents.DotNetBar.Rendering.Office2007ButtonItemColorTable
        btnColorCustom.Name = "MyColors1"
        btnColorCustom.Default = New DevComponents.DotNetBar.Rendering.Office2007ButtonItemStateColorTable
        btnColorCustom.Default.TopBackground.Start = Color.FromArgb(228, 241, 253)
        btnColorCustom.Default.TopBackground.End = Color.FromArgb(228, 241, 253)
        btnColorCustom.Default.BottomBackground.Start = Color.FromArgb(228, 241, 253)
        btnColorCustom.Default.BottomBackground.End = Color.FromArgb(228, 241, 253)
        btnColorCustom.Default.Text = Color.FromArgb(15, 94, 150)


        'MouseOver
        btnColorCustom.MouseOver = New DevComponents.DotNetBar.Rendering.Office2007ButtonItemStateColorTable
        btnColorCustom.MouseOver.TopBackground.Start = Color.FromArgb(84, 156, 216)
        btnColorCustom.MouseOver.TopBackground.End = Color.FromArgb(84, 156, 216)
        btnColorCustom.MouseOver.BottomBackground.Start = Color.FromArgb(84, 156, 216)
        btnColorCustom.MouseOver.BottomBackground.End = Color.FromArgb(84, 156, 216)
        btnColorCustom.MouseOver.BottomBackgroundHighlight.Start = Color.FromArgb(84, 156, 216)
        btnColorCustom.MouseOver.BottomBackgroundHighlight.End = Color.FromArgb(84, 156, 216)
        btnColorCustom.MouseOver.Text = Color.White

        'Pressed
        btnColorCustom.Pressed = New DevComponents.DotNetBar.Rendering.Office2007ButtonItemStateColorTable
        btnColorCustom.Pressed.TopBackground.Start = Color.FromArgb(145, 173, 197)
        btnColorCustom.Pressed.TopBackground.End = Color.FromArgb(145, 173, 197)
        btnColorCustom.Pressed.BottomBackground.Start = Color.FromArgb(145, 173, 197)
        btnColorCustom.Pressed.BottomBackground.End = Color.FromArgb(145, 173, 197)
        btnColorCustom.Pressed.BottomBackgroundHighlight.Start = Color.FromArgb(145, 173, 197)
        btnColorCustom.Pressed.BottomBackgroundHighlight.End = Color.FromArgb(145, 173, 197)
        btnColorCustom.Pressed.Text = Color.White

        If TypeOf (DevComponents.DotNetBar.Rendering.GlobalManager.Renderer) Is DevComponents.DotNetBar.Rendering.Office2007Renderer Then

            Dim r = DirectCast(DevComponents.DotNetBar.Rendering.GlobalManager.Renderer, DevComponents.DotNetBar.Rendering.Office2007Renderer)

            ' The table is added only while the collection holds exactly eight entries; after the
            ' first add it holds nine, so reopening the form does not add "MyColors1" again.
            If r.ColorTable.ButtonItemColors.Count = 8 Then

                r.ColorTable.ButtonItemColors.Add(btnColorCustom)

            End If

        End If
    End Sub

    ''' <summary>
    ''' The button text doubles as the mode flag: "묶음등록ON" switches to the collapsed state and
    ''' "묶음등록OFF" switches to the expanded one, with the label flipped each time.
    ''' </summary>
    Private Sub btnRegToggle_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles btnRegToggle.Click

        Dim i As Integer = 1

        If btnRegToggle.Text = "묶음등록ON" Then
            btnRegToggle.Text = "묶음등록OFF"

            If sp.IsOpen Then
                ' The button is disabled while sp is resized and reopened, then enabled again, so
                ' a second click cannot start another switch in the middle.
                btnRegToggle.Enabled = False
                sp.Parent = pnlBack03
                ' A zero-size OpenBounds collapses the panel before it is closed; Clear() then
                ' resets the input fields and the image panel is shown again.
                sp.OpenBounds = New Rectangle(sp.Width, sp.Height, 0, 0)
                sp.IsOpen = False
                btnRegToggle.Enabled = True
                pnlBack03.AutoScroll = True
                Clear()

                pnl_imageSet.Visible = True

            End If
            sp.Visible = False

        ElseIf btnRegToggle.Text = "묶음등록OFF" Then
            btnRegToggle.Text = "묶음등록ON"

            If sp.IsOpen = False Then
                btnRegToggle.Enabled = False
                sp.Parent = pnlBack03
                sp.Width = pnlBack03.Width
                sp.Height = pnlBack03.Height
                ' The panel is opened to fill pnlBack03, so AutoScroll is turned off and the
                ' navigation buttons and pnl_imageSet are hidden under it.
                sp.OpenBounds = New Rectangle(0, 0, sp.Width, sp.Height)
                sp.IsOpen = True
                btnRegToggle.Enabled = True
                pnlBack03.AutoScroll = False
                Btn_L.Visible = False
                Btn_LL.Visible = False
                Btn_R.Visible = False
                Btn_RR.Visible = False

                pnl_imageSet.Visible = False
            End If
            ' i is 1, so this fills cmbDoctor instead of the filter combo, and ImgLoad then lists
            ' that doctor's files.
            JinchalQuery(i)
            ImgLoad()
        End If
    End Sub

    Private Sub ImgLoad()
        Dim doctor As String, i As Integer, DoctorPath As String

        ' Rows are cleared first, so an invalid doctor code or an empty folder leaves the sheet
        ' empty.
        With sprImageChoice.Sheets(0)
            .RowCount = 0
            doctor = Microsoft.VisualBasic.Left(cmbDoctor.SelectedItem, 2)
            If IsNumeric(doctor) = False Then
                Exit Sub
            Else
                ' Only a numeric two-character prefix in the range 1 to 99 is accepted, for
                ' example "05" but not "ab".
                If Val(doctor) < "1" Or Val(doctor) > "99" Then
                    Exit Sub
                End If
            End If

            If Microsoft.VisualBasic.Right(WSREC.Setup56, 1) = "\" Then
                DoctorPath = WSREC.Setup56 & doctor
            Else
                DoctorPath = WSREC.Setup56 & "\" & doctor
            End If

            ' A missing doctor folder is created and the user is asked to place images in it; the
            ' listing below then finds nothing.
            If System.IO.Directory.Exists(DoctorPath) = False Then
                My.Computer.FileSystem.CreateDirectory(DoctorPath)
                Msg("등록할 이미지를 해당 폴더에 넣어주세요!!", MessageBoxButtons.OK, 1, "")
            End If


            Dim imageExts As String() = New String() {".jpg", ".png", ".gif"}

            ' Matches on the last four characters against lower-case entries, so ".jpg", ".png"
            ' and ".gif" are listed, while ".JPG" or ".jpeg" are not. Subfolders are not searched.
            Dim myFiles() As String = (From f In System.IO.Directory.GetFiles(DoctorPath, "*.*", System.IO.SearchOption.TopDirectoryOnly) Where imageExts.Contains(Microsoft.VisualBasic.Right(f, 4))).ToArray


            For k As Integer = 0 To myFiles.Count - 1
                .RowCount += 1
                ' GetFiles returns the folder path plus the name; the bare file name is kept, e.g.
                ' "C:\eClick\bin\IMAGEDATA\01\x.png" gives "x.png" (whatever separator the system
                ' puts before it).
                .Cells(i, 1).Value = System.IO.Path.GetFileName(myFiles(k))
                i = i + 1
            Next

        End With
    End Sub

    ''' <summary>
    ''' Proposes the next imc_code as the largest stored code plus one. An empty table gives
    ''' "00001"; otherwise the number is converted back to text, so "00012" becomes "13".
    ''' </summary>
    Private Function codeQuery() As String
        Dim sql As String
        Dim dt As DataTable

        sql = " SELECT MAX(imc_code) FROM imc "

        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)("MAX(imc_code)")) Then
            codeQuery = "00001"
        Else
            codeQuery = (Val(dt.Rows(0)("MAX(imc_code)")) + 1)
        End If

    End Function


End Class
