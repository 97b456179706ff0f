Imports pelnodexModCommon
Imports pelnodexVarSetup

''' <summary>
''' 환자 체크리스트 이력: every record of one list item (Gubun|Name) for one admission between Symd
''' and Eymd, newest first, coloured as the list colours its latest value.
''' </summary>
Public Class frmPatientInfoList_History

    ''' <param name="infoArr">Saup, Chart, Ibymd, Fymd of the admission.</param>
    Sub New(mUsrR As clsVarSetup.userRecord, Gubun As String, Name As String, Symd As String, Eymd As String, infoArr() As String)
        InitializeComponent()

        ' Only the business unit (index 0) and the chart (index 1) are read. Symd and Eymd must be
        ' exactly yyyyMMdd, or ParseExact throws FormatException while the form is being built.
        Dim saup = infoArr(0), chart = infoArr(1)
        Dim sDt = DateFromYmd(Symd), eDt = DateFromYmd(Eymd)
        lblTitle.Text = $"[{Gubun}] {Name}    차트 {chart}{vbCrLf}{Format(sDt, "yyyy-MM-dd")} ~ {Format(eDt, "yyyy-MM-dd")}"

        Dim data As New clsPiData(mUsrR, saup, Nothing, sDt, eDt, Gubun, Name, chart)
        ' The table is looked up by the key Gubun|Name. A missing data set or a missing table
        ' gives Nothing, which FillGrid shows as no history.
        Dim table As DataTable = data.dS?.Tables(Gubun & "|" & Name)
        FillGrid(data, Gubun, Name, saup, Eymd, table)
    End Sub

    Private Shared Function DateFromYmd(ymd As String) As Date
        Return DateTime.ParseExact(ymd, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function YmdText(ymd As Object) As String
        ' Appending "" turns DBNull and Nothing into an empty string. An 8-character value such as
        ' 12345678 is formatted as a number into 1234-56-78, and any other length is shown as it
        ' stands.
        Dim s = Trim(ymd & "")
        Return If(s.Length = 8, Format(Val(s), "0000-00-00"), s)
    End Function

    ''' <summary>One line per record: date, the item's value, and for a few kinds a detail.</summary>
    Private Sub FillGrid(data As clsPiData, gubun As String, name As String, saup As String, eymd As String, table As DataTable)
        ' The columns are added before the empty check, so the grid keeps its headers even when
        ' there is no history.
        grdHistory.Columns.Add("colYmd", "일자")
        grdHistory.Columns.Add("colValue", "결과")
        grdHistory.Columns.Add("colDetail", "내용")

        If table Is Nothing OrElse table.Rows.Count = 0 Then
            lblCount.Text = "이력이 없습니다."
            Return
        End If

        Dim rows As IEnumerable(Of DataRow) = table.Rows.Cast(Of DataRow)
        Select Case gubun
            Case "치매검사"
                ' IndexOf gives -1 for an unknown name, so Choose gets 0, returns Nothing and the
                ' kind is skipped. For example, cdr becomes CDR, which is index 1 and position 2,
                ' giving drl_cdr.
                Dim fld = Choose(Array.IndexOf({"MMSE", "CDR", "GDS"}, UCase(name)) + 1, "drl_mmse", "drl_cdr", "drl_gds")
                If fld Is Nothing Then Exit Select
                ' Records with a blank score are left out. Sorting the yyyyMMdd text in descending
                ' order puts the newest first.
                For Each r In rows.Where(Function(x) Trim(x(fld) & "") <> "").OrderByDescending(Function(x) x("drl_symd") & "")
                    AddLine(data, gubun, name, eymd, r("drl_symd"), Trim(r(fld) & ""), "")
                Next

            Case "전산코드", "항목코드"
                For Each r In rows.OrderByDescending(Function(x) x("jy_ymd") & "")
                    Dim ymd = Trim(r("jy_ymd") & "")
                    Dim value = Trim(r("jy_yscode") & "")
                    ' For HbA1c, a non-blank looked-up value is appended in brackets, so code X
                    ' with result R reads X (R).
                    If name = "HbA1c" Then
                        Dim hba = clsPi.Get_HbA1cValue(saup, Trim(r("jy_chart") & ""), Trim(r("jy_yuhyung") & ""), Trim(r("jy_jinchal") & ""), value, ymd)
                        If Trim(hba & "") <> "" Then value &= " (" & hba & ")"
                    End If
                    AddLine(data, gubun, name, eymd, ymd, value, Trim(r("jy_myung") & ""))
                Next

            Case "바이탈"
                Dim fld = data.vsFieldNm(name)
                ' Vital rows keep the table's order rather than being sorted. The time goes into
                ' the detail column only when the table has a vs_time column.
                For Each r In rows
                    AddLine(data, gubun, name, eymd, r("vs_ymd"), Trim(r(fld) & ""),
                            If(table.Columns.Contains("vs_time"), Trim(r("vs_time") & ""), ""))
                Next

            Case "장기요양점검표"
                For Each r In rows.OrderByDescending(Function(x) x("ldl_startymd") & "")
                    Dim fColor As Color
                    Dim grade = frmPatientInfoList.GetGrade_DRGCode(Trim(r("ldl_startymd") & ""), Trim(r("drgcode") & ""), fColor)
                    Dim i = AddLine(data, gubun, name, eymd, r("ldl_startymd"),
                                    If(name = "ADL", Trim(r("adl") & ""), grade),
                                    "작성 " & YmdText(r("ldl_ymd")))
                    ' fColor stays Color.Empty unless the grade call sets it, and in that case the
                    ' value cell keeps its default text colour.
                    If Not fColor.IsEmpty Then grdHistory.Rows(i).Cells(1).Style.ForeColor = fColor
                Next
        End Select
        ' The count covers only the lines added, so an unknown kind, or a 치매검사 name with no field,
        ' shows 0 건.
        lblCount.Text = $"{grdHistory.Rows.Count} 건"
    End Sub

    Private Function AddLine(data As clsPiData, gubun As String, name As String, eymd As String, ymd As Object, value As String, detail As String) As Integer
        Dim i = grdHistory.Rows.Add(YmdText(ymd), value, detail)
        ' The background comes from data.Get_BackColor for this record's date and Eymd. An empty
        ' or fully transparent result leaves the row's default background.
        Dim back = data.Get_BackColor(gubun, name, eymd, Trim(ymd & ""))
        If Not back.IsEmpty AndAlso back.A > 0 Then grdHistory.Rows(i).DefaultCellStyle.BackColor = back
        Return i
    End Function

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
