' Lets some users open the change log of an EMR chart form from either form list and prints lists
' of images. A right-click on a cell in sprList or sprList1 opens the cmsLog menu, but only for
' users whose Part is "9". The menu's log item reads the EMRChartFormsModel tagged on the active
' row and queries the log table for that form's Auto key. It fills sprLogList with the results and
' switches to the log tab. ImagePrintController keeps the current image in a field that its
' PrintPage handler draws, so Print must set it before each job starts.
Imports System.Drawing.Printing
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports Dapper

Partial Public Class FrmEMRHtmlViewer
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Header and corner clicks give a negative row or column and are ignored, so the menu
            ' opens only over a real cell.
            If (e.Row < 0 Or e.Column < 0) Then Return

            If mUsrR.Part = "9" Then
                ' The clicked cell becomes the active cell first, because the log menu item later
                ' reads the active row rather than the clicked one.
                SetActiveCell_RClick(CType(sender, FpSpread), e)

                cmsLog.Show(Control.MousePosition)
            End If

        End If


    End Sub
    Private Sub sprList1_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList1.CellClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If (e.Row < 0 Or e.Column < 0) Then Return

            If mUsrR.Part = "9" Then
                SetActiveCell_RClick(CType(sender, FpSpread), e)

                cmsLog.Show(Control.MousePosition)
            End If

        End If


    End Sub

    Private Sub tsmLogView_Click(sender As Object, e As EventArgs) Handles tsmLogView.Click
        If AuthChk(Me.mUsrR, "서식리스트", "S", True) = False Then Exit Sub
        ' The tab captioned "환자별" shows sprList1, and every other tab uses sprList, so the menu
        ' acts on whichever list is visible.
        Dim CurSpr As FpSpread = If(tabViewer.SelectedTab.Text = "환자별", sprList1, sprList)
        Dim CurRow As Integer = CurSpr.ActiveSheet.ActiveRowIndex
        If Not CurRow >= 0 Then Exit Sub
        With CurSpr.ActiveSheet
            ' Rows without an EMRChartFormsModel in column 0's Tag are skipped silently.
            If Not TypeOf .Cells(CurRow, 0).Tag Is EMRChartFormsModel Then Exit Sub
            Dim ecfR As EMRChartFormsModel = CType(.Cells(CurRow, 0).Tag, EMRChartFormsModel)
            GetLogListByModel(ecfR)
            tabViewer.SelectedTabIndex = 2
        End With
    End Sub

    ''' <summary>
    ''' If the log query returns no rows, the sheet is cleared and left empty.
    ''' </summary>
    Private Sub GetLogListByModel(ecfR As EMRChartFormsModel)

        With Me.sprLogList.ActiveSheet
            Dim r As Integer = 0
            Dim logList As List(Of EMRChartFormsModel) = GetEcfRLogList(ecfR)
            ' Existing rows are cleared before refilling, so results from an earlier form never
            ' mix with the new ones.
            .RowCount = 0
            If logList.Count > 0 Then
                With Me.sprLogList.ActiveSheet
                    .RowCount = logList.Count
                    ' The sheet order is newest Ymd first, then form code, Saup and Weibgu,
                    ' replacing the log-time order the query returns.
                    For Each eml In logList.OrderByDescending(Of String)(Function(s) s.Ymd).ThenBy(Function(s) s.mrfCode).ThenBy(Function(s) s.Saup).ThenBy(Function(s) s.Weibgu)
                        .Cells(r, .Columns("작성일자").Index).Value = eml.LogDatetime.ToString("yyyy-MM-dd HH:mm:ss")
                        .Cells(r, 0).Tag = eml
                        .Cells(r, .Columns("차트번호").Index).Value = eml.Chart
                        .Cells(r, .Columns("수진자").Index).Value = eml.Suname
                        .Cells(r, .Columns("성").Index).Value = eml.Sex
                        .Cells(r, .Columns("나이").Index).Value = eml.Nai
                        .Cells(r, .Columns("서식명칭").Index).Value = eml.mrfName
                        .Cells(r, .Columns("일자").Index).Value = eml.Ymd
                        .Cells(r, .Columns("서식코드").Index).Value = eml.mrfCode
                        .Cells(r, .Columns("Auto").Index).Value = eml.Auto
                        .Cells(r, .Columns("사업").Index).Value = eml.Saup
                        .Cells(r, .Columns("외입").Index).Value = eml.Weibgu
                        .Cells(r, .Columns("유형").Index).Value = eml.Yuhyung
                        .Cells(r, .Columns("진찰").Index).Value = eml.Jinchal
                        .Cells(r, .Columns("nGubun").Index).Value = eml.Etc3
                        CellX(Me.sprLogList.ActiveSheet, r, "작성일시").Value = getDate(eml.insertDate, Date.MinValue).ToString("yyyy-MM-dd HH:mm:ss")
                        CellX(Me.sprLogList.ActiveSheet, r, "병동").Value = Microsoft.VisualBasic.Left(eml.BsCode, 3)
                        ' Room text comes from BsCode: the first three characters are the ward,
                        ' and a "0" in the fourth drops that digit. For example, "3W10501" gives
                        ' room "501호", while "3W11234" gives "1234호".
                        If Mid(eml.BsCode, 4, 1) = "0" Then
                            CellX(Me.sprLogList.ActiveSheet, r, "병실").Value = Mid(eml.BsCode, 5, 3) & "호"
                        Else
                            CellX(Me.sprLogList.ActiveSheet, r, "병실").Value = Mid(eml.BsCode, 4, 4) & "호"
                        End If
                        ' Rows saved from the tablet app are tinted light blue, and other rows get
                        ' an empty colour, so no earlier tint carries over.
                        .Cells(r, 0, r, .ColumnCount - 1).BackColor = If(eml.AppKind = "tablet", Color.FromArgb(200, 220, 240), Nothing)
                        r = r + 1
                    Next
                End With
            End If
        End With
    End Sub

    Private Function GetEcfRLogList(ecfR As EMRChartFormsModel) As List(Of EMRChartFormsModel)
        Dim Rtn As New List(Of EMRChartFormsModel)
        Dim strDB As String = "emrlog.emrchartformslog"
        Dim strSQL As String
        strSQL = "
SELECT ecf_auto, ecf_ymd, ecf_bscode, ecf_mrfcode, ecf_mrfname, ecf_saup, ecf_weibgu, ecf_chart, ecf_yuhyung,
ecf_jinchal, ecf_suname, ecf_sex, ecf_nai, ecf_etc3 , ecf_insertdate,ecf_logauto, ecf_logdatetime "
        ' The log rows are matched by the form's Auto value placed straight into the SQL text. The
        ' join to mrform drops any log row whose form code has no mrform entry.
        strSQL = strSQL & vbCrLf & String.Format("FROM {0}
INNER JOIN mrform
ON ecf_mrfcode = mrf_code
WHERE ecf_auto = {1} ", strDB, ecfR.Auto)

        strSQL = strSQL & " 
ORDER BY ecf_logdatetime "

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, strSQL, "emr")
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Dim ecfr2 As New EMRChartFormsModel(dr)
                ' The log key and log timestamp are set after the row constructor, from columns
                ' that only the log table has.
                ecfr2.LogAuto = CDbl(dr.Item("ecf_logauto"))
                ecfr2.LogDatetime = CDate(dr.Item("ecf_logdatetime"))
                Rtn.Add(ecfr2)
            Next
        End If
        ' When the query returns no rows, an empty list comes back and the caller leaves the sheet
        ' blank.
        dt.Dispose()
        Return Rtn
    End Function

    Private Sub btnLogSearch_Click(sender As Object, e As EventArgs) Handles btnLogSearch.Click
        ListLoad()
    End Sub

    Private Class ImagePrintController

        Public Property Preview As Boolean = False

        Private WithEvents Doc As PrintDocument
        ReadOnly imageList As List(Of Image)
        Dim image As Image

        Public Sub New(imageList As List(Of Image))
            Doc = New PrintDocument()
            Doc.PrintController = New StandardPrintController()
            Me.imageList = imageList
        End Sub

        ''' <summary>
        ''' Each image becomes its own print job, or its own preview dialog, in list order. The
        ''' document is disposed at the end, so an instance can print only once.
        ''' </summary>
        Sub Print()
            For i As Integer = 0 To imageList.Count - 1
                image = imageList(i)
                ' Orientation is chosen per image from its own width and height.
                If image.Height < image.Width Then
                    Doc.DefaultPageSettings.Landscape = True
                Else
                    Doc.DefaultPageSettings.Landscape = False
                End If
                If Preview Then
                    '미리보기 화면 표시
                    Dim dlgPreview As New PrintPreviewDialog
                    dlgPreview.Document = Doc
                    dlgPreview.ShowDialog()
                    dlgPreview.Dispose()
                Else
                    Doc.Print()
                End If
            Next
            Doc.Dispose()
        End Sub

        ''' <summary>
        ''' The image is shrunk in 1% steps until its height is below pw and its width below ph,
        ''' then centred across ph at 20 units from the top. For example, with pw 850, ph 1100 and
        ''' an 800×1000 image, p reaches about -0.16, giving 672×840 drawn at x 214.
        ''' </summary>
        Private Sub PrintPage_img(sender As Object, e As PrintPageEventArgs) Handles Doc.PrintPage
            If image Is Nothing Then Return
            Dim pw As Integer
            Dim ph As Integer
            If e.PageSettings.Landscape Then
                pw = CInt(e.PageSettings.PrintableArea.Width)
                ph = CInt(e.PageSettings.PrintableArea.Height)
            Else
                pw = CInt(e.PageSettings.PrintableArea.Height)
                ph = CInt(e.PageSettings.PrintableArea.Width)
            End If

            Dim nh As Integer = image.Height
            Dim nw As Integer = image.Width
            If image.Height > pw Or image.Width > ph Then
                Dim p As Double
                Do
                    p -= 0.01
                    nh = CInt(image.Height + image.Height * p)
                    nw = CInt(image.Width + image.Width * p)
                Loop Until (nh < pw And nw < ph)
            End If
            Dim p1y As Integer = CInt((ph - nw) / 2)

            e.Graphics.DrawImage(image, p1y, 20, nw, nh)
        End Sub
    End Class
End Class
