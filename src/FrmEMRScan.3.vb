' Provides the scan form's handlers for turning, reordering, deleting, exporting and viewing page
' images, for loading stored scans from the form list or the history grid, and for acquiring new
' pages. Pages arrive in one of two ways. One is direct TWAIN acquisition through Vintasoft.Twain
' in VintaScannSeek. The other is an external scanner program whose output folder is watched by a
' FileSystemWatcher, each new file being read by getScanFileOne. Both paths hand their bitmaps to
' TransferImage. Edits to the form's pages set the shared scanChanged flag, and the settings panel
' decides which acquisition path cmdScan takes.
Imports System.IO
Imports ConvenientLib
Imports cspControls.GetObject
Imports cspModCommon
Imports cspRemoteSign
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevExpress.XtraEditors.Controls
Imports FarPoint.Win.Spread
Imports System.Drawing.Imaging
Imports Vintasoft.Twain
Imports cspControls
Imports cspModComSpread.modComSpread
Imports DevExpress.XtraEditors
Imports cspControls.GetNativeDatas

Partial Public Class FrmEMRScan
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows"
#End Region
#Region "RotateLeft"
    ''' <summary>
    ''' Shared by both rotate buttons; the image is turned in place and redrawn, but only
    ''' RotateLeft2 marks the scan as changed.
    ''' </summary>
    Private Sub RotateLeft_Click(sender As Object, e As EventArgs) Handles RotateLeft.Click, RotateLeft2.Click
        Picture.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        Picture.Refresh()
        If sender.Name = RotateLeft2.Name Then
            scanChanged = True
        End If
    End Sub
#End Region
#Region "RotateRight"
    ''' <summary>
    ''' Same as RotateLeft_Click but clockwise; only RotateRight2 sets scanChanged.
    ''' </summary>
    Private Sub RotateRight_Click(sender As Object, e As EventArgs) Handles RotateRight.Click, RotateRight2.Click
        Picture.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        Picture.Refresh()
        If sender.Name = RotateRight2.Name Then
            scanChanged = True
        End If
    End Sub
#End Region
#Region "FormList_CellDoubleClick"
    ''' <summary>
    ''' Column 1 holds the form code and column 0 its name; a blank code row does nothing.
    ''' </summary>
    Private Sub sprFormList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellDoubleClick
        If e.Row >= 0 Then
            Dim ymd = Format(dtpYmd.DateTime, "yyyyMMdd")
            Dim tmpForm, tmpName As String

            With sprFormList.ActiveSheet
                tmpForm = Trim(.GetText(e.Row, 1))
                If Trim(tmpForm) = "" Then Return

                tmpName = Trim(.GetText(e.Row, 0))
            End With

            ' The current pages are cleared before the key is looked up, so a lookup that returns
            ' 0 leaves the screen empty, and the key of the form shown before is dropped.
            ImagesClear(False)
            ' LSet pads the code to 10 characters, e.g. "123" becomes "123" plus seven spaces,
            ' then one space and the name.
            cmbForms.Text = LSet(tmpForm, 10) & " " & tmpName

            ' GetAuto resolves the stored scan key from business, chart, selected date, form code,
            ' type and visit; 0 means nothing is stored for that form.
            Dim setFormKey = EMRChartFormsData.GetAuto(ecfkey.Saup, ecfkey.Chart, ymd, tmpForm, ecfkey.Yuhyung, ecfkey.Jinchal)
            If setFormKey = 0 Then
                ecfkey.Auto = 0
                Return
            End If
            scanLoad(setFormKey)
        End If
    End Sub
#End Region
#Region "예전스캔"
    ''' <summary>
    ''' Column 3 holds the scan key; pages are cleared first, so a non-numeric or zero key leaves
    ''' the screen empty.
    ''' </summary>
    Private Sub sprHistory_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHistory.CellDoubleClick
        If e.Row >= 0 Then
            ImagesClear(False)
            With sprHistory.ActiveSheet
                Dim ekey As Double = 0
                If IsNumeric(.GetText(e.Row, 3)) Then
                    ekey = .GetText(e.Row, 3)
                Else
                    ekey = 0
                End If
                If ekey = 0 Then Return
                scanLoad(ekey)
            End With
        End If
    End Sub
