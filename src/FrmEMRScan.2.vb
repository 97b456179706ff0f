' Manages the scan side of the EMR scan form. Scanned pages arrive as bitmaps in the pnlScans
' strip, and double-clicking one moves it into the pnlForms area. Saving writes or updates one
' emrchartforms header row, then stores each pnlForms image as a compressed blob in a per-form
' table named "EMRF" plus the form code. ScanHistory lists a chart's saved scan headers in
' sprHistory, and scanLoad reads one header back into ecfkey before scanFormsLoad rebuilds its
' images. The ecfkey structure is shared by all of these methods, and scanChanged is the flag that
' makes a save write a log entry.
Imports System.IO.Compression
Imports MySql.Data.MySqlClient
Imports pelnodexControls
Imports pelnodexModCommon.EMRChartFormsModel
Imports pelnodexVarSetup.clsVarSetup
Imports Dapper
Imports DevComponents.DotNetBar
Imports DevExpress.XtraEditors
Imports GrapeCity.Win.PluginInputMan
Imports Vintasoft.Twain
Imports FarPoint.Win.Spread.InputMap
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon
Imports pelnodexVarSetup
Imports pelnodexModComSpread

Partial Public Class FrmEMRScan
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' MkDir creates only one folder level, so EMRDocument must exist before ScanImage is created
    ''' beneath it. Dir returns an empty string when the folder is missing.
    ''' </summary>
    Private Sub MakeDirectory()
        Dim as1 As String = ""

        as1 = modCommon.BasePath & "\EMRDocument"
        If Dir(as1, vbDirectory) = "" Then
            MkDir(as1)
        End If

        as1 = modCommon.BasePath & "\EMRDocument\ScanImage"
        If Dir(as1, vbDirectory) = "" Then
            MkDir(as1)
        End If
    End Sub

    ''' <summary>
    ''' Builds the same chain as MakeDirectory, one level deeper, ending in a folder named by the
    ''' argument. scanFormsLoad passes "EMRF" plus the form code, not the bare code.
    ''' </summary>
    Private Sub MakeFormsDirectory(mrfCode As String)
        Dim as1 As String

        as1 = modCommon.BasePath & "\EMRDocument"
        If Dir(as1, vbDirectory) = "" Then
            MkDir(as1)
        End If

        as1 = modCommon.BasePath & "\EMRDocument\ScanImage"
        If Dir(as1, vbDirectory) = "" Then
            MkDir(as1)
        End If

        as1 = modCommon.BasePath & "\EMRDocument\ScanImage\" & mrfCode
        If Dir(as1, vbDirectory) = "" Then
            MkDir(as1)
        End If

    End Sub

    ''' <summary>
    ''' Repositions the pnlScans control at ImageNO-1 into a vertical stack of 202-pixel slots, and
    ''' resets its Tag to its new index. For example, ImageNO 3 with rowGap 20 gives y = 2*202+20 =
    ''' 424. The picobj argument is not used.
    ''' </summary>
    Private Sub PnlScansLocation(picobj As PictureBox, ImageNO As Integer, rowGap As Integer)
        Dim rows As Integer = (ImageNO - 1 + 1 - 1) * 202 + rowGap
        With pnlScans
            .Controls(ImageNO - 1).Location = New Point(6, rows)
            .Controls(ImageNO - 1).Size = New Size(190, 202)
            .Controls(ImageNO - 1).BackColor = Color.White
            .Controls(ImageNO - 1).Tag = (ImageNO - 1)
        End With
    End Sub

    ''' <summary>
    ''' Both right-click handlers store the clicked box in Picture, so the context menu commands can
    ''' act on that box later.
    ''' </summary>
    Private Sub Picobj_MouseClick(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Right Then
            Picture = CType(sender, PictureBox)
            MenuBar.SetContextMenuEx(sender, mnuScan)
        End If
    End Sub
    Private Sub PictureBox_MouseClick(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Right Then
            Picture = CType(sender, PictureBox)
            MenuBar.SetContextMenuEx(sender, mnuPopup)
        End If
    End Sub
    Private Sub PictureBox_DoubleClick(sender As Object, e As EventArgs)
        Dim pic As Object = Nothing
        Dim picTag As Integer = 0
        Dim scanCnt As Integer = 0
        Dim i As Integer = 0

        ' A form must be chosen first, because the form code is taken from the first 10 characters
        ' of the combo text.
        If Trim(Microsoft.VisualBasic.Left(cmbForms.Text, 10)) = "" Then
            Msg("서식을 선택하시고 이동하세요.!!")
            Exit Sub
        End If

        pic = CType(sender, PictureBox)

        If pic Is Nothing Then Exit Sub

        ' The Tag holds the box's index in pnlScans. It stays 0 when the Tag is not numeric.
        If IsNumeric((pic.tag)) Then picTag = pic.tag

        scanCnt = pnlForms.Controls.Count


        AddPanel(CType(pic, PictureBox))


        pnlForms.AutoScroll = True
        pnlForms.VerticalScroll.Visible = True

        ' After the box leaves pnlScans, every later box moves up one index. Example: removing tag
        ' 1 out of four boxes leaves three, so i runs 2..3. That re-places Controls(1) at y=212
        ' and Controls(2) at y=424, with gaps of 10 and 20.
        pnlScans.Controls.Remove(pic)

        scanCnt = pnlScans.Controls.Count
        If scanCnt <> 0 Then
            Dim gap As Integer = 10
            For i = picTag + 1 To scanCnt
                PnlScansLocation(CType(pic, PictureBox), i, gap)
                gap += 10
            Next
            ' Marks that the scan set changed, so the next save writes its log entries even when
            ' updating an existing header.
            scanChanged = True
        End If

    End Sub

    Private Sub SaveScanImage()

        Dim rs As DataTable = Nothing
        Dim as1 As String
        Dim as2 As String
        Dim As3 As String

        ' Insert permission is checked first. When certification is enabled, the user must also
        ' pass the certificate permission check.
        If AuthChk(mUsrR, "기록지스캔", "I") = False Then Exit Sub

        If BaseListR.EMR인증.사용 AndAlso clsCert.Permission(mUsrR) = False Then Exit Sub

        as2 = Microsoft.VisualBasic.Left(cmbForms.Text, 10)
        If Trim(as2) = "" Then Exit Sub

        Dim iu As String

        ' The record date is stored as yyyyMMdd text. Together with the chart and form code, it
        ' identifies the header row that GetAuto looks up.
        iu = Format(dtpYmd.DateTime, "yyyyMMdd")

        If pnlForms.Controls.Count < 1 Then
            Msg("저장할 서식이 없습니다.!!")
            Exit Sub
        End If

        With ecfkey
            .mrfCode = Trim(as2) : .Ymd = Trim(iu)
            mrFormRead(.mrfCode, .mrfName, .mrfLClass, .mrfMClass, .mrfSClass, .mrfKind, .mrfScanType)
            As3 = "EMRF" & as2

            EmrfTableCreate(CStr(as2))

            Dim msg_text As SaveLogKind = SaveLogKind.EMR_차트폼

            ' A non-zero Auto means a header already exists for this key. That header is updated
            ' in place and keeps its key.
            .Auto = EMRChartFormsData.GetAuto(.Saup, .Chart, .Ymd, .mrfCode, .Yuhyung, .Jinchal, Nothing)

            as1 = ""
            If .Auto <> 0 Then

                as1 = " UPDATE emrchartforms SET "
                as1 = as1 & " ecf_weibgu = '" & SqlText(.Weibgu) & "', "
                as1 = as1 & " ecf_yuhyung = '" & SqlText(.Yuhyung) & "', "
                as1 = as1 & " ecf_jinchal = '" & SqlText(.Jinchal) & "', "
                as1 = as1 & " ecf_mrfcode = '" & SqlText(.mrfCode) & "', "
                as1 = as1 & " ecf_mrfname = '" & SqlText(.mrfName) & "', "
                as1 = as1 & " ecf_mrflclass = '" & SqlText(.mrfLClass) & "', "
                as1 = as1 & " ecf_mrfmclass = '" & SqlText(.mrfMClass) & "', "
                as1 = as1 & " ecf_mrfsclass = '" & SqlText(.mrfSClass) & "', "
                as1 = as1 & " ecf_suname = '" & SqlText(.Suname) & "', "
                as1 = as1 & " ecf_sex = '" & SqlText(.Sex) & "', "
                as1 = as1 & " ecf_nai = '" & CStr(Val(.Nai)) & "', "
                as1 = as1 & " ecf_ibymd = '" & SqlText(.Ibymd) & "', "
                as1 = as1 & " ecf_bscode = '" & SqlText(.BsCode) & "', "
                as1 = as1 & " ecf_etc1 = '" & SqlText(.mrfScanType) & "', "
                as1 = as1 & " ecf_etc2 = '" & SqlText(.mrfKind) & "', "
                ' Setting ecf_etc3 to '2' marks the images as compressed. scanFormsLoad
                ' decompresses only when Etc3 is "2".
                as1 = as1 & " ecf_etc3 = '2', "

                as1 = as1 & " ecf_updateuser = '" & SqlText(mUsrR.ID) & "', "
                as1 = as1 & " ecf_updatedate = DATE_FORMAT(now(),'%Y%m%d%H%h%i') "
                as1 = as1 & " WHERE ecf_auto = " & .Auto & " "

                My_EXECUTE(myCon, as1, "emr")
                msg_text = SaveLogKind.EMR_차트폼_UPDATE
            Else
                as1 = " REPLACE INTO emrchartforms "
                as1 = as1 & " ( ecf_auto, ecf_saup, ecf_weibgu, ecf_chart, ecf_yuhyung, ecf_jinchal, ecf_ymd, ecf_mrfcode, ecf_mrfname, ecf_mrflclass, ecf_mrfmclass, ecf_mrfsclass, "
                as1 = as1 & " ecf_suname, ecf_sex, ecf_nai, ecf_ibymd, ecf_bscode, ecf_username, ecf_insertdate, ecf_usersign, ecf_updateuser, ecf_updatedate, ecf_updatesign, ecf_esign, "
                as1 = as1 & " ecf_esignkey, ecf_esignpath, ecf_signdate, ecf_etc1, ecf_etc2, ecf_etc3, ecf_etc4, ecf_etc5 ) "
                as1 = as1 & " VALUES ( "
                as1 = as1 & " NULL, '" & SqlText(.Saup) & "', '" & SqlText(.Weibgu) & "', '" & SqlText(.Chart) & "', '" & SqlText(.Yuhyung) & "', '" & SqlText(.Jinchal) & "', '" & SqlText(.Ymd) & "', '" & SqlText(.mrfCode) & "', '" & SqlText(.mrfName) & "', "
                as1 = as1 & " '" & SqlText(.mrfLClass) & "', '" & SqlText(.mrfMClass) & "', '" & SqlText(.mrfSClass) & "', '" & SqlText(.Suname) & "', '" & SqlText(.Sex) & "', '" & CStr(Val(.Nai)) & "', '" & SqlText(.Ibymd) & "', '" & SqlText(.BsCode) & "', "
                as1 = as1 & " '" & SqlText(mUsrR.ID) & "', DATE_FORMAT(now(),'%Y%m%d%H%h%i'), NULL, '', '', NULL, '', '', '', '', '" & SqlText(.mrfScanType) & "', '" & SqlText(.mrfKind) & "', '2', '', '' ) "
                ' The insert passes NULL for ecf_auto. The DELETE and the blob inserts below key
                ' on .Auto, so .Auto must hold the new header's key after this call.
                My_EXECUTE(myCon, as1, "emr", .Auto)
            End If

            ' Every existing image row for the header is removed. The images are then re-inserted
            ' with emrf_dup numbered 1, 2, 3… in pnlForms order.
            as1 = " DELETE FROM " & As3 & " "
            as1 = as1 & " WHERE emrf_ecfauto = " & .Auto & " "
            My_EXECUTE(myCon, as1, "emr")


            ' A new header is always logged. An update is logged only when the scan set changed.
            Dim hasLog = (msg_text = SaveLogKind.EMR_차트폼) OrElse scanChanged

            If hasLog Then
                EMRChartFormsData.SaveLog(msg_text, mUsrR.ID, $"AND ecf_auto = {ecfkey.Auto}")
            End If

            Dim scanCnt As Integer = 0

            For Each sctrl As PictureBox In pnlForms.Controls
                If TypeOf sctrl Is PictureBox Then
                    If sctrl.Image IsNot Nothing Then
                        Dim rb() As Byte = Nothing
                        ' The image is copied into a new Bitmap before the box's own image is
                        ' disposed and detached. The encoding that follows therefore works on the
                        ' copy.
                        Using binmap As New Bitmap(sctrl.Image)
                            Dim imgEx = sctrl.Image
                            If imgEx Is Nothing Then
                            Else
                                imgEx.Dispose()
                            End If
                            sctrl.Image = Nothing
                            Dim bin() As Byte = Nothing
                            ' The form's scan type selects the encoding. JPG and PNG are used as
                            ' named, and any other value, including empty, falls back to TIFF.
                            Select Case UCase(.mrfScanType)
                                Case "JPG"
                                    bin = Image2Byte(binmap, System.Drawing.Imaging.ImageFormat.Jpeg)
                                Case "PNG"
                                    bin = Image2Byte(binmap, System.Drawing.Imaging.ImageFormat.Png)
                                Case Else
                                    bin = Image2Byte(binmap, System.Drawing.Imaging.ImageFormat.Tiff)
                            End Select

                            rb = CompressByte(bin)
                        End Using

                        scanCnt += 1
                        as1 = " REPLACE INTO " & As3 & " "
                        as1 = as1 & " ( emrf_ecfauto, emrf_dup, emrf_saup, emrf_chart, emrf_ymd, emrf_status, emrf_image, emrf_file, emrf_html, emrf_xml, emrf_username, emrf_sign, emrf_insertdate, "
                        as1 = as1 & " emrf_updatedate, emrf_etc1, emrf_etc2, emrf_etc3, emrf_etc4, emrf_etc5 ) "
                        as1 = as1 & " VALUES ( "
                        ' The '?' marks where byteToBlobField binds the compressed bytes into
                        ' emrf_image.
                        as1 = as1 & " " & .Auto & ", " & scanCnt & ", '" & SqlText(.Saup) & "', '" & SqlText(.Chart) & "', '" & SqlText(.Ymd) & "', '0', ?, "
                        as1 = as1 & " NULL, '', '', '" & SqlText(mUsrR.ID) & "', NULL, DATE_FORMAT(now(),'%Y%m%d%H%h%i'), DATE_FORMAT(now(),'%Y%m%d%H%h%i'), '', '', '', '', '' ) "
                        byteToBlobField(myCon, as1, rb, "emr")
                        Try
                            as2 = $"
                    SELECT emrf_image FROM {As3}
                    WHERE emrf_ecfauto = {.Auto}
                    AND emrf_dup = {scanCnt}"
                            ' Reads the blob back and decompresses it. If the read or the
                            ' decompression throws, the Catch deletes just this emrf_dup row, and
                            ' the loop moves on.
                            rs = My_SELECT(myCon, as2, "emr")
                            If rs.Rows.Count > 0 Then
                                If rs.Rows(0).IsNull("emrf_image") = False Then
                                    Dim dd() As Byte = CType(rs.Rows(0)("emrf_image"), Byte())
                                    DecompressByte_FromByte(dd)
                                End If
                            End If
                            rs.Dispose()

                            If hasLog Then
                                EMRF_Data.SaveLog(msg_text, ecfkey.mrfCode, mUsrR.ID, $"AND emrf_ecfauto = {ecfkey.Auto} AND emrf_dup = {scanCnt}")
                            End If

                        Catch
                            Msg("저장에 오류가 발생하였습니다.")
                            as2 = $"
                    DELETE FROM {As3}
                    WHERE emrf_ecfauto = {.Auto}
                    AND emrf_dup = {scanCnt}"
                            My_EXECUTE(myCon, as2, "emr")
                        End Try
                    End If
                End If
            Next

            ' When certification is enabled, a form-save request is filed for the header, but only
            ' if this save was logged.
            If BaseListR.EMR인증.사용 AndAlso hasLog Then
                Call clsCert.RequestE(mUsrR, SaveLogKind.EMR_차트폼, RequestKind.서식저장요청, New Cert.RequestKey(.Auto), ecfkey.mrfCode, ecfkey.mrfName)
            End If
        End With

        ' After saving, the form is reset and the history grid is reloaded, so the saved header
        ' appears in the list.
        ImagesClear()

        cmbForms.Text = ""

        ScanHistory()
    End Sub

    ''' <summary>
    ''' Escapes quotes and other special characters for MySQL string literals. Convert.ToString
    ''' turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

    ''' <summary>
    ''' Returns False when the header has no image rows, and True otherwise, even if some images
    ''' fail to load. Rows are read in emrf_dup order, so the pages come back in the order they were
    ''' saved.
    ''' </summary>
    Private Function scanFormsLoad(ecfAuto As Double, mrfCode As String, mrfName As String) As Boolean
        Dim rs As DataTable = Nothing
        Dim as1 = "", As2 = ""
        Dim as3 As String
        Dim binImg As Byte()
        Dim rtnBool As Boolean

        As2 = "EMRF" & mrfCode

        EmrfTableCreate(mrfCode)
        MakeFormsDirectory(As2)
        as3 = BasePath & "\EMRDocument\ScanImage\" & As2 & "\"
        ' The form's local ScanImage folder is emptied on each load.
        directoryClear(as3)
        as1 = " SELECT emrf_dup, emrf_image FROM " & As2 & " "
        as1 = as1 & " WHERE emrf_ecfauto = " & ecfAuto & " "
        as1 = as1 & " AND emrf_chart = '" & SqlText(ecfkey.Chart) & "' "
        as1 = as1 & " ORDER BY emrf_dup ASC "

        rs = My_SELECT(myCon, as1, "emr")

        If rs.Rows.Count = 0 Then
            rtnBool = False
            rs = Nothing
            Return rtnBool
        End If

        rtnBool = True

        For Each Dr As DataRow In rs.Rows
            If Dr.IsNull("emrf_image") = False Then
                ' Etc3 is "2" only for headers saved by SaveScanImage. For any other value, the
                ' blob is handed to ImgLoad as it is.
                If ecfkey.Etc3 = "2" Then
                    binImg = DecompressByte_FromByte(Dr("emrf_image"))
                Else
                    binImg = Dr.Item("emrf_image")
                End If
                ' An image that ImgLoad cannot build is skipped silently.
                Dim img As System.Drawing.Image = ImgLoad(binImg)
                If img IsNot Nothing Then
                    AddFormsImage(img)
                End If
                binImg = Nothing
            End If
        Next

        rs.Dispose() : rs = Nothing

        Return rtnBool
    End Function

    Private Sub ScanHistory()
        Dim rs As DataTable = Nothing
        Dim as1 As String = ""

        Dim row As Integer
        Dim cellValue0, cellValue1, cellValue2 As String
        Dim cellValue3 As Double
        Dim cellValue4, cellValue5, cellValue6, cellValue7 As String

        Dim rowCount As Integer

        ' The grid is emptied first, so a query with no rows leaves an empty list.
        With sprHistory.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With

        Try
            as1 = " SELECT ecf_auto, ecf_ymd, ecf_mrfcode, ecf_mrfname, ecf_saup, ecf_weibgu, ecf_yuhyung, ecf_jinchal FROM emrchartforms "
            as1 = as1 & " WHERE ecf_chart = '" & SqlText(ecfkey.Chart) & "' "
            ' Only headers whose ecf_etc2 is 'SCAN' are listed. SaveScanImage writes the form kind
            ' into ecf_etc2. Rows are sorted newest date first.
            as1 = as1 & " AND ecf_etc2 = 'SCAN' "
            as1 = as1 & " ORDER BY ecf_ymd DESC, ecf_mrfcode ASC, ecf_saup ASC, ecf_weibgu ASC "
            rs = My_SELECT(myCon, as1, "emr")
            If rs.Rows.Count = 0 Then
                rs = Nothing
                Exit Sub
            End If

            rowCount = 0
            row = -1

            With sprHistory.ActiveSheet
                For Each Dr As DataRow In rs.Rows
                    rowCount = rowCount + 1
                    cellValue3 = Dr("ecf_auto")
                    cellValue1 = Trim$(Dr("ecf_ymd") & "")
                    cellValue2 = Trim$(Dr("ecf_mrfcode") & "")
                    cellValue4 = Trim$(Dr("ecf_mrfname") & "")
                    cellValue5 = Trim$(Dr("ecf_saup") & "")
                    cellValue6 = Trim$(Dr("ecf_weibgu") & "")
                    cellValue7 = Trim$(Dr("ecf_yuhyung") & "")
                    cellValue0 = Trim$(Dr("ecf_jinchal") & "")

                    row = row + 1

                    .RowCount = row + 1

                    ' The yyyyMMdd text goes through Val and then the "0000-00-00" mask, which
                    ' inserts dashes after the fourth and sixth digits.
                    .Cells(row, 0).Value = Format(Val(cellValue1), "0000-00-00")
                    .Cells(row, 1).Value = cellValue4
                    .Cells(row, 2).Value = cellValue2
                    ' Column 3 holds ecf_auto, the key that scanLoad expects.
                    .Cells(row, 3).Value = cellValue3
                    .Cells(row, 4).Value = cellValue5
                    .Cells(row, 5).Value = cellValue6
                    .Cells(row, 6).Value = cellValue7
                    .Cells(row, 7).Value = cellValue0

                Next
            End With
        Catch ex As Exception
            ' On an error the message is logged, and any rows already filled stay in the grid.
            ErrLog2(ex.Message)
        End Try
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Needs the search permission. The chart condition limits loading to headers of the current
    ''' ecfkey chart.
    ''' </summary>
    Private Function scanLoad(ecfAuto As Double) As Boolean
        Dim rs As DataTable = Nothing
        Dim as1 As String = ""

        If AuthChk(mUsrR, "기록지스캔", "S") = False Then
            scanLoad = False
            Exit Function
        End If

        as1 = " SELECT * FROM emrchartforms "
        as1 = as1 & " WHERE ecf_auto = " & ecfAuto & " "
        as1 = as1 & " AND ecf_chart = '" & SqlText(ecfkey.Chart) & "' "
        rs = My_SELECT(myCon, as1, "emr")
        If rs.Rows.Count = 0 Then
            scanLoad = False
            rs = Nothing
            Exit Function
        End If

        ' ecfkey is cleared before it is filled. Fields missing from the row therefore do not keep
        ' values from the previously loaded header.
        EMRChartFormsClear(ecfkey)
        EMRChartFormsRead(rs.Rows(0), ecfkey)

        rs.Dispose() : rs = Nothing
        dtpYmd.DateTime = Format(Val(ecfkey.Ymd), "0000-00-00")
        ' The combo text is rebuilt as the code, a space and the name. SaveScanImage reads the
        ' code back from the first 10 characters.
        cmbForms.Text = ecfkey.mrfCode & " " & ecfkey.mrfName
        scanFormsLoad(ecfAuto, ecfkey.mrfCode, ecfkey.mrfName)

        scanLoad = True

    End Function

    ''' <summary>
    ''' Ensures the pnlScans Resize handler is attached only once per form instance, however many
    ''' batches TransferImage adds.
    ''' </summary>
    Private scansResizeHooked As Boolean

    Public Sub TransferImage(Pics As List(Of Bitmap))
        Dim tranferScanImageCount As Integer
        tranferScanImageCount = 0
        For Each pnlFormControl As Object In pnlScans.Controls
            If TypeOf pnlFormControl Is PictureBox Then
                tranferScanImageCount = tranferScanImageCount + 1
            End If
        Next

        ' Each new box is tagged with its index within this batch. The width is the panel width
        ' minus 10, clamped to 1..9999, and the height is the width plus 12. With a 200-pixel
        ' panel, that gives 190×202, the same size PnlScansLocation sets.
        For i = 0 To Pics.Count - 1
            Dim Pic As New PictureBox With {
                .Name = "Pic" & i,
                .SizeMode = PictureBoxSizeMode.Zoom,
                .Tag = i
            }
            Dim w As Integer = modCommon.Clamp(pnlScans.Width - 10, 1, 9999)
            Dim h As Integer = modCommon.Clamp(w + 12, 1, 9999)

            Pic.Size = New Size(w, h)
            Pic.Image = Pics(i)
            Pic.Visible = True
            Pic.BackColor = Color.White

            If Not scansResizeHooked Then
                scansResizeHooked = True
                ' On resize, every picture box is re-sized to the panel width minus 2, and its
                ' height stays the width plus 12.
                AddHandler pnlScans.Resize, Sub(pnl As FlowLayoutPanel, e As EventArgs)
                                                Dim scanPics = pnl.Controls.Cast(Of Object)().Where(Function(s) TypeOf s Is PictureBox).ToArray
                                                For Each scanPic As PictureBox In scanPics
                                                    scanPic.Width = modCommon.Clamp(pnl.Width - 2, 1, 9999)
                                                    scanPic.Height = modCommon.Clamp(scanPic.Width + 12, 1, 9999)
                                                Next
                                            End Sub
            End If
            AddHandler Pic.DoubleClick, AddressOf PictureBox_DoubleClick
            AddHandler Pic.MouseClick, AddressOf PictureBox_MouseClick
            ' Adding through ScansPanelAdd lets TransferImage be called from a thread other than
            ' the UI thread.
            ScansPanelAdd(Pic)
        Next
        pnlScans.Invalidate()

    End Sub
    ''' <summary>
    ''' 여러쓰레드에서 호출되었을때 패널에 Add한다. 
    ''' </summary>
    Private Sub ScansPanelAdd(PicBox As PictureBox)
        ' Invoke blocks until the UI thread has run the add. The control is therefore in pnlScans
        ' when this call returns.
        If pnlScans.InvokeRequired Then
            pnlScans.Invoke(New Action(Of PictureBox)(AddressOf ScansPanelAdd), PicBox)
        Else
            pnlScans.Controls.Add(PicBox)
        End If
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Unlike the save path, Cancel calls ImagesClear with True. It then blanks the form choice
        ' and reloads the history.
        ImagesClear(True)
        cmbForms.Text = ""
        ScanHistory()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        DeleteScanImage()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Disposing the form closes it, along with its controls and images.
        Me.Dispose()
    End Sub

    Private Sub cmdImport_Click(sender As Object, e As EventArgs) Handles cmdImport.Click
        FileImport()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        SaveScanImage()
    End Sub

End Class
