' Shows, imports and deletes scanned images of chart forms for one patient chart on one date. When
' a chart number is loaded, SetEcfkeyByChart fills the shared ecfkey record, and Init then fills
' the header, lists the scan-type forms valid on the selected date, refreshes the scan history,
' applies the scanner-selection buttons and clears the image panels. Image files reach pnlForms
' through AddFormsImage and AddPanel. ImagesClear empties the panels, resets scanChanged and
' empties the working scanimage folder. Settings read in the constructor can start a folder
' watcher, which FormClosed stops.
Imports System.IO
Imports pelnodexControls.txtChartH
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Partial Public Class FrmEMRScan
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents bntViewer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnViewer2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 순서변경_좌 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 순서변경_우 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtChart As pelnodexControls.txtChartH
    Friend WithEvents dtpYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents flypnlSettings As DevExpress.Utils.FlyoutPanel
    Friend WithEvents flypnl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents rgListSort As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkScanMethod As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpScanMethod As GroupBox
    Friend WithEvents btnScanProgram As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtScanProgram As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnScanFolder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtScanFolder As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSettingSave As DevExpress.XtraEditors.SimpleButton

    Dim Picture As New PictureBox
    ''' <summary>
    ''' Mirrors the client setting "스캔시 장비선택여부" as a flag; it is rewritten only through
    ''' equipSelectSetting or equipSelectSave, and both pass it to ButtonSetting.
    ''' </summary>
    Dim equipSelect As Boolean
    ''' <summary>
    ''' Current chart and form record: SetEcfkeyByChart fills it, FormSetting reads it into the
    ''' header, and DeleteScanImage deletes by its Auto key.
    ''' </summary>
    Friend ecfkey As EMRChartFormsModel
    Friend mUsrR As pelnodexVarSetup.clsVarSetup.userRecord

    '스캔 되거나 삭제 되었는지 확인 변수
    Private _scanChanged As Boolean
    ''' <summary>
    ''' Set to True by FileImport and reset to False by every ImagesClear.
    ''' </summary>
    Private Property scanChanged As Boolean
        Get
            Return _scanChanged
        End Get
        Set(value As Boolean)
            _scanChanged = value
        End Set
    End Property
    Private formLoad As Boolean
    Private ScannerModel As String

    ''' <summary>
    ''' Created by watchStart; LoadSettings starts it only while it is Nothing, so reloading
    ''' settings does not attach a second watcher.
    ''' </summary>
    Private WithEvents FSW As FileSystemWatcher

    ''' <summary>
    ''' Copies patient and admission fields from the chart info for this chart on ecfkey.Ymd, so Ymd
    ''' must already be set; the admission values come from the itch part of the result.
    ''' </summary>
    Private Sub SetEcfkeyByChart(ByVal chart As String)
        Dim Chart_Info = clsWj.GetChartInfoModel(chart, ecfkey.Ymd)

        ecfkey.Saup = Chart_Info.saup
        ecfkey.Weibgu = Chart_Info.weibgu
        ecfkey.Chart = chart
        ecfkey.Yuhyung = Chart_Info.yuhyung
        ecfkey.Jinchal = Chart_Info.jinchal
        ecfkey.Suname = Chart_Info.suName
        ecfkey.Sex = Chart_Info.sex
        ecfkey.Nai = Chart_Info.age
        ecfkey.Ibymd = Chart_Info.itch.ibYmd
        ecfkey.BsCode = Chart_Info.itch.bsCode
        ecfkey.Teymd = Chart_Info.itch.teYmd
        ecfkey.ibTime = Chart_Info.itch.ibTime
        ecfkey.teTime = Chart_Info.itch.teTime
    End Sub

    ''' <summary>
    ''' ecfkey must be filled before Init, because FormSetting inside Init reads it back into the
    ''' header controls.
    ''' </summary>
    Private Sub txtChart_Set_ChartLoaded(ByVal Chart As String) Handles txtChart.Set_ChartLoaded
        SetEcfkeyByChart(Chart)
        Init()
    End Sub

    ''' <summary>
    ''' An empty sort setting falls back to "코드"; FormsLoad orders by name only for "명칭" and by code
    ''' for any other value.
    ''' </summary>
    Private Sub LoadSettings()
        Dim tListSort = SettingsText.기록지스캔_서식리스트정렬
        rgListSort.EditValue = If(tListSort = "", "코드", tListSort)

        chkScanMethod.Checked = SettingsBool.스캔폴더사용

        If chkScanMethod.Checked Then
            txtScanProgram.Text = SettingsText.스캔실행파일
            txtScanFolder.Text = SettingsText.스캔폴더

            ' The watcher starts only when folder scanning is checked, no watcher exists yet and
            ' the configured folder exists.
            If FSW Is Nothing AndAlso Directory.Exists(SettingsText.스캔폴더) Then
                watchStart(SettingsText.스캔폴더)
            End If
        End If
    End Sub
    ''' <summary>
    ''' InitializeComponent must run first because LoadSettings writes to the designer controls.
    ''' </summary>
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        SpreadSetCursor(Me)

        ' Registers the TWAIN library before any scan is started from this form.
        Dim StamBase As New Vintasoft.Twain.TwainGlobalSettings
        StamBase.Register("LICENSEE_NAME", "license@example.com", "LICENSE_KEY")

        LoadSettings()
    End Sub

    ''' <summary>
    ''' Besides emptying both panels, ImagesClear(True) also deletes the files in the working
    ''' scanimage folder.
    ''' </summary>
    Private Sub FrmEMRScan_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ImagesClear(True)
        watchEnd()
    End Sub

    Private Sub FrmEMRScan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ScannerModel = modCommon.clientSetupRead("SCAN SETTING", "Scanner Model")
        formLoad = True
    End Sub

    ''' <summary>
    ''' Order matters: FormSetting sets dtpYmd from ecfkey.Ymd before FormsLoad reads dtpYmd to
    ''' filter forms by validity date, and the panels are cleared last.
    ''' </summary>
    Friend Sub Init()
        FormSetting()
        FormsLoad()
        ScanHistory()
        equipSelectSetting()
        ImagesClear(True)
    End Sub

    ''' <summary>
    ''' Overload for an image already in memory: it is shown as given, with no size limit applied.
    ''' </summary>
    Private Sub AddFormsImage(ByVal Img As Image)
        Dim pic As New PictureBox

        pic.Image = Img
        pic.SizeMode = PictureBoxSizeMode.Zoom
        pic.BackColor = Color.White

        AddPanel(pic)

        pnlForms.AutoScroll = True
        pnlForms.VerticalScroll.Visible = True
    End Sub

    Private Sub AddFormsImage(ByVal ImageFile As String)
        ' The pixels are copied into a new Bitmap so the source stream can be closed; a GDI+
        ' bitmap built from a stream needs that stream to stay open for its lifetime.
        Dim fs As New System.IO.FileStream(ImageFile, IO.FileMode.Open, IO.FileAccess.Read)

        Dim bitmap As Bitmap = Nothing
        Try
            Using src As New Bitmap(fs)
                bitmap = New Bitmap(src)
            End Using
        Finally
            fs.Close()
        End Try

        Dim pic As New PictureBox


        ' Only images wider or taller than 1500 pixels are resized, with a 1500 by 1500 bound; a
        ' 1200 by 900 image is kept as is.
        If bitmap.Width > 1500 OrElse bitmap.Height > 1500 Then
            bitmap = ConvenientLib.Utils.ImageUtils.Resize(bitmap, 1500, 1500, True, True)
        End If

        pic.Image = bitmap
        pic.SizeMode = PictureBoxSizeMode.Zoom
        pic.BackColor = Color.White

        AddPanel(pic)

        pnlForms.AutoScroll = True
        pnlForms.VerticalScroll.Visible = True
    End Sub

    Private Sub AddPanel(ByVal picObj As PictureBox)
        ' A picture already inside pnlForms is skipped, so its MouseClick handler is never
        ' attached twice; the check compares the parent by Name.
        If picObj.Parent IsNot Nothing AndAlso picObj.Parent.Name = pnlForms.Name Then Exit Sub
        pnlForms.Controls.Add(picObj)
        picObj.Size = New Size(190, 202)
        picObj.Margin = New Padding(1)
        AddHandler picObj.MouseClick, AddressOf Picobj_MouseClick
    End Sub

    ''' <summary>
    ''' Enables exactly one of SubItems(1) and SubItems(2): with device selection on, 2 is enabled
    ''' and 1 disabled, and the reverse when it is off.
    ''' </summary>
    Private Sub ButtonSetting(ByVal tequipSelect As Boolean)
        If tequipSelect Then
            With cmdEquipMent
                .SubItems(1).Enabled = False
                .SubItems(2).Enabled = True
            End With
        Else
            With cmdEquipMent
                .SubItems(1).Enabled = True
                .SubItems(2).Enabled = False
            End With
        End If
    End Sub

    Private Sub DeleteScanImage()
        ' Needs the "D" right for "기록지스캔" and, when EMR 인증 is in use, a passing certificate check;
        ' either failure leaves silently.
        If Not AuthChk(mUsrR, "기록지스캔", "D", True) Then Exit Sub

        If BaseListR.EMR인증.사용 = True Then
            If Not clsCert.Permission(mUsrR) Then Exit Sub
        End If

        Dim mymd As String = Format(dtpYmd.DateTime, "yyyyMMdd")
        ' The form code is the first 10 characters of the combo text and the name starts at
        ' character 11, so "AB12" padded to 10 characters and followed by a name yields code
        ' "AB12" and that name.
        Dim mcode As String = Trim(Strings.Left(cmbForms.Text, 10))
        Dim mname As String = Trim(Strings.Mid(cmbForms.Text, 11))

        If Trim(mcode) = "" Then
            Msg("서식을 선택하시고 삭제하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim table_name As String = "EMRF" & mcode

        EmrfTableCreate(mcode)

        ' The yyyyMMdd string is grouped by the mask as four digits 년, two digits 월 and two digits
        ' 일 for the confirmation text.
        Dim mResult As DialogResult = Msg("서식(" & mname & ") " & Format(Val(mymd), "0000년 00월 00일") & "스캔자료를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "")
        If mResult = Windows.Forms.DialogResult.No Then Exit Sub

        ' Each delete is logged before it runs: first the chart form record, then the rows in the
        ' form's own EMRF data, both matched by ecfkey.Auto.
        EMRChartFormsData.SaveLog(SaveLogKind.Delete, mUsrR.ID, $"AND ecf_auto = {ecfkey.Auto}")
        EMRChartFormsData.Delete(ecfkey.Auto, Nothing)

        EMRF_Data.SaveLog(SaveLogKind.Delete, mcode, mUsrR.ID, $"AND emrf_ecfauto = {ecfkey.Auto}")
        EMRF_Data.Delete(mcode, ecfkey.Auto, Nothing)

        ImagesClear(True)
        cmbForms.Text = ""

        ScanHistory()
    End Sub

    ''' <summary>
    ''' Deletes only the files directly in the folder, not subfolders, and creates the folder when
    ''' it is missing; any exception ends the work here without reaching the caller, so a file that
    ''' cannot be deleted leaves it and the later files in place.
    ''' </summary>
    Private Sub directoryClear(scanDir As String)
        Try

            If Directory.Exists(scanDir) Then
                Dim fileCollection As String() = Directory.GetFiles(scanDir)

                For i As Integer = 0 To fileCollection.Length - 1
                    File.Delete(fileCollection(i))
                Next
            Else
                Directory.CreateDirectory(scanDir)
            End If

        Catch tEx As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Undoes the scan state: this form stops receiving filtered messages, is enabled again and
    ''' brought to the front.
    ''' </summary>
    Private Sub EndingScan()
        Application.RemoveMessageFilter(Me)
        Me.Enabled = True
        Me.Activate()
    End Sub
    Private Sub equipSelectSetting()
        Dim selectYN As String = modCommon.clientSetupRead("SCAN SETTING", "스캔시 장비선택여부")

        equipSelect = False

        ' Any letter case of "Y" turns device selection on; every other value, including an empty
        ' one, turns it off.
        If UCase(selectYN) = "Y" Then equipSelect = True
        Call ButtonSetting(equipSelect)
    End Sub

    ''' <summary>
    ''' Saves the value to the client setup first, then applies it with the same rule that
    ''' equipSelectSetting uses.
    ''' </summary>
    Private Sub equipSelectSave(ByVal suValue As String)
        modCommon.clientSetupSave("SCAN SETTING", "스캔시 장비선택여부", suValue)

        equipSelect = False
        If UCase(suValue) = "Y" Then equipSelect = True

        Call ButtonSetting(equipSelect)
    End Sub

    Private Sub FileImport()
        Dim OFD As New OpenFileDialog
        Dim mPath As String = modCommon.BasePath & "\EMRDocument\scanimage"
        Dim mFile As String
        Dim mPath_File As String
        Dim mMax As String

        With OFD
            .Title = "File Open"
            .Filter = "Image Files (*.jpg;*.jpeg;*.png;*.tiff)|*.jpg;*.jpeg;*.png;*.tiff;"
            .Multiselect = True
            .SupportMultiDottedExtensions = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                mPath_File = Trim(.FileName)
                ' Dir returns an empty string when the file does not exist; only the first
                ' selected file is checked before all selected files are added.
                If Trim(mPath_File) = "" Or Dir(mPath_File, FileAttribute.Normal) = "" Then
                    Exit Sub
                End If

                mMax = CStr(pnlForms.Controls.Count)
                For Each fl As String In OFD.FileNames()
                    ' fl = 임포트한 이미지파일
                    AddFormsImage(fl)
                    mMax = mMax + 1
                Next

                scanChanged = True
            End If
        End With
    End Sub

    Private Sub FormSetting()
        With ecfkey
            ' The yyyyMMdd value is masked to "yyyy-MM-dd" text and converted to a date when it is
            ' assigned to DateTime.
            dtpYmd.DateTime = Format(Val(.Ymd), "0000-00-00")
            txtChart.Text = Trim(.Chart)
            lblSuname.Text = Trim(.Suname)
            lblSex.Text = Trim(.Sex)
            lblNai.Text = Trim(.Nai)
            lblChild.Text = Trim(.Gaewol)
            lblBsCode.Text = ""
            ' Bstrim runs only on a non-empty code; otherwise the label stays empty.
            If .BsCode <> "" Then
                lblBsCode.Text = Bstrim(.BsCode, 1)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Lists the forms of kind SCAN whose start date is on or before the selected date and whose
    ''' end date is on or after it, with the name in column 0 and the code in column 1.
    ''' </summary>
    Private Sub FormsLoad()
        Dim mTable As DataTable = Nothing
        Dim sql As String = ""

        Dim code As String
        Dim name As String
        Dim Row As Integer
        Dim mymd As String

        Dim mDate = dtpYmd.DateTime

        mymd = mDate.ToString("yyyyMMdd")

        sprFormList.ActiveSheet.RowCount = 0

        Try
            sql = " " & vbCrLf &
                    "SELECT mrf_code, mrf_name FROM mrform " & vbCrLf &
                    "WHERE mrf_kind = 'SCAN' " & vbCrLf &
                    "AND mrf_symd <= '" & mymd & "'" & vbCrLf &
                    "AND mrf_eymd >= '" & mymd & "' "
            If rgListSort.EditValue = "명칭" Then
                sql = sql & vbCrLf & "ORDER BY mrf_name "
            Else
                sql = sql & vbCrLf & "ORDER BY mrf_code "
            End If
            mTable = My_SELECT(myCon, sql, "emr")
        Catch ex As Exception
            ErrLog2(sql, True)
            Exit Sub
        End Try

        ' RowCount was already reset to 0, so when no form matches, the list stays empty after the
        ' message.
        If mTable.Rows.Count = 0 Then
            Msg("등록된 서식이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            mTable = Nothing : Exit Sub
        End If

        Row = -1
        With sprFormList.ActiveSheet
            For Each tRow As DataRow In mTable.Rows
                code = Trim(tRow("mrf_code") & "")
                name = Trim(tRow("mrf_name") & "")
                Row = Row + 1
                ' The sheet grows by one row for each data row, so RowCount always equals the
                ' number of rows written.
                .RowCount = Row + 1
                .Cells(Row, 0).Value = name
                .Cells(Row, 1).Value = code
            Next
        End With

        mTable = Nothing
    End Sub

    Private Sub ImagesClear(Optional ByVal All As Boolean = False)
        Dim fPanelItemsClear As Action(Of FlowLayoutPanel) = Sub(pnl As FlowLayoutPanel)
                                                                 Dim i As Integer
                                                                 ' Removing from the last index down keeps the
                                                                 ' remaining indices valid while controls leave the
                                                                 ' collection.
                                                                 For i = pnl.Controls.Count - 1 To 0 Step -1
                                                                     Dim ctrl As Control = pnl.Controls.Item(i)
                                                                     RemovePictureBox(pnl, ctrl)
                                                                 Next
                                                             End Sub

        ' pnlScans is cleared only when All is True, while pnlForms is cleared on every call.
        If All Then fPanelItemsClear(pnlScans)
        fPanelItemsClear(pnlForms)
        scanChanged = False
        directoryClear(modCommon.BasePath & "\scanimage")
    End Sub
End Class