#End Region
#Region "txtCode_KeyDown"
    Private Sub txtCode_GotFocus(sender As Object, e As EventArgs) Handles txtCode.GotFocus
        controlSelStart(txtCode)
    End Sub

    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Dim tmpCode = Trim(txtCode.Text)
                ' A numeric code is zero-padded to 10 digits before searching column 1, e.g. "42"
                ' becomes "0000000042"; non-numeric input is ignored.
                If IsNumeric(tmpCode) Then
                    tmpCode = Format(Val(tmpCode), "0000000000")
                    SpreadSeek(Me.sprFormList, 1, tmpCode, True, False)
                End If
        End Select
    End Sub
#End Region
#Region "txtName_KeyDown"
    Private Sub txtName_GotFocus(sender As Object, e As EventArgs) Handles txtName.GotFocus
        controlSelStart(txtName)
    End Sub
    Private Sub txtName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtName.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Dim tmpName = Trim(txtName.Text)
                ' When the box still holds the literal text 서식명칭, no search runs; otherwise column
                ' 0 is searched by name.
                If Trim(tmpName) = "서식명칭" Then Return
                SpreadSeek(Me.sprFormList, 0, tmpName, True, False)
        End Select
    End Sub
#End Region
#Region "선택이동_Click"
    Private Sub 선택이동_Click(sender As Object, e As EventArgs) Handles 선택이동.Click
        ' Reuses the double-click handler on the current picture, passing Nothing as the event
        ' arguments.
        PictureBox_DoubleClick(Picture, Nothing)
    End Sub
#End Region
#Region "스캔삭제_Click"
    Private Sub 스캔삭제_Click(sender As Object, e As EventArgs) Handles 스캔삭제.Click
        RemovePictureBox(pnlForms, Picture)
        scanChanged = True
    End Sub
    ''' <summary>
    ''' The image is disposed before the control is removed so its bitmap resources are released;
    ''' the PictureBox itself is only detached.
    ''' </summary>
    Private Sub RemovePictureBox(parentControl As Control, target As PictureBox)
        target.Image?.Dispose()
        target.Image = Nothing

        parentControl.Controls.Remove(target)
    End Sub
#End Region
#Region "스캔시장치선택_Click"
    Private Sub 스캔시장치선택_Click(sender As Object, e As EventArgs) Handles 스캔시장치선택.Click
        equipSelectSave("Y")
    End Sub
#End Region
#Region "스캔시장치선택안함_Click"
    Private Sub 스캔시장치선택안함_Click(sender As Object, e As EventArgs) Handles 스캔시장치선택안함.Click
        equipSelectSave("N")
    End Sub
#End Region
#Region "이미지삭제"
    Private Sub 이미지삭제_Click(sender As Object, e As EventArgs) Handles 이미지삭제.Click
        Dim insPicture As PictureBox = Nothing
        Dim tmp1, tmp2 As Integer

        ' After removal the remaining scans are laid out again by index from 1 to the count, with
        ' posX starting at 10 and rising by 10, e.g. three left gives 10, 20, 30.
        RemovePictureBox(pnlScans, Picture)

        With pnlScans
            tmp1 = .Controls.Count
            If tmp1 = 0 Then Exit Sub
            Dim posX = 10
            For i As Integer = tmp2 + 1 To tmp1
                PnlScansLocation(insPicture, i, posX)
                posX += 10
            Next
        End With
    End Sub
