' Loads, clears, saves, deletes and prints a chart form on this EMR editing form, and runs the
' right-click actions that fill the active spreadsheet cell. NewFormLoad checks for an existing
' record and either starts a blank form through oneFormLoad or reopens the record through
' EMRFormLoad. When a form may be written twice on one day, or again within a validity period, it
' asks the user first. emrFormsLoad copies the first stored record into the shared ecfKey state,
' writes its spreadsheet file to disk, shows it as a sheet or as images, then deletes that
' temporary file. FormSave refuses to save until a load has filled ecfKey.Xml, and FormClear
' empties it again.
Imports FarPoint.Win.Spread
Imports System.Drawing
Imports pelnodexModCommon
Imports pelnodexModCommon.csCombo
Imports pelnodexModCommon.EMRFormData.HTML
Imports pelnodexModCommon.modCommon
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmEMRHtml
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Settings key; FormSetting reads the Boolean stored under it into chkEditMode.
    ''' </summary>
    Private Const CellEditMode As String = "EMRHtmlEditModeReplace"

    ''' <summary>
    ''' Returns True only when a record was found and nothing threw. Records are ordered by
    ''' emrf_dup. The first record supplies the key values, and when images are shown, each record
    ''' supplies one page.
    ''' </summary>
    Private Function emrFormsLoad(ByVal ecfAuto As Double, ByVal mrfCode As String, ByVal mrfName As String) As Boolean
        emrFormsLoad = False

        Dim fssFile As String = ""

        Call EmrfTableCreate(mrfCode)

        Try
            Dim list As List(Of EMRF_Model) = EMRF_Data.GetList(mrfCode, ecfAuto, 0, ecfKey.Chart, "emrf_etc1, emrf_file, emrf_xml, emrf_image", "ORDER BY emrf_dup", False, DateTime.MinValue)
            ' With no record, nothing is shown and fssFile is still empty, so the DeleteFiles at
            ' the end has nothing to do.
            If list.Count = 0 Then Return False

            Dim emrfModel As EMRF_Model = list(0)

            emrFormsLoad = True
            ecfKey.Auto = ecfAuto
            ecfKey.YeonNO = emrfModel.etc1
            ecfKey.Xml = emrfModel.xml
            ' The null-conditional gives Nothing instead of throwing when the stored file is null.
            ecfKey.fileLength = emrfModel.file?.Length

            ' The stored file bytes become a local file whose path depends on the code and Etc3;
            ' that path is removed at the end.
            fssFile = EMRFormData.FssFileCreate(emrfModel.file, mrfCode, ecfKey.Etc3)

            ' When no file came out of the record, oneFormLoad for the code runs before the
            ' display step, which checks whether the file exists again.
            If Not IO.File.Exists(fssFile) Then
                Call oneFormLoad(mrfCode, True)
            End If

            ' set form
            If Val(ecfKey.Etc3) = 0 AndAlso IO.File.Exists(fssFile) Then
                ' Reached when Etc3 is numerically 0 and the file exists; any other Etc3, or a
                ' missing file, goes to SetForm instead.
                Dim viewer As New clsEMRNewViewer
                Dim sheet As SheetView = viewer.axSpreadConvert(fssFile)
                ' A failed conversion deletes the temporary file here, because this Return skips
                ' the DeleteFiles at the end.
                If sheet Is Nothing Then DeleteFiles(fssFile) : Return False
                sprForm.Sheets(0) = sheet

                ' Ctrl+C copies to the clipboard while the spread has focus.
                sprForm.GetInputMap(InputMapMode.WhenFocused).Put(New Keystroke(Keys.C, Keys.Control), SpreadActions.ClipboardCopy)
                sprForm.AllowCellOverflow = ecfKey.AllowCellOverFlow
            Else
                ' Only the first record decides the branch. When it has an image, each record's
                ' image bytes are decompressed into one Bitmap, kept in emrf_dup order.
                If emrfModel.image Is Nothing Then
                    SetForm(fssFile)
                Else
                    SetForm(fssFile, list.Select(Function(x) New Bitmap(ImgLoad(DecompressByte_FromByte(x.image)))).ToArray)
                End If
            End If

            ' DateTime.MinValue is passed to getDate as the fallback value.
            dtpYmd.DateTime = getDate(ecfKey.Ymd, DateTime.MinValue)
            lblYeonNO.Text = ecfKey.YeonNO

            ' Shows at most the first 10 characters of the code, trimmed.
            txtMrfCode.Text = Trim(Microsoft.VisualBasic.Left(mrfCode, 10))
            txtMrfName.Text = mrfName

            ' Etc4 "1" marks a record as completed.
            chkComplete.Checked = ecfKey.Etc4 = "1"
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            emrFormsLoad = False
        End Try

        ' Reached after normal completion and after caught errors; the early Return for an empty
        ' list skips it.
        DeleteFiles(fssFile)
    End Function

    ''' <summary>
    ''' Stores whether images are shown. With images, PicList comes to the front and gets the pages;
    ''' without them, the file is loaded into sprForm and PicList goes behind it.
    ''' </summary>
    Private Sub SetForm(ByVal fssFile As String, Optional bitmapArray As Bitmap() = Nothing)
        ecfKey.imageExists = bitmapArray IsNot Nothing

        If ecfKey.imageExists Then
            PicList.BringToFront()
        Else
            PicList.SendToBack()
        End If

        If ecfKey.imageExists Then
            PicList.BringToFront()
            PicList.SetImages(bitmapArray)
        Else
            Call EMRFormData.LoadFssFile(sprForm, fssFile, ecfKey.AllowCellOverFlow)
        End If
    End Sub

    ''' <summary>
    ''' formsNotClear True keeps the code, the name and the three category combos, as NewFormLoad
    ''' does. Clearing ecfKey.Xml makes FormSave refuse until another load sets it.
    ''' </summary>
    Private Sub FormClear(Optional ByVal formsNotClear As Boolean = False) ' 서식파일 초기화
        _heightManager.Clear()
        ' Only runs when a remote sign object exists.
        _remoteSign?.WithHold()

        If sprForm.ActiveSheet IsNot Nothing Then
            With sprForm.ActiveSheet
                ' Zero rows and columns empty the sheet but keep the sheet object itself.
                .RowCount = 0
                .ColumnCount = 0
            End With
        End If
        PicList.Clear()

        If Not formsNotClear Then
            txtMrfCode.Text = ""
            txtMrfName.Text = ""

            set_SelectedValue(cmbL, 0, Nothing)
            set_SelectedValue(cmbM, 0, Nothing)
            set_SelectedValue(cmbS, 0, Nothing)
        End If

        ecfKey.imageExists = False

        ecfKey.Xml = ""
        ecfKey.fileLength = 0
        lblYeonNO.Text = ""

        chkComplete.Checked = False

        ' SetEcfKey runs last, after the fields above have been reset.
        SetEcfKey()
    End Sub

    ''' <summary>
    ''' Returns False at the first failing step: delete permission, certificate permission when EMR
    ''' certification is on, a blank code, or a No answer. Returns True once Delete has been called.
    ''' </summary>
    Private Function FormDelete() As Boolean
        If Not AuthChk(mUsrR, "서식등록", "D", True) Then Return False
        If BaseListR.EMR인증.사용 Then
            If clsCert.Permission(mUsrR) = False Then Return False
        End If
        Dim mrfCode As String = txtMrfCode.Text
        If Trim(mrfCode) = "" Then Return False

        Dim mrfName As String = txtMrfName.Text

        ' The 0000년 00월 00일 format splits an eight-digit Ymd into year, month and day for the
        ' prompt.
        If Msg(ecfKey.Suname & "님 의 " & Format(Val(Ymd), "0000년 00월 00일") & " " & mrfName & "을(를) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Return False

        EMRFormData.HTML.Delete(mrfCode, mUsrR, ecfKey.Auto)
        Return True
    End Function

    ''' <summary>
    ''' Needs print permission and a passed certificate check built from the current key; otherwise
    ''' it returns without printing.
    ''' </summary>
    Private Sub FormPrint(Optional ByVal Preview As Boolean = False)
        If Not AuthChk(mUsrR, "서식등록", "P", True) Then Return
        Dim check As New Cert.EMRCertCheck(RequestKind.ChartReportPrint) With {
                .code = ecfKey.mrfCode,
                .saup = ecfKey.Saup,
                .chart = ecfKey.Chart,
                .ymd = ecfKey.Ymd,
                .eAuto = ecfKey.Auto
            }
        If Not check.CertCheck Then Return
        With sprForm
            ' Turning edit mode off ends the cell edit in progress so the typed value is committed
            ' before printing; DoEvents lets the control process that.
            If .EditMode Then .EditMode = False : Application.DoEvents()
        End With
        Dim viewer As clsEMRNewViewer = New clsEMRNewViewer
        ' Uses the code in the text box when ecfKey has no code yet.
        Dim vCode As String = IIf(Trim(ecfKey.mrfCode) = "", Trim(txtMrfCode.Text), ecfKey.mrfCode)

        viewer.PrintInfoSetting(sprForm, sprForm.ActiveSheetIndex, vCode, Preview, False, "", False)
        sprForm.SafePrint(sprForm, 0)
    End Sub

    ''' <summary>
    ''' Checks in order: insert permission, completion (only Part "9" users may save a completed
    ''' record), a loaded form (Xml not empty), and a code that is not blank. The incomplete-record
    ''' tracker gets the key only after a successful save.
    ''' </summary>
    Private Function FormSave() As Boolean
        If Not AuthChk(mUsrR, "서식등록", "I", True) Then Return False

        ' complete is written into ecfKey before the checks, so it stays set even when the save is
        ' refused.
        ecfKey.complete = If(chkComplete.Checked, "1", "0")
        If mUsrR.Part <> "9" And ecfKey.complete = "1" Then
            Msg("완료된 서식은 저장할 수 없습니다.", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        If ecfKey.Xml = "" Then
            Msg("서식을 먼저 불러와야합니다.", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        ' Trim on a null text gives Nothing, and VB treats that as equal to "" on the next line.
        ecfKey.mrfCode = txtMrfCode.Text?.Trim
        If ecfKey.mrfCode = "" Then Return False

        ecfKey.mrfName = txtMrfName.Text

        If EMRFormData.HTML.Save(sprForm, ecfKey, Ymd, mUsrR, False, Nothing) Then
            _incompleteManagement.Save(ecfKey)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Copies patient fields from ecfKey into the labels, leaving the BsCode label empty when there
    ''' is no code. The completion box is enabled only for Part "9" users, matching the rule in
    ''' FormSave.
    ''' </summary>
    Private Sub FormSetting()
        With ecfKey
            lblChart.Text = Trim(.Chart)
            lblSuname.Text = Trim(.Suname)
            lblSex.Text = Trim(.Sex)
            lblNai.Text = Trim(.Nai)
            lblBsCode.Text = ""
            If .BsCode <> "" Then lblBsCode.Text = Bstrim(.BsCode, 1)
        End With

        chkComplete.Enabled = mUsrR.Part = "9"

        chkEditMode.Checked = SettingsBase(Of Boolean).GetValue(CellEditMode)
    End Sub

    ''' <summary>
    ''' The tab picks the list sheet: tab 2 uses sheet 1, tab 3 uses sheet 2, and any other tab uses
    ''' sheet 0 and passes its own index on.
    ''' </summary>
    Private Sub ListLoad()
        Select Case tabEMR.SelectedTabIndex
            Case 2
                sprList.ActiveSheetIndex = 1
                IbWonListLoad()
            Case 3
                sprList.ActiveSheetIndex = 2
                WriterListLoad()
            Case Else
                sprList.ActiveSheetIndex = 0
                EMRFormsList(tabEMR.SelectedTabIndex)
        End Select
    End Sub

    ''' <summary>
    ''' Copying into a second Bitmap lets the Using block release the file that the first Bitmap
    ''' locks. Any failure returns Nothing.
    ''' </summary>
    Private Function FileToImage(ByVal FileName As String) As Image
        Dim bitmap As Bitmap = Nothing

        Try
            Using img As New Bitmap(FileName)
                bitmap = New Bitmap(CType(img, Image))
            End Using

            Return bitmap
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Clears the form but keeps the selections, prepares the table and the settings for the code,
    ''' then looks up the record for Ymd. An ecfAuto of 0 means no record, so a blank form loads;
    ''' otherwise the existing record opens.
    ''' </summary>
    Public Sub NewFormLoad(mrfCode As String, mrfName As String, Ymd As String, Optional SprDoubleClick As Boolean = False)
        _heightManager.Clear()

        Call FormClear(True)
        Call EmrfTableCreate(mrfCode)
        EMRFormData.HTML.SetEMRChartFormModel_MRFormSetting(ecfKey, mrfCode)

        Dim ecfAuto As Double = EMRChartFormsData.GetAuto(ecfKey.Saup, ecfKey.Chart, Ymd, mrfCode, ecfKey.Yuhyung, ecfKey.Jinchal, ecfKey)

        ' Same-day duplicate case: no validity type (YuhyoGubun 0) and OnedayOverlab "Y". Answer
        ' 1, the first button, starts a new form.
        If ecfAuto > 0 And Val(ecfKey.YuhyoGubun) = 0 And ecfKey.OnedayOverlab = "Y" Then
            Dim answer = MyMsg(" - 작성일: " & Format(Val(Ymd), "0000년 00월 00일") & vbCrLf &
                  " - 서식명: " & mrfName & vbCrLf & vbCrLf &
                  "  > 이미 작성된 서식입니다." & vbCrLf &
                  "  > 중복 작성이 가능한 서식입니다." & vbCrLf &
                  "  > `새로작성` 또는 `열기`를 선택하세요.", "새로작성", "열기", "", 1, "가 나 다 시 스 템 (주)")

            If answer = 1 Then
                ecfAuto = 0
            End If
        ElseIf SprDoubleClick And Val(ecfKey.YuhyoGubun) > 0 And ecfAuto > 0 Then
            ' Validity-period case, only on a list double-click: Yes starts a new form, No opens
            ' the one already written.
            If Msg("`" & mrfName & "` 서식은 유효기간(" & Format(ecfKey.YuhyoSDate, "yyyy-MM-dd") & "~" & Format(ecfKey.YuhyoEDate, "yyyy-MM-dd") & ")동안 1회 이상 작성되었습니다." & vbCrLf &
               " 새로 작성하시겠습니까? " & vbCrLf &
               " 새로운 서식 작성하기 = `Yes`" & vbCrLf &
               " 작성된 서식 불러오기 = `No`", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                ecfAuto = 0
            End If
        End If

        If ecfAuto = 0 Then ' 입력일의 서식이 없으면
            Call oneFormLoad(mrfCode, False)
        Else ' 입력일의 서식이 있으면
            Call EMRFormLoad(ecfAuto)
        End If

        sprForm.VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded
    End Sub

#Region "RightClickMenu"
    ''' <summary>
    ''' Opens a file dialog and copies the chosen image, sending oversized images through the resize
    ''' dialog. It disposes any image already in the active cell, then stores the new one there as
    ''' an image cell. Exceptions are swallowed.
    ''' </summary>
    Private Sub SeekOfImage()
        Dim ImgFileNm As String = ""

        Dim myDlg As New OpenFileDialog
        Try
            With myDlg
                .Title = "File Open"
                .Filter = "All files (*.*)|*.*|JPEG|*.jpeg|JPG|*.jpg|BMP|*.bmp|GIF|*.gif|TIF|*.tiff"
                myDlg.ShowDialog()
                ImgFileNm = myDlg.FileName
                Dim bitmapSizeCheck As Bitmap = Nothing

                Using bitmapRaw As New Bitmap(ImgFileNm)
                    Dim width As Integer = bitmapRaw.Width
                    Dim height As Integer = bitmapRaw.Height
                    ' For example, a 2000×1000 image goes to the resize dialog, while a 1500×1500
                    ' image is copied as it is.
                    If width > 1500 Or height > 1500 Then
                        bitmapSizeCheck = ImageSizeChange(bitmapRaw)
                        If bitmapSizeCheck Is Nothing Then
                            Exit Sub
                        End If
                    Else
                        ' The copy outlives the Using block, which disposes the original.
                        bitmapSizeCheck = New Bitmap(CType(bitmapRaw, Image))
                    End If
                End Using

                With sprForm.ActiveSheet
                    If TypeOf .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value Is Image Then
                        With CType(.Cells(.ActiveRowIndex, .ActiveColumnIndex).Value, Image)
                            If Not .Equals(Nothing) Then .Dispose()
                        End With
                    End If

                    .Cells(.ActiveRowIndex, .ActiveColumnIndex).CellType = _imgCell
                    .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = bitmapSizeCheck
                End With
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the dialog's bitmap when the user accepts. On cancel it disposes the bitmap passed
    ''' in and returns Nothing.
    ''' </summary>
    Private Function ImageSizeChange(myBmp As Bitmap) As Bitmap

        Dim dlg As New FrmResizeImage(myBmp, True, 100)
        dlg.ShowDialog()

        If dlg.Accept Then
            ImageSizeChange = dlg.returnBmp
        Else
            If myBmp IsNot Nothing Then myBmp.Dispose()
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Acts only when the cell holds an image: it disposes that image and puts a blank 10×10 bitmap
    ''' in its place, so the cell keeps an image value.
    ''' </summary>
    Private Sub SeekOfImageClear()
        With sprForm.ActiveSheet
            If TypeOf .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value Is Image Then
                With CType(.Cells(.ActiveRowIndex, .ActiveColumnIndex).Value, Image)
                    If Not .Equals(Nothing) Then .Dispose()
                End With
                .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = New Bitmap(10, 10)
            End If
        End With
    End Sub

    ''' <summary>Symptom (kind 01) and PT promise (kind 05) texts: the promise texts kept under the kind instead of the cell's element.</summary>
    Private Sub SeekOfCc(ByVal kind As String, ByVal inSeek As Boolean)
        ' For example, kind "05" gives the key "CC05".
        SeekOfMRSo(inSeek, "CC" & kind)
    End Sub

    ''' <summary>Purpose texts: the promise texts kept under the purpose key.</summary>
    Private Sub SeekOfYongdo(ByVal inSeek As Boolean)
        SeekOfMRSo(inSeek, "YONGDO")
    End Sub

    ''' <summary>
    ''' The key is soKey when given, otherwise the cell's Tag. With inSeek True, MRSoApp gets empty
    ''' contents, and the picked text is added after the old cell text. With inSeek False, the
    ''' current text is passed and the cell stays unchanged.
    ''' </summary>
    Private Sub SeekOfMRSo(ByVal inSeek As Boolean, Optional ByVal soKey As String = "")
        Dim mraName As String = ""
        Dim mraContents As String
        Dim mraItmeTag As String
        Dim currentText As String

        With sprForm.ActiveSheet
            mraContents = RTrim(.Cells(.ActiveRowIndex, .ActiveColumnIndex).Text)
            mraItmeTag = If(soKey <> "", soKey, .Cells(.ActiveRowIndex, .ActiveColumnIndex).Tag)
        End With

        Dim viewer As clsEMRNewViewer = New clsEMRNewViewer

        Dim Mnuncd As String = txtMrfCode.Text
        Dim Mnudes As String = txtMrfName.Text
        currentText = mraContents

        If inSeek Then mraContents = ""
        Call viewer.MRSoApp(WSREC, myCon, Mnuncd, Mnudes, mraItmeTag, mraName, mraContents, inSeek, mUsrR)

        If inSeek Then
            ' A cell holding "cough" with "fever" picked becomes "cough", a line break, then
            ' "fever".
            If Trim(currentText) <> "" Then mraContents = currentText & vbCrLf & mraContents

            ' The cell is written only when the combined text and the key are both non-blank.
            If Trim(mraContents) <> "" Then
                If Trim(mraItmeTag) <> "" Then
                    With sprForm.ActiveSheet
                        .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = mraContents
                    End With
                End If
            End If
        End If
    End Sub

    Private Sub SeekOfSignPadSetup()
        ' Loads the auth class by reflection and runs its sign pad setup with BasePath.
        With DllReflection("pelnodexEMRAuth.dll", "clsEMRAuth")
            .EMRSignPadSetup(BasePath)
        End With
    End Sub

    ''' <summary>
    ''' The JPEG named after attrName is deleted first, so a file found after the request can only
    ''' come from this request. A pending remote sign is cancelled. On success the image is copied,
    ''' which frees the file, and placed in the active cell.
    ''' </summary>
    Private Sub SeekOfSignRequest(ByVal attrName As String)
        Dim auth As Object = DllReflection("pelnodexEMRAuth.dll", "clsEMRAuth")

        Dim filePath As String = BasePath & "\tmp\" & attrName & ".jpg"
        If IO.File.Exists(filePath) Then IO.File.Delete(filePath)

        _remoteSign?.CancelSign()

        If auth.EMRSignRequest(filePath, BasePath) Then
            auth = Nothing

            If IO.File.Exists(filePath) Then
                Dim bitmap As Bitmap = Nothing
                Using img As New Bitmap(filePath)
                    bitmap = New Bitmap(CType(img, Image))
                End Using

                With sprForm.ActiveSheet
                    .Cells(.ActiveRowIndex, .ActiveColumnIndex).CellType = _imgCell
                    .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = bitmap
                End With
            End If
        End If
    End Sub

    Private Sub SeekOfSK(ByVal mrfCode As String)
        ' Searches with Ymd; a blank filter leaves everything unchanged. The filter text goes to
        ' the active cell. The code goes into the cell given by the csFSkMyung Row and Col in the
        ' form's temp XML, or is appended there on a new line.
        With DllReflection("pelnodexSeek.dll", "clsSeek")
            Dim skFilter As String = ""
            Dim skCode As String = ""

            .SkSearch(WSREC, myCon, "Y", skFilter, skCode, "", Ymd)

            If Trim(skFilter) = "" Then Exit Sub

            With sprForm.ActiveSheet
                .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = skFilter
            End With

            Dim Row As Integer
            Dim Col As Integer
            Try
                Dim fssFile As String = BasePath & "\temp\F" & mrfCode & ".xml"
                ' Val turns a blank attribute into 0, which points at the first cell. Errors while
                ' reading the position are ignored.
                Row = Val(EMRFormData.HTML.GetXmlAttribute(fssFile, mrfCode, "csFSkMyung", "Row"))
                Col = Val(EMRFormData.HTML.GetXmlAttribute(fssFile, mrfCode, "csFSkMyung", "Col"))

                With sprForm.ActiveSheet
                    If Trim(.GetText(Row, Col)) = "" Then
                        .Cells(Row, Col).Value = skCode
                    Else
                        .Cells(Row, Col).Value = .Cells(Row, Col).Value & vbCrLf & skCode
                    End If
                End With
            Catch
            End Try
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Removes every button from the panel and hides it.
    ''' </summary>
    Private Sub HideToolBox()
        pnlButton.Controls.Clear()
        pnlButton.Visible = False
    End Sub

    ''' <summary>
    ''' X is only read here. The button sits at X+1, 3 with a size of 89×24, and its Tag carries
    ''' attrName for btnobj_Click.
    ''' </summary>
    Private Sub AddmnuButton(ByVal mraItem As String, ByVal attrName As String, ByRef X As Integer)
        Dim btnobj As New pelnodexControls.ButtonXP With {
            .Text = mraItem,
            .Tag = attrName,
            .Size = New Size(89, 24),
            .Location = New Point(X + 1, 3),
            .Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014,
            .ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        }

        pnlButton.Controls.Add(btnobj)

        AddHandler btnobj.Click, AddressOf Me.btnobj_Click
    End Sub
End Class
