' Builds and fills the EMR chart-form screen, which uses a list spread (sprList) and a form spread
' (sprForm). The constructor prepares the node images, the search date range, the sprForm helper
' managers and the optional remote signing. The Load handler then calls FormsLoad, FormSetting and
' ListLoad in that order. EMRFormsList queries the chart forms for the chart in ecfKey and writes
' them into the active list sheet as grouped nodes, keyed by date or by form code. oneFormLoad
' reads one form definition into the shared ecfKey, writes it to temporary files and loads it into
' sprForm, and it deletes those files whether or not it succeeds.
Imports System.ComponentModel
Imports System.Linq
Imports DevComponents
Imports FarPoint
Imports pelnodexModComSpread.CsSpreadEvent
Imports pelnodexModComSpread.modComSpread
Imports welneLor.EMR.Context
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.EMRFormData.HTML
Imports pelnodexModCommon.EMRFormData
Imports Dapper
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon
Imports System.Runtime.InteropServices
Imports System.Web
Imports System.Drawing.Imaging
Imports System.IO
Imports pelnodexControls
Imports EMR.General
Imports pelnodexModComSpread

Partial Public Class FrmEMRHtml
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Formats the picker date as four-digit year, two-digit month and two-digit day with no
    ''' separators. oneFormLoad uses it as the date of a new record and as the date whose sequence
    ''' number is looked up.
    ''' </summary>
    Private ReadOnly Property Ymd As String
        Get
            Return dtpYmd.DateTime.ToString("yyyyMMdd")
        End Get
    End Property

    ''' <summary>
    ''' One setting drives the 작성일시 column on both list sheets, so the two sheets always agree. Both
    ''' sheets must already contain a column with that name.
    ''' </summary>
    Private Sub VisibleWriteDateColumns()
        Dim IsVisWriteDate = BaseListR.EMR서식.작성일시표시

        sprList.Sheets("서식리스트").Columns("작성일시").Visible = IsVisWriteDate
        sprList.Sheets("작성리스트").Columns("작성일시").Visible = IsVisWriteDate
    End Sub

    Public Sub New()
        ' The flag stays False until the end of FrmEMRHtml_Load.
        _formLoadChk = False
        _imgCell = New ImageCellType() With {.Style = FarPoint.Win.RenderStyle.Stretch}
        InitializeComponent()
        ' This must run after InitializeComponent, because the list sheets and their columns are
        ' created there.
        VisibleWriteDateColumns()

        sprForm.Dock = DockStyle.Fill
        PicList.Dock = DockStyle.Fill
        ' sprForm and PicList fill the same area, and PicList goes behind it in z-order.
        PicList.SendToBack()

        ' 스프레드 ctrl + v 막기 [2021-09-09]
        AddSpreadKeyDownEventOnPaste(sprForm)

        Dim minusImage As String = "89504E470D0A1A0A0000000D49484452000000140000001408060000008D891D" +
                                   "0D000000017352474200AECE1CE90000000467414D410000B18F0BFC6105000000" +
                                   "2D49444154384F631805A3603082B7322AFF49C1506DB80148D1FF7A75A2F0C019" +
                                   "480A866A1B05A36010010606009FA971A13F94BC3D0000000049454E44AE426082"

        Dim plusImage As String = "89504E470D0A1A0A0000000D49484452000000140000001408060000008D891D0D00" +
                                  "0000017352474200AECE1CE90000000467414D410000B18F0BFC61050000004F4944" +
                                  "4154384F631805B4074A1B7DFE2363A830F90064C8D667B2603C4C0D046942C7C806" +
                                  "A263A836DC00A4086600213C7006A2636403D031541BF100A4892417110243C34064" +
                                  "0C151E0534030C0C00F54BBEE5CF89779B0000000049454E44AE426082"

        Dim clsM = New clsMrfBase("서식분류", cmbL, cmbM, cmbS)
        Me.tabEMR.SelectedTabIndex = 0
        sprList.ActiveSheetIndex = 0
        sprList.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        _minusImage = modCommon.ImgLoad(Hex_To_Bytes(minusImage))
        _plusImage = modCommon.ImgLoad(Hex_To_Bytes(plusImage))
        AddHandler sprList.ButtonClicked, AddressOf SpreadNode_ButtonClicked

        Dim viewSearchYear = BaseListR.EMR서식.서식리스트조회년도
        dtiWriterEymd.Value = DateTime.Now
        ' The search start goes back by the configured number of years. For example, a setting of
        ' 2 gives today minus two years, and a setting of 0 or less falls back to three years.
        dtiWriterSymd.Value = dtiWriterEymd.Value.AddYears(If(viewSearchYear > 0, -viewSearchYear, -3))

        ' Both managers wrap sprForm, so they can only be created after InitializeComponent has
        ' built it.
        _heightManager = New EMRFormHeightManager(sprForm)
        _incompleteManagement = New IncompleteManagement(sprForm)

        InitializeRemoteSign()
    End Sub

    Private Sub InitializeRemoteSign()
        Dim isRemoteSign = BaseListR.EMR서식.Web연동동의서서명사용연동
        ' The commander is created only when the setting is on. Otherwise _remoteSign is Nothing
        ' and the checkbox is hidden, so any code that uses _remoteSign must allow for Nothing.
        _remoteSign = If(isRemoteSign, New pelnodexRemoteSign.Lib.RemoteSignCommander(), Nothing)
        chkRemoteSign.Visible = isRemoteSign
    End Sub

    ''' <summary>
    ''' Setup runs as defaults, then layout, then list. _formLoadChk becomes True only after all
    ''' three return.
    ''' </summary>
    Private Sub FrmEMRHtml_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim setupIniPath As String = Application.StartupPath + "\eSetup.ini"
        Call SpreadSetCursor(Me, True)
        '기본설정 로드
        FormsLoad(True)
        '양식 설정
        FormSetting()
        '서식목록 로드
        ListLoad()
ERR_RTN:
        _formLoadChk = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' The first ALTER adds the emrf_xml and emrf_html columns after emrf_file, plus the index.
    ''' MySQL applies a multi-clause ALTER as a whole, so if any part of it fails, the second ALTER
    ''' still tries the index alone. On Error Resume Next ignores errors from either statement.
    ''' </summary>
    Private Sub AlterTableEMR(emrfTable As String)
        Dim sQuery As String = ""
        On Error Resume Next

        sQuery = " ALTER TABLE " & emrfTable & " "
        sQuery = sQuery & " ADD emrf_xml TEXT AFTER emrf_file, "
        sQuery = sQuery & " ADD emrf_html TEXT AFTER emrf_file, "
        sQuery = sQuery & " ADD INDEX emrfindex ( emrf_ymd, emrf_etc1 )"
        Call My_EXECUTE(myCon, sQuery, "emr")

        sQuery = " ALTER TABLE " & emrfTable & " "
        sQuery = sQuery & " ADD INDEX emrfindex ( emrf_ymd, emrf_etc1 ) "
        Call My_EXECUTE(myCon, sQuery, "emr")

        On Error GoTo 0
        Exit Sub
