' Opens the EMR windows for form editing, listing, saving, scanning and short-text entry, plus the
' image, preview, conversion and incomplete-record windows. Most openers follow the same order:
' check permissions with authReadFromID, make sure the tables exist (TableCreate_EMR) and the
' directories exist (MakeDirectory), fill a chart key model, store the user record in the shared
' eUsrR, then show the form. Where FormActing reports a form already open, some entry points
' refuse to open another, while EMRFormList closes the old viewer instead. PrintInfoSetting
' prepares a FarPoint Spread sheet for printing, using the per-form settings and the sheet's page
' breaks.
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexVarSetup.clsVarSetup
Imports System.Data.Common
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports FarPoint.Win
Imports Dapper
Imports pelnodexModCommon.EMRFormData
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexEmrDto
Imports Utils

Public Class clsEMRNewViewer

#Region " cls_서식 "

    ''' <summary>
    ''' Creates the tables and fills the form's key before showing the list modelessly; setting
    ''' tusrR to Nothing afterwards clears only the local parameter, while eUsrR keeps the record.
    ''' </summary>
    Public Sub ServerEMRFormEdit(tusrR As userRecord)
        Dim FServerEMRForm As New FrmServerEMRForm

        TableCreate_EMR()

        SetEMRChartFormModel_It(FServerEMRForm.ecfKey)

        eUsrR = tusrR

        tusrR = Nothing

        ' 서식리스트
        FServerEMRForm.Show()
    End Sub

    ''' <summary>
    ''' EMR 서식 편집
    ''' </summary>
    ''' <param name="wSurec">모듈 기본 환경 변수 레코드</param>
    ''' <param name="wKSurec"> 과 정보 변수 레코드</param>
    ''' <param name="tCon">DB 연결</param>
    ''' <param name="tusrR">사용자 정보 레코드</param>
    Public Sub EMRFormEdit(wSurec As SuRec, wKSurec As KwaSuRec(), tCon As MySqlConnection, tusrR As userRecord, Optional tModal As Integer = 0, Optional tappPath As String = "")
        Dim mMRMake As FrmEMRFormMake
        Dim mName As String = "서식편집"

        ' 사용권한에 따른 InVisible Control
        authReadFromID(tusrR, mName)

        ' Only one editor may be open, so a second call shows a message and returns; the
        ' permission check above has already run by then.
        If FormActing("FrmEMRFormMake") Then
            Msg("서식편집은 이미 사용중입니다.!!")
            Exit Sub
        End If

        mMRMake = New FrmEMRFormMake


        eUsrR = tusrR
        mMRMake.mUsrR = tusrR

        '서식리스트테이블 확인
        TableCreate_EMR()

        ' The key model is set only after TableCreate_EMR, so the tables exist by then.
        SetEMRChartFormModel_It(mMRMake.ecfkey)

        ' The form is placed at the screen's top-left and shown modelessly, so this method returns
        ' right away.
        mMRMake.Left = 0
        mMRMake.Top = 0
        mMRMake.Show()
    End Sub

    Public Sub EMRFormList(wSurec As SuRec, wKSurec As KwaSuRec(), tCon As MySqlConnection, tusrR As userRecord, Chart As String, Ymd As String,
                           Suname As String, Sex As String, Age As String, BsCode As String, Optional CareClick As Integer = 0, Optional tappPath As String = "", Optional tLoadingHwnd As Integer = 0)
        Dim mMRHtmlViewer As FrmEMRHtmlViewer
        Dim mName As String = "서식리스트"

        '기존 서식리스트 화면닫기.
        Dim frm = Application.OpenForms("FrmEMRHtmlViewer")
        ' Closing and disposing any open viewer means each call starts with a fresh viewer for the
        ' patient passed in.
        If frm IsNot Nothing Then
            frm.Close()
            frm.Dispose()
            frm = Nothing
        End If

        ' 사용권한에 따른 InVisible Control
        authReadFromID(tusrR, mName)

        '서식리스트테이블 확인
        TableCreate_EMR()

        '서식디렉토리 확인
        MakeDirectory()

        mMRHtmlViewer = New FrmEMRHtmlViewer
        mMRHtmlViewer.clickCare = CareClick

        eUsrR = tusrR
        mMRHtmlViewer.mUsrR = tusrR
        mMRHtmlViewer.LoadingHwnd = tLoadingHwnd

        mMRHtmlViewer.Left = 0
        mMRHtmlViewer.Top = 0
        ' Loads the patient's data into the viewer before it is shown.
        mMRHtmlViewer.EMRViewer(Chart, Ymd, Suname, Sex, Age, BsCode)
        mMRHtmlViewer.Show()


    End Sub

    ''' <summary>
    ''' Sets the shared USERNAME and makes sure the directory exists, then hands the load to
    ''' emrLoadFromList with two empty local strings and returns its Boolean result unchanged.
    ''' </summary>
    Public Function EMRFormLoadFromAuto(wSurec As SuRec, wKSurec As KwaSuRec(), tCon As MySqlConnection, ecfAuto As Double, emrfDup As Integer, sprObj As Object, nSheet As Integer, Optional User As String = "", Optional tappPath As String = "") As Boolean
        Dim emrfAutoLoadSub As Boolean
        Dim tValue1 As String = ""
        Dim tValue2 As String = ""

        USERNAME = User

        '서식디렉토리 확인
        MakeDirectory()

        emrfAutoLoadSub = emrLoadFromList(ecfAuto, emrfDup, sprObj, nSheet, tValue1, tValue2)

        EMRFormLoadFromAuto = emrfAutoLoadSub

    End Function

    ''' <summary>
    ''' EMR 서식저장
    ''' </summary>
    ''' <param name="wSurec">모듈 기본 환경 변수 레코드</param>
    ''' <param name="wKSurec"> 과 정보 변수 레코드</param>
    ''' <param name="tCon">DB 연결</param>
    ''' <param name="Saup"></param>
    ''' <param name="Weibgu"></param>
    ''' <param name="Chart"></param>
    ''' <param name="Yuhyung"></param>
    ''' <param name="Jinchal"></param>
    ''' <param name="Ymd"></param>
    ''' <param name="Suname"></param>
    ''' <param name="Sex"></param>
    ''' <param name="Nai"></param>
    ''' <param name="Gaewol"></param>
    ''' <param name="BsCode"></param>
    ''' <param name="Ibymd"></param>
    ''' <param name="tusrR">사용자 정보 레코드</param>
    Public Sub EMRFormSave(wSurec As SuRec, wKSurec As KwaSuRec(), tCon As MySqlConnection, Saup As String, Weibgu As String, Chart As String, Yuhyung As String,
                           Jinchal As String, Ymd As String, Suname As String, Sex As String, Nai As String, Gaewol As String, BsCode As String, Ibymd As String,
                           tusrR As userRecord, Optional smrfCode As String = "", Optional smrfName As String = "", Optional CareClick As Integer = 0, Optional tappPath As String = "",
                           Optional tLoadingHwnd As Integer = 0, Optional tEMRSignAuto As String = "")
        Dim mMRHtml As FrmEMRHtml
        Dim mName As String = "서식등록"

        ' 사용권한에 따른 InVisible Control
        authReadFromID(tusrR, mName)

        '서식리스트테이블 확인
        TableCreate_EMR()

        '전자서명파일 확인
        TableCreate_EMRSIGN(Microsoft.VisualBasic.Left(Ymd, 4))

        '중복  EMRHtml출력으로 방지
        If FormActing("FrmEMRHtml") Then
            Msg("서식저장은 이미 사용중입니다.!!")
            Exit Sub
        End If

        '인증서 확인
        If tusrR.certYes = False AndAlso BaseListR.EMR인증.사용 = True Then
            clsCert.Check(tusrR)
        End If

        mMRHtml = New FrmEMRHtml
        mMRHtml.CareClick = CareClick  ' 케어설정

        '전자서명Image
        mMRHtml.EMRSignImage = EMRSingRead(tEMRSignAuto, Ymd)

        ' Every key field is trimmed, so padded values from the caller do not reach the key.
        With mMRHtml.ecfKey
            .Saup = Trim(Saup)
            .Weibgu = Trim(Weibgu)
            .Chart = Trim(Chart)
            .Yuhyung = Trim(Yuhyung)
            .Jinchal = Trim(Jinchal)
            .Ymd = Trim(Ymd)
            .Suname = Trim(Suname)
            .Sex = Trim(Sex)
            .Nai = Trim(Nai)
            .Gaewol = Trim(Gaewol)
            .BsCode = Trim(BsCode)
            .Ibymd = Trim(Ibymd)
        End With

        SetEMRChartFormModel_Injuk(mMRHtml.ecfKey)

        '서식디렉토리 확인
        MakeDirectory()

        mMRHtml.LoadingHwnd = tLoadingHwnd

        eUsrR = tusrR
        mMRHtml.mUsrR = tusrR

        mMRHtml.Left = 0
        mMRHtml.Top = 0
        ' The date picker is set from the raw Ymd, while NewFormLoad below gets the trimmed key
        ' value.
        mMRHtml.dtpYmd.DateTime = pelnodexModCommon.modCommon.getDate(Ymd)

        ' A form code makes the window open with that form already loaded; without one it opens
        ' empty.
        If Trim(smrfCode) <> "" Then
            mMRHtml.txtMrfCode.Text = smrfCode
            mMRHtml.txtMrfName.Text = smrfName
            mMRHtml.NewFormLoad(smrfCode, smrfName, mMRHtml.ecfKey.Ymd)
        End If

        mMRHtml.Show()

        ' This clears only the local reference; the modeless form stays open.
        mMRHtml = Nothing
    End Sub

    ''' <summary>
    ''' Reads the signature image for one record from that year's emrsign table, or returns Nothing
    ''' when the inputs are invalid, no row is found or the column is null.
    ''' </summary>
    Private Function EMRSingRead(EMRSignAuto As String, Ymd As String) As Image
        Dim rtn As Image = Nothing
        Dim dt As DataTable
        Dim strNewValue As String
        Dim intAutoNo As Integer
        Dim searchYear As String

        searchYear = Left(Ymd, 4)
        ' Mid from position 7 drops the first six characters, and Val reads the digits that
        ' follow; for example "ABCDEF12" gives 12, while text with no digits gives 0 and skips the
        ' query.
        intAutoNo = Val(Mid(EMRSignAuto, 7))

        ' The number must be positive and the year must be exactly four digits, so only digits are
        ' joined into the table name and the WHERE clause.
        If intAutoNo > 0 AndAlso searchYear Like "####" Then
            strNewValue = " SELECT es_sign"
            strNewValue += " FROM emrsign" + searchYear
            strNewValue += " WHERE es_auto = " + CStr(Val(intAutoNo))
            dt = pelnodexModCommon.modCommon.My_SELECT(myCon, strNewValue, WSREC.DBDir)
            If dt.Rows.Count > 0 AndAlso IsDBNull(dt.Rows(0)("es_sign")) = False Then
                rtn = ImgLoad(CType(dt.Rows(0)("es_sign"), Byte()))
            End If
        End If

        Return rtn
    End Function

    Public Sub EMRScan(wSurec As SuRec, tCon As MySqlConnection, Saup As String, Weibgu As String, Chart As String, Yuhyung As String, Jinchal As String, Ymd As String,
                       Suname As String, Sex As String, Nai As String, Gaewol As String, BsCode As String, Ibymd As String, tUsrR As userRecord, Optional tappPath As String = "")
        Dim FEMRScan As FrmEMRScan
        Dim mName As String = "기록지스캔"

        ' 사용권한에 따른 InVisible Control
        authReadFromID(tUsrR, mName)

        '인증서 확인
        If tUsrR.certYes = False AndAlso BaseListR.EMR인증.사용 = True Then
            clsCert.Check(tUsrR)
        End If

        '서식리스트테이블 확인
        TableCreate_EMR()

        '서식디렉토리 확인
        MakeDirectory()

        Dim ecfKey As New EMRChartFormsModel
        With ecfKey
            .Saup = Trim(Saup)
            .Weibgu = Trim(Weibgu)
            .Chart = Trim(Chart)
            .Yuhyung = Trim(Yuhyung)
            .Jinchal = Trim(Jinchal)
            .Ymd = Trim(Ymd)
            .Suname = Trim(Suname)
            .Sex = Trim(Sex)
            .Nai = Trim(Nai)
            .Gaewol = Trim(Gaewol)
            .BsCode = Trim(BsCode)
            .Ibymd = Trim(Ibymd)
        End With

        ' An open scan form is reused and brought forward; otherwise a new one is created. CType
        ' of a missing entry yields Nothing.
        FEMRScan = CType(Application.OpenForms("FrmEMRScan"), FrmEMRScan)
        If FEMRScan Is Nothing Then
            FEMRScan = New FrmEMRScan
        End If

        FEMRScan.ecfkey = ecfKey

        SetEMRChartFormModel_It(ecfKey)

        eUsrR = tUsrR
        FEMRScan.mUsrR = tUsrR

        FEMRScan.Left = 0
        FEMRScan.Top = 0

        ' Init runs after the key and user are assigned, so it sees the new values.
        FEMRScan.Init()

        FEMRScan.Show()
        FEMRScan.Activate()
    End Sub

    ''' <summary>
    ''' soCode and soText are ByRef: they seed the dialog, and once it closes they carry back
    ''' whatever the form left in them.
    ''' </summary>
    Public Sub MRSoApp(wSurec As SuRec, tCon As MySqlConnection, mrfCode As String, mrfName As String, elName As String, ByRef soCode As String, ByRef soText As String,
                       Optional oSeek As Boolean = False, Optional tUsrR As userRecord = Nothing)
        Dim mMRSo As FrmEMRSo

        mMRSo = New FrmEMRSo

        eUsrR = tUsrR

        tUsrR = Nothing

        MakeDirectory()

        With mMRSo
            .soCode = soCode
            .mrfCode = mrfCode
            .mrfName = mrfName
            .elName = elName

            .soText = soText
            .txtMyung.Text = soText

            .inSeek = oSeek

            ' In seek mode the first tab is hidden and the second is selected, so the dialog opens
            ' on that tab.
            If oSeek = True Then
                .tabMRSo.Tabs(0).Visible = False
                .tabMRSo.SelectedTabIndex = 1
            End If
            .ShowDialog()
            soCode = .soCode
            soText = .soText
        End With
    End Sub