#End Region
#Region "전체이동"
    Private Sub 전체이동_Click(sender As Object, e As EventArgs) Handles 전체이동.Click
        ' A target form must be chosen in cmbForms before pages are moved.
        If Trim(cmbForms.Text) = "" Then
            Msg("서식을 선택하시고 이동하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim insPicture As PictureBox = Nothing
        ' The count is read once at loop start and each pass takes the control at index 0.
        For i As Integer = 0 To pnlScans.Controls.Count - 1
            insPicture = pnlScans.Controls(0)
            AddPanel(insPicture)
        Next

        pnlForms.AutoScroll = True
        pnlForms.VerticalScroll.Visible = True
    End Sub
#End Region
#Region "VintaScann"
    ''' <summary>
    ''' ScanIdx 0 lets the user pick a device, saves its model name and returns with no images; 1
    ''' scans with the device whose trimmed, case-insensitive model matches ProductName; 2 shows the
    ''' picker and scans with the chosen default device without saving. Every failure shows a
    ''' message and returns the list as it stands, usually empty.
    ''' </summary>
    Private Function VintaScannSeek(ScanIdx As Integer, Optional ByRef ProductName As String = "") As List(Of Bitmap)
        Dim nativeDatas As New List(Of Bitmap)
        Try
            Using manager As DeviceManager = New DeviceManager(Me)
                Try
                    ' TWAIN 2 is tried first and 1.9 only when 2 is unavailable.
                    manager.IsTwain2Compatible = True

                    ' if TWAIN 2.0 protocol is not supported
                    If Not manager.IsTwainAvailable Then
                        ' switch to TWAIN 1.9 protocol
                        manager.IsTwain2Compatible = False

                        ' check that TWAIN device manager is available
                        If Not manager.IsTwainAvailable Then
                            System.Windows.Forms.MessageBox.Show("TWAIN device manager is not found.")
                            Return nativeDatas
                        End If
                    End If
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show(ex.Message, "TWAIN device manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return nativeDatas
                End Try

                ' allows to use 32-bit devices by 64-bit application
                If IntPtr.Size = 8 AndAlso manager.IsTwain2Compatible Then
                    manager.Use32BitDevices()
                End If

                ' try to open Device Manager
                Try
                    manager.Open()
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show(ex.Message, "TWAIN device manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return nativeDatas
                End Try

                ' if there is no devices
                If manager.Devices.Count = 0 Then
                    System.Windows.Forms.MessageBox.Show("Devices are not found.")
                    Return nativeDatas
                End If
                Select Case ScanIdx
                    Case 0, 2
                        ' allow user to select default device
                        If manager.ShowDefaultDeviceSelectionDialog() = False Then
                            ' if no scanner is selected
                            System.Windows.Forms.MessageBox.Show("Device is not selected.")
                            Return nativeDatas
                        End If
                End Select


                Dim CheckScanner As Boolean = False
                Dim i As Integer
                Dim IsFind As Boolean

                ' Runs at most twice for ScanIdx 1: if the saved model is absent the picker is
                ' shown once, its choice is saved, and the next pass searches again by that name.
                While True
                    '스캐너 선택창 뜬경우 체크하고 2번 뜰일 없으므로 True
                    '이전에는 장비가 없는 경우 MsgBox, 1번째 dlg 스캐너 찾음, 2번째 dlg 스캐너 선택묻는 창  (총 3번 뜸)
                    '장비가 없는경우 원윈도우를 띄우지 않아도 되므로
                    i = 0
                    IsFind = False

                    ' i counts devices before the match; Exit For skips the increment, so i ends
                    ' as the matched device's index.
                    For Each d As Device In manager.Devices
                        ' get default TWAIN device
                        Select Case ScanIdx
                            Case 0, 2 'dlg [별도로 스캐너를 확인하거나 선택하지않을 경우]
                                If d Is manager.DefaultDevice Then
                                    '등록
                                    ProductName = d.Info.ProductName

                                    IsFind = True
                                    Exit For
                                End If
                            Case 1 '스캔불러오기
                                '현재PC에 등록된 모델명 변경되어 있는경우 뜨지않음
                                If UCase(Trim(d.Info.ProductName)) = UCase(Trim(ProductName)) Then
                                    'Scan
                                    IsFind = True
                                    Exit For
                                End If

                        End Select
                        i += 1
                    Next

                    ' Mode 0 only records the chosen model in the client setup and never scans.
                    If ScanIdx = 0 Then
                        clientSetupSave("SCAN SETTING", "Scanner Model", ProductName)
                        Return nativeDatas
                    ElseIf IsFind = True Then
                        Exit While
                    ElseIf ScanIdx = 1 And CheckScanner = False Then
                        If manager.ShowDefaultDeviceSelectionDialog = False Then
                            ' if no scanner is selected
                            System.Windows.Forms.MessageBox.Show("Device is not selected.")
                            Return nativeDatas
                        Else
                            ProductName = manager.DefaultDevice.Info.ProductName
                            clientSetupSave("SCAN SETTING", "Scanner Model", ProductName)
                            CheckScanner = True
                        End If
                    Else
                        System.Windows.Forms.MessageBox.Show("Devices are not found.")
                        Return nativeDatas
                    End If
                End While


                ' get a scanner
                Dim device As Device = manager.Devices(i)

                ' set scanner user interface visibility
                device.ShowUI = True

                ' set scanner indicators visibility
                device.ShowIndicators = False

                ' if device disables user interface after acquisition
                device.DisableAfterAcquire = True

                ' if device is closed after modal acquisition
                device.CloseAfterModalAcquire = False

                Dim modalState As AcquireModalState
                ' Modal acquisition repeats until the device reports None; each acquired image is
                ' copied to a Bitmap and the device image disposed, while cancel and failure only
                ' show a message and keep looping.
                Do
                    modalState = device.AcquireModal()
                    Select Case modalState
                        Case AcquireModalState.ImageAcquired
                            nativeDatas.Add(device.AcquiredImage.GetAsBitmap(True))
                            device.AcquiredImage.Dispose()
                        Case AcquireModalState.ScanCanceled
                            System.Windows.Forms.MessageBox.Show("Scan is canceled.")
                        Case AcquireModalState.ScanFailed
                            System.Windows.Forms.MessageBox.Show([String].Format("Scan is failed: {0}", device.ErrorString))
                    End Select
                Loop While modalState <> AcquireModalState.None

                device.Close()
                device = Nothing
                manager.Close()
            End Using
        Catch ex As TwainException
            ' Only TwainException is caught here; other exceptions reach the caller.
            MessageBox.Show("스캐너 연결 상태를 확인해주세요.")
        End Try
        Return nativeDatas
    End Function
#End Region
#Region "Scann"
    Private Sub 장치선택_Click(sender As Object, e As EventArgs) Handles 장치선택.Click
        VintaScannSeek(0, ScannerModel)
    End Sub
    Private Sub cmdScan_Click(sender As Object, e As EventArgs) Handles cmdScan.Click
        ' Folder mode starts the external scanner program instead of TWAIN; pages then arrive
        ' through FSW_Created.
        If SettingsBool.스캔폴더사용 Then
            getScanFromFolder()
            Return
        End If

        '첫번째 스캔명령인경우
        If Trim(ScannerModel) = "" Or equipSelect = True Then
            VintaScannSeek(0, ScannerModel)
        End If

        If Trim(ScannerModel) = "" Then
            Msg("스캐너가 선택되지 않았습니다. 스캐너를 선택해주세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        '스캔진행
        Dim test = VintaScannSeek(1, ScannerModel)
        TransferImage(test)
    End Sub

    ''' <summary>
    ''' Files are watched by name and last write; SynchronizingObject makes the events run on the
    ''' form's thread.
    ''' </summary>
    Private Sub watchStart(watchFolder As String)
        FSW = New FileSystemWatcher
        FSW.Path = watchFolder
        FSW.Filter = "*.*"
        FSW.NotifyFilter = NotifyFilters.LastWrite Or NotifyFilters.FileName
        FSW.SynchronizingObject = Me
        FSW.EnableRaisingEvents = True
    End Sub
    Private Sub watchEnd()
        If FSW Is Nothing Then Return
        FSW.EnableRaisingEvents = False
        FSW.Dispose()
        FSW = Nothing
    End Sub

    ''' <summary>
    ''' A new file may still be held open by the scanner program, so an IOException is retried up to
    ''' five times with a 200 ms pause; after the fifth failure nothing is shown.
    ''' </summary>
    Private Sub FSW_Created(sender As Object, e As FileSystemEventArgs) Handles FSW.Created
        Try
            For i = 0 To 4
                Try
                    getScanFileOne(e.FullPath)
                    Exit For
                Catch ex As IOException
                    Threading.Thread.Sleep(200)
                End Try
            Next
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
        End Try
    End Sub

#Region "윈도우스캔"
    ''' <summary>
    ''' The file is read through a stream and copied into a new Bitmap so the result no longer needs
    ''' the stream, which is closed in Finally.
    ''' </summary>
    Private Function getBitmapFromFile(listBmp As List(Of Bitmap), imageFile As String) As Boolean
        Try
            Dim fs As FileStream = New FileStream(imageFile, FileMode.Open, FileAccess.Read)
            Try
                Dim bp As Bitmap
                Using src As New Bitmap(fs)
                    bp = New Bitmap(src)
                End Using

                ' Only images wider or taller than 1500 pixels are passed to Resize with a 1500 by
                ' 1500 bound, e.g. 2480x3508 is resized, 1200x1400 is kept.
                If bp.Width > 1500 OrElse bp.Height > 1500 Then
                    bp = Utils.ImageUtils.Resize(bp, 1500, 1500, True, True)
                End If

                listBmp.Add(bp)
            Finally
                fs.Close()
                fs.Dispose()
            End Try
            fs = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The file is copied under the same name into the scanimage folder of BasePath and read from
    ''' the copy.
    ''' </summary>
    Private Sub getScanFileOne(scanFile As String)
        Dim toPath = BasePath & "\scanimage"
        Dim scanFileName = Path.GetFileName(scanFile)
        Dim newTmpName = toPath & "\" & scanFileName

        System.IO.File.Copy(scanFile, newTmpName)

        Dim listBmp As New List(Of Bitmap)
        ' If the copy cannot be read, a message names the file and the source file is kept.
        If Not getBitmapFromFile(listBmp, newTmpName) Then
            Msg("스캔 이미지를 읽을 수 없습니다.!! " & scanFileName, MessageBoxButtons.OK, 1, "")
            Return
        End If
        TransferImage(listBmp)
        ' The source is deleted only after its pages have been transferred.
        System.IO.File.Delete(scanFile)
    End Sub
    Private Sub getScanFile(scanFolder As String)
        For Each scanFile In System.IO.Directory.GetFiles(scanFolder)
            getScanFileOne(scanFile)
        Next
    End Sub

    ''' <summary>
    ''' Both the program and the folder must exist; otherwise a message is shown and nothing starts.
    ''' </summary>
    Private Sub getScanFromFolder()
        Dim exeFile = Trim(SettingsText.스캔실행파일)
        Dim scanFolder = Trim(SettingsText.스캔폴더)

        If Not System.IO.File.Exists(exeFile) Then
            Msg("스캔실행파일을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Not System.IO.Directory.Exists(scanFolder) Then
            Msg("스캔폴더를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Run before the watcher starts and before the scanner program is launched.
        directoryClear(scanFolder)

        ' A watcher is created only when none is active, so repeated scans reuse the running one.
        If FSW Is Nothing OrElse FSW.EnableRaisingEvents = False Then
            watchStart(scanFolder)
        End If

        Dim currentDir = Directory.GetCurrentDirectory
        Try
            ' The working directory is switched to the program's own folder for the launch and
            ' restored in Finally even if the start fails.
            Directory.SetCurrentDirectory(Path.GetDirectoryName(exeFile))

            Dim psi As New ProcessStartInfo()
            psi.FileName = exeFile      '실행파일이름.실행파일확장자
            psi.Verb = "runas"
            psi.UseShellExecute = True      '실행창 사용할지
            ' The started process handle is released at once; the form does not wait for the
            ' program to exit.
            Dim res As Process = Process.Start(exeFile)
            res.Close()
            res.Dispose()
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
        Finally
            Directory.SetCurrentDirectory(currentDir)
        End Try

    End Sub
#End Region
#End Region
#Region "btnImgToList_Click"
    Private Sub btnImgToList_Click(sender As Object, e As EventArgs) Handles btnImgToList.Click
        ' Saves a JPEG copy of the current picture to the path chosen in the save dialog.
        If Picture Is Nothing Then Return

        Dim sdlg = New SaveFileDialog
        sdlg.Filter = "jpg|*.jpeg"
        If sdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Using bp = New Bitmap(Picture.Image)
                bp.Save(sdlg.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        End If
    End Sub
#End Region
#Region "bntViewer_Click"
    Private Sub bntViewer_Click(sender As Object, e As EventArgs) Handles bntViewer.Click, btnViewer2.Click
        Dim tmpViewer = New clsEMRNewViewer

        tmpViewer.ImgViewer(Picture.Image)
    End Sub
#End Region
#Region "순서변경"
    Private Sub 순서변경_좌_Click(sender As Object, e As EventArgs) Handles 순서변경_좌.Click, 순서변경_우.Click
        ' Shared by both order buttons; the picture's child index in pnlForms moves by one within
        ' 0 and Count - 1.
        Dim iIndex = pnlForms.Controls.GetChildIndex(Picture)
        Select Case sender.Name
            Case 순서변경_좌.Name
                If iIndex > 0 Then
                    pnlForms.Controls.SetChildIndex(Picture, iIndex - 1)
                End If
            Case 순서변경_우.Name
                If pnlForms.Controls.Count - 1 > iIndex Then
                    pnlForms.Controls.SetChildIndex(Picture, iIndex + 1)
                End If
        End Select
        ' Set even when the picture is already at an edge and does not move.
        scanChanged = True
    End Sub
#End Region
#Region "sprFormList_CellClick"
    Private Sub sprFormList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellClick
        ' A click on a column header sorts the form list.
        If e.ColumnHeader Then
            SpreadSort(sprFormList, e)
        End If
    End Sub
#End Region
#Region "dtpYmd_Properties_EditValueChanged"
    Private Sub dtpYmd_Properties_EditValueChanged(sender As Object, e As EventArgs) Handles dtpYmd.EditValueChanged
        ' formLoad guards against reloading the form list while the form is still being
        ' initialised.
        If formLoad = False Then Return
        FormsLoad()
    End Sub
#End Region
#Region "dtpYmd_Properties_ButtonClick"
    Private Sub dtpYmd_Properties_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dtpYmd.ButtonClick
        ' The Today button puts the current date in the picker, which in turn reloads the form
        ' list.
        If e.Button.Caption = "Today" Then
            dtpYmd.EditValue = Date.Now
        End If
    End Sub
#End Region
#Region "rgListSort_SelectedIndexChanged"
    Private Sub rgListSort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgListSort.SelectedIndexChanged
        If formLoad = False Then Return
        ' After loading, the chosen sort order of the form list is stored in the settings.
        SettingsText.기록지스캔_서식리스트정렬 = rgListSort.EditValue
    End Sub
#End Region

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        flypnlSettings.ShowBeakForm()
    End Sub
#Region "scanSetting"
#Region "chkScanMethod_CheckedChanged"
    Private Sub chkScanMethod_CheckedChanged(sender As Object, e As EventArgs) Handles chkScanMethod.CheckedChanged
        ' When checked, folder scanning is used and the folder settings become editable.
        grpScanMethod.Enabled = chkScanMethod.Checked 'checked:폴더스캔 사용
    End Sub
#End Region
#Region "saveSetting"
    ''' <summary>
    ''' The flag is written before the checks, so an early exit leaves 스캔폴더사용 stored while the saved
    ''' paths keep their previous values; turning folder mode off clears both paths.
    ''' </summary>
    Private Sub saveSetting()
        SettingsBool.스캔폴더사용 = chkScanMethod.Checked
        If chkScanMethod.Checked Then '스캔폴더 사용
            If Trim(txtScanProgram.Text) = "" Then
                Msg("실행파일을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            If Trim(txtScanFolder.Text) = "" Then
                Msg("스캔폴더를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            SettingsText.스캔실행파일 = Trim(txtScanProgram.Text)
            SettingsText.스캔폴더 = Trim(txtScanFolder.Text)
        Else
            SettingsText.스캔실행파일 = ""
            SettingsText.스캔폴더 = ""
        End If
    End Sub
#End Region
#Region "btnScanProgram_Click"
    Private Sub btnScanProgram_Click(sender As Object, e As EventArgs) Handles btnScanProgram.Click
        Dim openFileDialog1 = New OpenFileDialog
        ' The box is cleared first, so a cancelled dialog leaves it empty.
        txtScanProgram.Text = ""

        Try
            With openFileDialog1
                .Title = "실행파일 선택"
                .Filter = "실행파일|*.exe"

                .ShowDialog()

                txtScanProgram.Text = .FileName
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "예시상사 (주)")
        End Try
    End Sub
#End Region
#Region "btnScanFolder_Click"
    Private Sub btnScanFolder_Click(sender As Object, e As EventArgs) Handles btnScanFolder.Click
        Dim FolderBrowserDlg As New FolderBrowserDialog
        ' As with the program path, a cancelled dialog leaves the folder box empty.
        txtScanFolder.Text = ""

        Try
            With FolderBrowserDlg
                .ShowDialog()
                txtScanFolder.Text = .SelectedPath
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "예시상사 (주)")
        End Try
    End Sub
#End Region
#Region "btnSettingSave_Click"
    Private Sub btnSettingSave_Click(sender As Object, e As EventArgs) Handles btnSettingSave.Click
        saveSetting()
    End Sub
#End Region
#End Region
End Class
