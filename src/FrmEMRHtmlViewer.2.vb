' Drives a viewer form for patient chart records, which opens on a given day and optional patient.
' EMRViewer sets the date ranges and patient fields, then calls FormsLoad and ListLoad. A patient
' search through an external seek class can lead to InjukLoad, which reads the patient's name,
' sex, age and code from the wj and it tables. FormsLoad fills sprFormList with current forms from
' mrform. When no class filter applies and clickCare is not 1, it also adds app_agreement entries
' from baselist. The class filter comes from the three combos via Get_ClassQuery.
Imports System.Windows.Forms
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports pelnodexControls
Imports pelnodexVarSetup
Imports DevComponents.Editors.DateTimeAdv
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar
Imports Dapper
Imports System.Security.Policy
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRHtmlViewer
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Disposing on close means the form instance cannot be shown again after it is closed.
    ''' </summary>
    Private Sub FrmEMRHtmlViewer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Reads one setting and applies it to the 작성일시 column in all three list sheets, so the column
    ''' is shown or hidden the same way everywhere.
    ''' </summary>
    Private Sub VisibleWriteDateColumns()
        With BaseListR.EMR서식
            Dim IsShow As Boolean = .작성일시표시
            sprList.Sheets(0).Columns("작성일시").Visible = IsShow
            sprList1.Sheets("일자별").Columns("작성일시").Visible = IsShow
            sprList1.Sheets("서식별").Columns("작성일시").Visible = IsShow
        End With
    End Sub

    Private Sub SetLblButton()
        ' Parenting the labels to sprForm places them over the spread. The alpha value of 100
        ' keeps the content under them partly visible.
        lblPrev.Parent = sprForm
        lblNext.Parent = sprForm
        lblPrev.BackColor = Color.FromArgb(100, 200, 200, 200)
        lblNext.BackColor = Color.FromArgb(100, 200, 200, 200)
    End Sub

    Private _mousePressed As Boolean = False
    Public Sub New()

        InitializeComponent()
        ' Must run after InitializeComponent, because it reaches spread columns by name and those
        ' columns only exist once the designer code has run.
        VisibleWriteDateColumns()

        PicList.Dock = DockStyle.Fill
        PicList.SendToBack()

        SpreadSetCursor(Me)



        sprForm.Dock = DockStyle.Fill
        SetLblButton()

        Dim mrF As New clsMrfBase("서식분류", cmbL, cmbM, cmbS)

        Me.Refresh()

        ' Makes a button click in a form-list row go to sNode_ButtonClickedEvent.
        AddHandler sprFormList.ButtonClicked, AddressOf sNode_ButtonClickedEvent
    End Sub


    Private Sub FrmEMRHtmlViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormLoadchk = True

    End Sub

    ''' <summary>
    ''' An empty Ymd means today is used. The end date is that day and the start date is 서식리스트조회년도
    ''' years earlier. For example, a setting of 2 goes back two years, and 0 or a negative value
    ''' falls back to three years.
    ''' </summary>
    Public Sub EMRViewer(Chart As String, Ymd As String, Suname As String, Sex As String, Age As String, BsCode As String)

        Dim PYMD As String

        PYMD = Trim(Ymd)
        If Trim(PYMD) = "" Then PYMD = Format(Now, "yyyyMMdd")

        If mUsrR.Part = "9" Then
            tabLog.Visible = True
        End If

        Dim FormListWeek As Integer

        FormListWeek = BaseListR.EMR서식.서식리스트조회년도
        ' Val turns the eight-digit yyyyMMdd text into a number, and the "0000-00-00" format
        ' inserts dashes so it can be read as a date.
        dtpEymd.Value = Format(Val(PYMD), "0000-00-00")
        dtpSymd.Value = dtpEymd.Value.AddYears(If(FormListWeek > 0, -FormListWeek, -3))

        dtpLogEymd.Value = Format(Val(PYMD), "0000-00-00")
        ' Both ends of the log range start on the same single day.
        dtpLogSymd.Value = Format(Val(PYMD), "0000-00-00")

        ' With no chart the first tab is selected. With a chart the second tab is selected and
        ' filled from the arguments rather than looked up, so InjukLoad is not called on this
        ' path.
        If Trim(Chart) = "" Then
            tabViewer.SelectedTabIndex = 0
        Else
            tabViewer.SelectedTabIndex = 1

            txtChart.Text = Chart
            txtSuname.Text = Suname
            txtSex.Text = Sex & "/" & Age
            txtBsCode.Text = ""
            If BsCode <> "" Then
                txtBsCode.Text = Bstrim(BsCode, 1)
            End If

        End If

        FormsLoad(True)

        ListLoad()

    End Sub

    Private Sub cmbForms_DropDown(sender As Object, e As EventArgs)


        FormsLoad(True)
    End Sub

    Private Sub cmdSeek_Click(sender As Object, e As EventArgs) Handles cmdSeek.Click
        wjSeek("수진자명")
    End Sub
    Private Sub InjukClear()
        txtChart.Text = ""
        txtSuname.Text = ""
        txtSex.Text = ""
        txtBsCode.Text = ""
    End Sub
    Private Sub wjSeek(ByVal Gubun As String, Optional ByVal Scode As String = "")

        ' The seek class is loaded by name from its own assembly and called late-bound, so
        ' InjukSearch is only checked at run time.
        Dim Sk As Object = DllReflection("pelnodexSeek.dll", "clsSeek")

        Dim Ymd As String

        Ymd = Format(dtpSymd.Value, "yyyyMMdd")

        With Sk
            .InjukSearch(WSREC, myCon, Gubun, Scode)
        End With

        ' Scode defaults to empty, so a call from cmdSeek reaches only InjukSearch. A non-empty
        ' code has its first 8 characters used as the chart number, with the start date as the
        ' reference day.
        If Trim(Scode) <> "" Then
            Call InjukLoad(Microsoft.VisualBasic.Left(Scode, 8), Ymd)
            Call ListLoad()
        End If
    End Sub

    Private Sub InjukLoad(ByVal Chart As String, ByVal Ymd As String)

        Dim DT As DataTable = Nothing
        Dim SQL As String = ""

        Dim Suname As String
        Dim Jumin As String
        Dim Sex As String
        Dim Age As String
        Dim BsCode As String

        Call InjukClear()

        Try

            SQL = " SELECT wj_suname, wj_enctype, " & Decryptsql("wj_jumin", "wjjumin") & " FROM wj "
            SQL = SQL & " WHERE wj_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(SQL, True)

        End Try

        If DT.Rows.Count = 0 Then
            DT = Nothing
            Exit Sub
        End If

        Suname = Trim(DT.Rows(0)("wj_suname") & "")
        ' The stored number is decrypted according to its wj_enctype before it is used.
        Jumin = DecryptValue(Trim(DT.Rows(0)("wjjumin") & ""), Trim(DT.Rows(0)("wj_enctype") & ""))
        DT = Nothing

        ' The 7th character decides sex: an odd digit such as "3" gives "M", and anything else,
        ' including a short or empty value, gives "F".
        Select Case Mid(Jumin, 7, 1)
            Case "1", "3", "5", "7", "9"
                Sex = "M"
            Case Else
                Sex = "F"
        End Select
        ' Keeps only the first three characters of NaiGaesan's result and converts them with Val
        ' to get the age at Ymd.
        Age = Val(Microsoft.VisualBasic.Left(NaiGaesan(Ymd, Jumin), 3))

        BsCode = ""
        Try
            SQL = " SELECT it_bscode FROM it "
            SQL = SQL & " WHERE it_chart = '" & MySqlHelper.EscapeString(Chart) & "'"
            SQL = SQL & " AND it_ibymd <= '" & Ymd & "' "
            ' Selects records that started on or before Ymd and either have no end date or end on
            ' or after Ymd. Only the first row returned is used.
            SQL = SQL & " AND ( it_teymd = '' OR ( it_teymd <> '' AND it_teymd >= '" & Ymd & "' )) "

            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
            If DT.Rows.Count > 0 Then
                BsCode = Trim(DT.Rows(0)("it_bscode") & "")
            End If

        Catch ex As Exception
            ErrLog2(SQL, True)
        End Try
        DT = Nothing

        txtChart.Text = Chart
        txtSuname.Text = Suname
        txtSex.Text = Sex & "/" & Age
        txtBsCode.Text = ""
        If BsCode <> "" Then
            txtBsCode.Text = Bstrim(BsCode, 1)
        End If

    End Sub

    ''' <summary>
    ''' Each level applies only when the level above it is chosen. For example, a large and a small
    ''' class with no medium class filter on the large class alone. No large class gives an empty
    ''' string.
    ''' </summary>
    Private Function Get_ClassQuery() As String
        Dim LCode As String = CStr(csCombo.SelectedValue(cmbL, 0))
        Dim MCode As String = CStr(csCombo.SelectedValue(cmbM, 0))
        Dim SCode As String = CStr(csCombo.SelectedValue(cmbS, 0))
        Dim ClassSql As String = ""

        If LCode <> "" Then
            ClassSql = " AND mrf_lclass = '" & MySqlHelper.EscapeString(LCode) & "' "
            If MCode <> "" Then
                ClassSql = ClassSql & " AND mrf_mclass = '" & MySqlHelper.EscapeString(MCode) & "' "
                If SCode <> "" Then
                    ClassSql = ClassSql & " AND mrf_sclass = '" & MySqlHelper.EscapeString(SCode) & "' "
                End If
            End If
        End If

        Return ClassSql
    End Function

    Private Sub FormsLoad(Optional ShowMsg As Boolean = True)
        Dim Query  = ""
        Dim Reader As MySqlDataReader
        Dim LoadStep(1) As Boolean

        Dim ClassSqlStr  = Get_ClassQuery()
        sprFormList.Sheets(0).RowCount = 0


        Query = String.Format($"SELECT mrf_code, mrf_name FROM mrform
                WHERE mrf_eymd >= '{Date.Now:yyyyMMdd}' ")
        ' When clickCare is 1, only forms with mrf_etc5 = '1' are listed, and the baselist query
        ' below is skipped.
        If clickCare = 1 Then
            Query  &= " AND mrf_etc5 = '1' "
        End If
        Query  &= ClassSqlStr
        Query  &= " ORDER BY mrf_code ASC "

        Reader = MyReader(myCon, Query, "emr")

        Dim formsListModel As List(Of EMRChartFormsModel) = New List(Of EMRChartFormsModel)

        Dim 추가모델 As EMRChartFormsModel
        If Reader.HasRows Then
            While Reader.Read
                LoadStep(0) = True
                추가모델 = New EMRChartFormsModel
                추가모델.mrfCode = Trim(Reader("mrf_code") & "")
                추가모델.mrfName = Trim(Reader("mrf_name") & "")

                formsListModel.Add(추가모델)
            End While
        End If

        Reader.Close()
        Reader.Dispose()

        ' App agreement entries are appended only when no class filter is set and clickCare is not
        ' 1. They are marked with AppKind "A" so they can be told apart from mrform rows.
        If ClassSqlStr = "" AndAlso clickCare <> 1 Then
            Query  = $"
            SELECT bl_code, bl_myung FROM baselist
            WHERE bl_gubun = 'app_agreement'
            ORDER BY bl_etc1 "

            Reader = MyReader(myCon, Query, WSREC.DBDir)

            Dim 추가모델2 As EMRChartFormsModel
            If Reader.HasRows Then
                While Reader.Read
                    LoadStep(1) = True

                    추가모델2 = New EMRChartFormsModel
                    추가모델2.mrfCode = Reader("bl_code")
                    추가모델2.mrfName = Reader("bl_myung")
                    추가모델2.AppKind = "A"
                    formsListModel.Add(추가모델2)
                End While
            End If

            Reader.Close()
            Reader.Dispose()

        End If

        ' The 종류 column is shown only when both queries returned rows, so the two kinds appear
        ' mixed in the list.
        Dim 이에이서식혼합여부 As Boolean = LoadStep(0) AndAlso LoadStep(1)

        sprFormList.Sheets(0).Columns("종류").Visible = 이에이서식혼합여부

        ' ShowMsg controls only the warning when nothing is found. The sheet has already been
        ' cleared to zero rows either way.
        If formsListModel.Count = 0 Then
            If ShowMsg Then
                Msg("등록된 서식이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            End If
        Else
            With sprFormList.Sheets(0)
                .RowCount = formsListModel.Count
                Dim row = -1
                Dim BeforeApp As String = "^"
                For Each item In formsListModel
                    row += 1

                    ' Column 1's Tag holds the whole model, so later handlers can read AppKind and
                    ' the code without parsing cell text.
                    .Cells(row, 1).Tag = item
                    BeforeApp = item.AppKind
                    .Cells(row, .Columns("서식명칭").Index).Value = item.mrfName
                    .Cells(row, .Columns("서식코드").Index).Value = item.mrfCode
                Next
            End With


        End If
    End Sub

End Class