#End Region


#Region " 서식서식"

    Public Sub axSpread_PrintPreview(axSpr As AxFPSpreadADO.AxfpSpread)
        Dim frm As New frmEMRHtmlPreview(axSpr)

        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The image is read even when FirstLoad fails and no dialog is shown, and it is read before
    ''' the Using block disposes the form.
    ''' </summary>
    Public Function axSpread_GetImage(FileName As String) As Image
        Dim rtn As Image
        Using frm = New frmAxFpSpreadImage


            With frm
                If .FirstLoad(FileName) = True Then
                    .ShowDialog()
                End If
                rtn = .img
            End With
        End Using
        Return rtn
    End Function

    ''' <summary>
    ''' Works like ImageEditor.ShowEditor, but returns RetImage, which is read before the form is
    ''' disposed.
    ''' </summary>
    Public Function ImageEdit(Optional BaseImage As Drawing.Image = Nothing, Optional NothingImageSize As Drawing.Size = Nothing) As Drawing.Image
        Dim rtn As Drawing.Image = Nothing

        Using frm = New FrmEMRImageEditing
            Dim img As Bitmap = Nothing

            If BaseImage IsNot Nothing Then
                img = New Bitmap(BaseImage)
                frm.DrawCtr.SetImage(img)
            Else
                frm.DrawCtr.SetClear(True, New Size(100, 100))
            End If

            frm.SizeModeSetting()
            frm.ShowDialog()
            rtn = frm.RetImage
        End Using

        Return rtn
    End Function

    Public Function axSpreadConvert(FileName As String) As FarPoint.Win.Spread.SheetView
        Dim rtn As FarPoint.Win.Spread.SheetView
        ' Any exception during conversion returns Nothing; on success the SheetView is taken
        ' before the form is disposed.
        Try
            Using frm = New frmAxFpSpreadConvert
                frm.SetSheet_FpSpread(FileName)
                rtn = frm.SheetView
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
        Return rtn
    End Function

    Public Sub EMRFieldList(tusrR As userRecord, Optional Ymd As String = "", Optional tLoadingHwnd As Integer = 0)
        Dim mMRHtml As FrmEMRFieldList

        ' Unlike the other openers, this returns silently when the form is already active.
        If FormActing("FrmEMRFieldList") Then Exit Sub


        '서식리스트테이블 확인
        TableCreate_EMR()

        '서식디렉토리 확인
        MakeDirectory()

        mMRHtml = New FrmEMRFieldList
        mMRHtml.mUsrR = tusrR
        mMRHtml.LoadingHwnd = tLoadingHwnd
        mMRHtml.FirstSetting(Ymd)
    End Sub

    Public Sub ImgViewer(img As Drawing.Image)
        DllRef("pelnodexImage.exe", "viewer", img).Show()
    End Sub

    Public Sub ImageListShow()
        Dim frm = New frmImage

        ' Returns without showing the form when firstSetting fails, with a message asking for the
        ' image path to be configured.
        If frm.firstSetting() = False Then
            Msg("환경설정(29번)에서 이미지 경로를 설정해주세요!!")
            Return
        End If

        frm.Show()
        frm = Nothing
    End Sub

    Public Sub PrintInfoSetting(Spread As FpSpread, nSheet As Integer, mrfCode As String, Optional Preview As Boolean = False, Optional NotTall As Boolean = False, Optional PdfFileName As String = "", Optional notShrinkToFit As Boolean = False)
        Dim Pi As PrintInfo
        Dim tButtonImage As Image
        Dim tCheckImage As Image
        Dim tHalfCheckImage As Image
        Dim r As Integer
        Dim c As Integer
        Dim cnt As Integer
        Dim sr As Integer
        Dim sc As Integer
        Dim isSmartPrintPageBreak As Boolean = False
        Dim isAllowCellOverflow As Boolean = False

        ' PrintInfo belongs to the sheet and keeps its values between calls, so every print option
        ' below is set on each call, the PDF fields included.
        Pi = Spread.Sheets(nSheet).PrintInfo

        With Pi
            .Centering = Centering.Horizontal
            .ShowColumnHeader = PrintHeader.Hide
            .ShowRowHeader = PrintHeader.Hide
            .ShowColor = True
            .ShowShadows = True

            ' The caller's flag wins when True; otherwise the stored setting for mrfCode decides.
            ' For example, False from the caller and True stored gives True, and True from the
            ' caller and False stored gives True.
            Dim orgNotShrinkToFit As Boolean = notShrinkToFit

            ' Reads the stored settings for mrfCode into ShowBorder and the three flags used
            ' below.
            PrintSettingRead(mrfCode, .ShowBorder, isSmartPrintPageBreak, isAllowCellOverflow, notShrinkToFit)

            notShrinkToFit = If(orgNotShrinkToFit, orgNotShrinkToFit, notShrinkToFit)

            cnt = 0
            With Spread.ActiveSheet
                ' 출력시 누적가로결이뤄짐.
                For r = 0 To .RowCount - 1
                    If .Rows(r).PageBreak = True Then cnt += 1

                    Spread.AllowCellOverflow = isAllowCellOverflow

                    ' When overflow is off and shrinking is allowed, existing text cells get
                    ' ShrinkToFit set in place, and untyped cells holding non-blank strings share
                    ' one shrink-to-fit TextCellType.
                    If isAllowCellOverflow = False AndAlso notShrinkToFit = False Then
                        Dim tTextCellType As TextCellType
                        tTextCellType = New TextCellType

                        tTextCellType.ShrinkToFit = True

                        For c = 0 To .ColumnCount - 1
                            If TypeOf .Cells(r, c).CellType Is TextCellType Then
                                CType(.Cells(r, c).CellType, TextCellType).ShrinkToFit = True
                            ElseIf .Cells(r, c).CellType Is Nothing AndAlso TypeOf .Cells(r, c).Value Is String AndAlso Trim(.Cells(r, c).Value) <> "" Then
                                .Cells(r, c).CellType = tTextCellType
                            End If
                        Next
                    End If
                Next
                ' On an empty sheet sr and sc are -1, and the guard below skips them.
                sr = .RowCount - 1
                sc = .ColumnCount - 1

                ' 마지막 1줄 문제해결
                If sr >= 0 And sc >= 0 Then
                    ' A blank, untyped last cell gets a single space so that the last row and
                    ' column hold content; Trim of a Nothing value gives "", so empty cells count
                    ' as blank.
                    If .Cells(sr, sc).CellType?.GetType Is Nothing AndAlso Trim(.Cells(sr, sc).Value) = "" Then
                        .Cells(sr, sc).Value = " "
                    End If
                End If

            End With

            '' 이미지 변경처리
            clsSpreadPrint.Change_CheckCellImage(Spread, nSheet, tButtonImage, tCheckImage, tHalfCheckImage)

            ' With the smart page-break setting on, smart printing is turned off. Otherwise the
            ' sheet is fitted to one page wide and cnt + 1 pages tall, so two breaks give three
            ' pages, or 1000 pages when NotTall, which leaves the height practically open.
            If isSmartPrintPageBreak = True Then
                .UseSmartPrint = False
            Else
                .SmartPrintPagesWide = 1
                If NotTall Then
                    .SmartPrintPagesTall = 1000
                Else
                    .SmartPrintPagesTall = cnt + 1
                End If

                .SmartPrintRules.Clear()
                ' The scale rule resets all options and tries scale factors from 1 down to 0.1 in
                ' steps of 0.02 until the sheet fits the page limits.
                .SmartPrintRules.Add(New ScaleRule(ResetOption.All, 1, 0.1F, 0.02F))
                .UseSmartPrint = True
            End If

            .Preview = Preview

            If Preview Then
                ' 자동줌처리
                SetPreviewMaximizeAndZoomAuto(Spread)

            End If


            '' PDF 전환 처리
            If PdfFileName <> "" Then
                .PrintToPdf = True
                .PdfFileName = PdfFileName
            Else
                .PrintToPdf = False
                .PdfFileName = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' Event handler for a preview dialog: it maximizes the dialog, finds its first ToolStrip and
    ''' the zoom split button by name, and clicks the auto-zoom item if one is found.
    ''' </summary>
    Private Sub SetAutoZoomPreviewDialog(sender As System.Object, e As System.EventArgs)
        Dim frm As Form = DirectCast(sender, Form)
        frm.WindowState = FormWindowState.Maximized


        Dim tStrip As ToolStrip = DirectCast(frm.Controls.Cast(Of Object).Where(Function(x) x.GetType Is GetType(ToolStrip)).ElementAtOrDefault(0), ToolStrip)

        Dim tItems = tStrip.Items.Cast(Of Object).Select(Function(x) CType(x, ToolStripItem))

        Dim tZoomToolStripSplitButton = DirectCast(tItems.Where(Function(x) x.Name = "zoomToolStripSplitButton").ElementAtOrDefault(0), ToolStripSplitButton)

        '' 자동줌처리
        Dim tBtn As ToolStripMenuItem = tZoomToolStripSplitButton.DropDownItems.Cast(Of Object).Select(Function(x) CType(x, ToolStripMenuItem)).Where(Function(x) x.Name = "autoToolStripMenuItem").ElementAtOrDefault(0)
        tBtn?.PerformClick()

    End Sub

    Public Sub ShowIncomplete(mUsrR As userRecord)
        Dim frm As New frmIncomplete
        ' The controller is built around the form before it is shown; it gets the form and the
        ' user record, and no reference to it is kept here.
        Dim controller As New IncompleteController(frm, mUsrR)

        frm.Show()
    End Sub

    Public Shared Sub ShowIncompleteBase()
        Dim frm As New frmIncompleteBase
        Dim controller As New IncompleteBaseController(frm)

        frm.Show()
    End Sub

    Public Sub ShowInputSk(sv As SheetView, dto As InfoDto, resultCallBack As System.Action(Of IEnumerable(Of ValueTuple(Of String, String))))
        Dim manager As New SheetCopyManager

        ' The sheet is copied before the controller is built, so the manager already holds its
        ' content when handed over; results come back through resultCallBack while the modal
        ' dialog is open.
        manager.CopyAll(sv)

        Dim frm As New FrmInputSk
        Dim controller As New InputSkController(frm, manager, dto, resultCallBack)

        frm.ShowDialog()
    End Sub

#End Region

End Class