ERR_RTN:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Clears the form, reads the record for ecfAuto into ecfKey, then loads forms using the code
    ''' and name that the read stored in ecfKey. The function returns True once these calls return.
    ''' </summary>
    Private Function EMRFormLoad(ecfAuto As Double) As Boolean
        '선택양식 추가
        FormClear(True)
        'EMR 양식 List
        ecfReadFromAuto(ecfAuto, ecfKey, False, 0)

        Call emrFormsLoad(ecfAuto, ecfKey.mrfCode, ecfKey.mrfName)
        EMRFormLoad = True
ERR_RTN:
        Exit Function
    End Function

    ''' <summary>
    ''' tTab 0 groups by writing date and shows the form name on child rows. tTab 1 groups by form
    ''' code and shows the date on child rows.
    ''' </summary>
    Private Sub EMRFormsList(tTab As Integer)    'EMR 양식 List
        Dim rs As DataTable = Nothing
        Dim sQuery As String = ""
        Dim key As String = ""
        Dim oldKey As String = ""
        Dim emrFormList As EMRChartFormsModel

        Dim oldI As Integer

        '서식리스트에 있는 내용을 삭제한다
        If sprForm.ActiveSheet IsNot Nothing Then
            With sprList.ActiveSheet

                Select Case tTab
                    Case 0
                        .ColumnHeader.Cells(0, 1).Value = "서식명칭"
                    Case 1
                        .ColumnHeader.Cells(0, 1).Value = "작성일자"
                End Select

                .Columns(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
                .RowCount = 0
            End With
        End If

        sQuery = " SELECT ecf_auto, ecf_ymd, ecf_mrfcode, ecf_mrfname, ecf_saup, ecf_weibgu, ecf_yuhyung, ecf_jinchal, ecf_insertdate FROM emrchartforms "
        sQuery += " INNER JOIN mrform "
        sQuery += " ON ecf_mrfcode = mrf_code"
        ' A chart of Nothing is treated as an empty string and is escaped before it is placed into
        ' the SQL text.
        sQuery += $" WHERE ecf_chart = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(ecfKey.Chart, ""))}' "
        ' Rows whose ecf_etc2 is SCAN or 차트서식 are left out.
        sQuery += " AND NOT( ecf_etc2 IN ( 'SCAN', '차트서식' )) "
        sQuery += Get_ClassQuery()
        ' When CareClick is 1, only forms with mrf_etc5 = '1' are listed.
        If CareClick = 1 Then
            sQuery += " AND mrf_etc5 = '1' "
        End If

        ' The first ORDER BY column matches the grouping key, so rows with the same key arrive
        ' together. The loop starts a new parent node only when the key differs from the previous
        ' row's key.
        Select Case tTab
            Case 1
                sQuery += " ORDER BY ecf_mrfcode ASC, ecf_ymd DESC, ecf_saup ASC, ecf_weibgu ASC "
            Case Else
                sQuery += " ORDER BY ecf_ymd DESC, ecf_mrfcode ASC, ecf_saup ASC, ecf_weibgu ASC "
        End Select

        rs = My_SELECT(myCon, sQuery, "emr")
        ' An empty result returns early, leaving the sheet with the zero rows set above.
        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        End If

        oldI = -1

        With sprList.ActiveSheet
            For Each dr As DataRow In rs.Rows
                emrFormList = New EMRChartFormsModel(dr)

                Select Case tTab
                    Case 0
                        key = emrFormList.Ymd
                    Case 1
                        key = emrFormList.mrfCode
                End Select

                ' RowCount grows one row at a time. For example, two records on one date and one
                ' on another give rows 0 parent, 1 child, 2 child, 3 parent, 4 child.
                oldI += 1
                .RowCount = oldI + 1

                If Trim(oldKey) <> Trim(key) Then
                    Dim nodeText = ""

                    Select Case tTab
                        Case 0
                            nodeText = Format(Val(emrFormList.Ymd), "0000-00-00")
                        Case 1
                            nodeText = emrFormList.mrfName
                    End Select

                    ' Parent text is the date shown as 0000-00-00 for tab 0, or the form name for
                    ' tab 1.
                    CreateNode(sprList.ActiveSheet, oldI, 0, key, nodeText, _minusImage, _plusImage, New Size(0, 0))
                    '첫번째 행은 병합
                    .AddSpanCell(oldI, 0, 1, .ColumnCount - 1)

                    oldI = oldI + 1
                    .RowCount = oldI + 1
                    oldKey = Trim(key)
                End If

                ADDSubNode(sprList.ActiveSheet, oldI, 0, key, "", False)
                ' The Tag keeps the whole record model with the row, so the row can be mapped back
                ' to its record without another query.
                .Cells(oldI, 1).Tag = emrFormList
                Select Case tTab
                    Case 0
                        .Cells(oldI, 1).Value = emrFormList.mrfName
                    Case 1
                        .Cells(oldI, 1).Value = Format(Val(emrFormList.Ymd), "0000-00-00")
                End Select
                .Cells(oldI, 2).Value = Format(Val(emrFormList.Ymd), "0000-00-00")
                .Cells(oldI, 3).Value = emrFormList.mrfCode
                .Cells(oldI, 4).Value = emrFormList.Auto
                .Cells(oldI, 5).Value = emrFormList.Saup
                .Cells(oldI, 6).Value = emrFormList.Weibgu
                .Cells(oldI, 7).Value = emrFormList.Yuhyung
                .Cells(oldI, 8).Value = emrFormList.Jinchal

                ' 작성일시
                Dim dateTimeCell = CellX(sprList.ActiveSheet, oldI, "작성일시")
                If dateTimeCell IsNot Nothing Then
                    ' getDate is given DateTime.MinValue as its fallback for insertDate. The cell
                    ' is written only if the sheet has a 작성일시 column.
                    dateTimeCell.Value = getDate(emrFormList.insertDate, DateTime.MinValue).ToString("yyyy-MM-dd HH:mm:ss")
                End If

            Next
        End With

        rs.Dispose()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' With oldForm True, only ecfKey is refreshed. The code fields, the sequence number, SetForm
    ''' and the XML load into sprForm are all skipped.
    ''' </summary>
    Private Function oneFormLoad(mrfCode As String, Optional oldForm As Boolean = False) As Boolean
        Dim formTitle As String = ""
        Dim xmlTempFile As String = ""
        Dim fssTempFile As String = ""

        Try
            Dim mrfModel = MRFormData.GetModel(mrfCode, "mrf_name, mrf_etc3, mrf_etc7, mrf_file, mrf_xml", Nothing)
            ' A missing form definition returns False before ecfKey is changed.
            If Not mrfModel.hasData Then
                Return False
            End If

            ecfKey.Etc3 = mrfModel.etc3
            ecfKey.IncompleteTitle = mrfModel.etc7
            formTitle = mrfModel.name
            ecfKey.Auto = 0
            If Not oldForm Then
               txtMrfCode.Text = mrfCode
               txtMrfName.Text = formTitle
               ecfKey.Ymd = Ymd
               ' The sequence number comes from GetMaxYeonNO for this date and form code and is
               ' also shown in lblYeonNO.
               ecfKey.YeonNO = EMRFormData.HTML.GetMaxYeonNO(ecfKey.Ymd, mrfCode)
               lblYeonNO.Text = ecfKey.YeonNO
            End If

            Call EMRFormData.SetEMRChartFormModel_It(ecfKey)

            '차트서식XML 취득
            fssTempFile = FssFileCreate(mrfModel.file, mrfCode, ecfKey.Etc3)

            If Not oldForm Then
                SetForm(fssTempFile, Nothing)
                xmlTempFile = XmlFileCreate(mrfCode, mrfModel.xml)
                ' LoadXmlFile receives a new Bitmap built from EMRSignImage, or Nothing when there
                ' is no signature image.
                Dim signImage As Image = If(EMRSignImage Is Nothing, Nothing, New Bitmap(EMRSignImage))
                EMRFormData.HTML.LoadXmlFile(ecfKey, xmlTempFile, mrfCode, sprForm, "1", mUsrR, 0, True, Nothing, ecfKey.Jinchal, ecfKey.Ymd, signImage)
            End If
            ecfKey.Xml = mrfModel.xml
            oneFormLoad = True
ERR_RTN:
        Catch ex As Exception
            ' The error is logged, the temporary files are deleted, and the function returns
            ' False.
            ErrLog2(ex.Message, True)
            DeleteFiles(fssTempFile, xmlTempFile)
            oneFormLoad = False
        End Try
        ' The temporary files are also deleted after the Try block completes.
        DeleteFiles(fssTempFile, xmlTempFile)
    End Function
End Class
