Imports System.Reflection
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>The form list's data: a user allowed the form list, templates stored as the designer stores them
''' (mrform row, compressed spread file), records saved through the module's own save, one scanned page.</summary>
Public Module FormListData
    ''' <summary>
    ''' Chart number shared by every row this module writes, deletes or looks up. Seed clears
    ''' earlier records by it, so each run starts from the same three records.
    ''' </summary>
    Public Const Chart As String = "77001400"

    ''' <summary>
    ''' REPLACE makes both rows idempotent. User can therefore run again and again: Record calls it
    ''' for every save, and the test calls it for each viewer it opens. The returned userRecord
    ''' matches the member row's ID, name and part.
    ''' </summary>
    Public Function User() As userRecord
        Db.Open()
        My_EXECUTE(myCon, "REPLACE INTO member (user_id, user_name, user_part) VALUES ('tJ14', '제이사용자', '9')", WSREC.DBDir)
        My_EXECUTE(myCon, "REPLACE INTO authnew (auth_index, auth_user, auth_procode, auth_promyung, auth_select, auth_print) VALUES ('1', 'tJ14', 'EMR03', '서식리스트', '1', '1')", WSREC.DBDir)
        Return New userRecord With {.ID = "tJ14", .Name = "제이사용자", .Part = "9"}
    End Function

    ''' <summary>A template of <paramref name="rows"/> rows whose first column holds its texts.</summary>
    Public Function Sheet(rows As Integer, ParamArray texts As String()) As FpSpread
        Dim fp As New FpSpread
        fp.Sheets.Count = 1
        With fp.Sheets(0)
            .RowCount = rows : .ColumnCount = 3
            .Columns(0).Width = 200 : .Columns(1).Width = 200
            For i = 0 To texts.Length - 1
                ' Texts are spaced evenly down column 0 at row i times (rows \ count), using
                ' integer division. For example, Sheet(10, "a", "b") puts "a" in row 0 and "b" in
                ' row 5. Column 1 stays empty for Record to fill at (0, 1).
                .Cells(i * (rows \ Math.Max(1, texts.Length)), 0).Value = texts(i)
            Next
        End With
        Return fp
    End Function

    Public Sub Template(code As String, name As String, kind As String, fp As FpSpread, Optional notSmartPrint As String = "0")
        Db.Open()
        welneLor.modEMRNewViewer.TableCreate_EMR()
        ' The file name depends only on the code, so each run overwrites the same temp file for a
        ' template.
        Dim f = IO.Path.Combine(IO.Path.GetTempPath(), "F" & code & ".ss7")
        fp.Save(f, False)
        Using cmd As New MySqlCommand("REPLACE INTO emr.mrform (mrf_code, mrf_name, mrf_formname, mrf_kind, mrf_symd, mrf_eymd, mrf_file, mrf_xml, mrf_notsmartprint, mrf_etc1, mrf_etc2, mrf_etc3, mrf_etc6) " &
                                      "VALUES (@c, @n, @n, @k, '20200101', '99991231', @f, '', @nsp, '0', 'PNG', '2', '00')", myCon)
            cmd.Parameters.AddWithValue("@c", code) : cmd.Parameters.AddWithValue("@n", name) : cmd.Parameters.AddWithValue("@k", kind)
            cmd.Parameters.AddWithValue("@f", CompressByte(f)) : cmd.Parameters.AddWithValue("@nsp", notSmartPrint)
            cmd.ExecuteNonQuery()
        End Using
        ' Runs after the mrform row exists. Scan later inserts page rows into the table named emrf
        ' plus the code.
        welneLor.modEMRNewViewer.EmrfTableCreate(code)
    End Sub

    ''' <summary>
    ''' The initializer sets only patient and visit fields. mrfName and mrfKind, which Scan reads
    ''' afterwards, are left to the MRFormSetting call that follows.
    ''' </summary>
    Private Function Key(code As String, ymd As String) As EMRChartFormsModel
        Dim k As New EMRChartFormsModel With {.Saup = "01", .Weibgu = "2", .Chart = Chart, .Suname = "제이환자", .Sex = "M", .Nai = "40", .Ymd = ymd, .Jinchal = "IM", .Yuhyung = "00"}
        EMRFormData.HTML.SetEMRChartFormModel_MRFormSetting(k, code)
        Return k
    End Function

    ''' <summary>Writes a record on the template as the charting screen saves it; <paramref name="value"/> goes to cell (0, 1).</summary>
    Public Function Record(code As String, ymd As String, value As String, Optional auto As Double = 0) As EMRChartFormsModel
        ' With auto left at 0 a new record is written. The test passes an existing record's Auto
        ' to change that record and then expects log rows for it.
        Dim k = Key(code, ymd)
        k.Auto = auto
        Using fp As New FpSpread
            ' The template bytes come back out of mrf_file and are opened again, so the saved
            ' record has the template's layout with only cell (0, 1) changed.
            fp.Open(EMRFormData.FssFileCreate(MRFormData.GetModel(code, "mrf_file", Nothing).file, code, "2"))
            fp.Sheets(0).Cells(0, 1).Value = value
            EMRFormData.HTML.Save(fp, k, ymd, User(), False, Nothing)
        End Using
        Return k
    End Function

    ''' <summary>Stores one scanned page as the scan screen does (record row, compressed PNG in emrf_image).</summary>
    Public Function Scan(code As String, ymd As String, img As Bitmap) As Double
        Dim k = Key(code, ymd)
        Dim auto As Double
        ' The record row is written directly. auto, handed to My_EXECUTE, is afterwards used as
        ' the page row's emrf_ecfauto and returned as the record's key.
        My_EXECUTE(myCon, "INSERT INTO emrchartforms (ecf_saup, ecf_weibgu, ecf_chart, ecf_ymd, ecf_mrfcode, ecf_mrfname, ecf_suname, ecf_sex, ecf_nai, ecf_username, ecf_insertdate, ecf_etc1, ecf_etc2, ecf_etc3) " &
                   $"VALUES ('01', '2', '{Chart}', '{ymd}', '{code}', '{k.mrfName}', '제이환자', 'M', '40', 'tJ14', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), 'PNG', '{k.mrfKind}', '2')", "emr", auto)
        Dim ms As New IO.MemoryStream
        ' The page is encoded as PNG and then compressed. The ? placeholder receives those bytes
        ' as the emrf_image blob, and emrf_dup 1 marks it as the single page.
        img.Save(ms, Imaging.ImageFormat.Png)
        byteToBlobField(myCon, $"INSERT INTO emrf{code} (emrf_ecfauto, emrf_dup, emrf_saup, emrf_chart, emrf_ymd, emrf_status, emrf_image, emrf_username) VALUES ({auto}, 1, '01', '{Chart}', '{ymd}', '0', ?, 'tJ14')",
                        CompressByte(ms.ToArray()), "emr")
        Return auto
    End Function

    ''' <summary>Two records on different forms and a scanned page; leftovers of earlier runs removed first.</summary>
    Public Function Seed() As EMRChartFormsModel()
        Db.Open()
        welneLor.modEMRNewViewer.TableCreate_EMR()
        ' Records and log rows of the chart are removed first, so the viewer lists exactly the
        ' three records made below.
        My_EXECUTE(myCon, $"DELETE FROM emrchartforms WHERE ecf_chart = '{Chart}'", "emr")
        My_EXECUTE(myCon, $"DELETE FROM emrchartformslog WHERE ecf_chart = '{Chart}'", "emrlog")
        My_EXECUTE(myCon, $"REPLACE INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_jumin) VALUES ('{Chart}', '제이환자', 'M', '19860101', '8601011234567')", WSREC.DBDir)
        My_EXECUTE(myCon, $"DELETE FROM it WHERE it_chart = '{Chart}'", WSREC.DBDir)
        ' The test expects the patient lookup to show 010302 in txtBsCode from this it_bscode
        ' value of 1010302.
        My_EXECUTE(myCon, $"INSERT INTO it (it_chart, it_suname, it_ibymd, it_teymd, it_bscode) VALUES ('{Chart}', '제이환자', '20241101', '', '1010302')", WSREC.DBDir)
        Template("J14A", "J 경과기록", "", Sheet(10, "체온"))
        Template("J14B", "J 간호기록", "", Sheet(10, "혈압"))
        ' Only this template has kind SCAN. It is the one that gets a scanned page instead of a
        ' spread record.
        Template("J14S", "J 스캔기록지", "SCAN", Sheet(10, "스캔"))
        Dim bmp As New Bitmap(400, 560)
        Using g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            ' A red block on white so the stored page is not blank.
            g.FillRectangle(Brushes.Red, 50, 50, 300, 200)
        End Using
        ' The dates 1, 5 and 10 December 2026 drive the test's period checks. A start of 3
        ' December drops only J14A.
        Dim a = Record("J14A", "20261201", "36.5")
        Dim b = Record("J14B", "20261205", "120/80")
        Dim s = Scan("J14S", "20261210", bmp)
        ' The scanned record has only Auto set, because Scan returns just the key.
        Return {a, b, New EMRChartFormsModel With {.Auto = s}}
    End Function

    Public Sub Raise(spr As FpSpread, name As String, e As EventArgs)
        ' Reads the non-public instance field named after the event plus "Event" and invokes its
        ' delegate directly. If no handler is attached the field holds Nothing and nothing runs;
        ' if no such field exists, GetValue fails.
        Dim d = CType(GetType(FpSpread).GetField(name & "Event", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(spr), [Delegate])
        d?.DynamicInvoke(spr, e)
    End Sub
End Module

''' <summary>
''' xUnit runs the tests of one collection one after another, never in parallel, so they do not
''' contend for the shared chart and forms.
''' </summary>
<Collection("FormListData")>
Public Class EMRFormListTests

    Private Shared Function Codes(sv As SheetView) As String()
        ' Column 3 of the list holds the form code, so this gives one code per row in display
        ' order.
        Return Enumerable.Range(0, sv.RowCount).Select(Function(r) sv.GetText(r, 3)).ToArray()
    End Function

    ' The viewer lists the patient's three records, shows a record's saved value and a scanned page,
    ' narrows by form and by period, and shows the log once a record was changed.
    <Fact>
    Public Sub EMRFormList_ListsShowsNarrowsAndLogs()
        Sta.Run(Sub()
                    Dim recs = FormListData.Seed()
                    Using ui As New Ui
                        Dim v As New welneLor.clsEMRNewViewer
                        v.EMRFormList(WSREC, WKSREC, myCon, FormListData.User(), FormListData.Chart, "20261214", "제이환자", "M", "40", "")
                        ' The viewer is found by form name. If several were open, the first with
                        ' that name would be taken.
                        Dim f = CType(Application.OpenForms("FrmEMRHtmlViewer"), welneLor.FrmEMRHtmlViewer)
                        Try
                            Ui.Pump()
                            Dim list = f.sprList1.ActiveSheet
                            ' The list is newest first: J14S on 10, J14B on 5 and J14A on 1
                            ' December.
                            Assert.Equal({"J14S", "J14B", "J14A"}, Codes(list))

                            ' the patient's details looked up from the chart number (Enter in its box)
                            f.txtSuname.Text = ""
                            Ui.Press(f.txtChart)
                            Assert.Equal("제이환자", f.txtSuname.Text)
                            Assert.Equal("010302", f.txtBsCode.Text)

                            ' a saved record: its value in the form spread
                            FormListData.Raise(f.sprList1, "CellDoubleClick", New CellClickEventArgs(Nothing, 2, 1, 0, 0, MouseButtons.Left, False, False))
                            Assert.Equal("J14A", f.txtMrfCode.Text)
                            Assert.Equal("36.5", f.sprForm.Sheets(0).GetText(0, 1))
                            ' the scanned page: an image cell
                            FormListData.Raise(f.sprList1, "CellDoubleClick", New CellClickEventArgs(Nothing, 0, 1, 0, 0, MouseButtons.Left, False, False))
                            Assert.IsAssignableFrom(Of Image)(f.sprForm.Sheets(0).Cells(0, 0).Value)

                            ' by form (a double-click in the form list), then by period (all forms searched again)
                            Dim forms = f.sprFormList.Sheets(0)
                            ' The row is found by the code column's header rather than by
                            ' position.
                            Dim rowB = Enumerable.Range(0, forms.RowCount).First(Function(r) forms.GetText(r, forms.Columns("서식코드").Index) = "J14B")
                            FormListData.Raise(f.sprFormList, "CellDoubleClick", New CellClickEventArgs(Nothing, rowB, 1, 0, 0, MouseButtons.Left, False, False))
                            Assert.Equal({"J14B"}, Codes(list))
                            ' The all-search drops the form filter. From 3 December J14A (1
                            ' December) falls out, leaving J14S and J14B.
                            f.dtpSymd.Value = New Date(2026, 12, 3)
                            f.btnAllSearch.PerformClick()
                            Assert.Equal({"J14S", "J14B"}, Codes(list))
                            ' No record falls in January 2025, so the list is empty.
                            f.dtpSymd.Value = New Date(2025, 1, 1) : f.dtpEymd.Value = New Date(2025, 1, 31)
                            f.btnAllSearch.PerformClick()
                            Assert.Equal(0, list.RowCount)

                            ' change record A, then its log from the list's menu
                            FormListData.Record("J14A", "20261201", "37.2", recs(0).Auto)
                            ' The period is widened back to 1 to 14 December so J14A is listed
                            ' again before its row is made active.
                            f.dtpSymd.Value = New Date(2026, 12, 1) : f.dtpEymd.Value = New Date(2026, 12, 14)
                            f.btnAllSearch.PerformClick()
                            list.ActiveRowIndex = Array.IndexOf(Codes(list), "J14A")
                            f.tsmLogView.PerformClick()
                            ' The log opens on the third tab.
                            Assert.Equal(2, f.tabViewer.SelectedTabIndex)
                            Dim logs = f.sprLogList.ActiveSheet
                            Assert.True(logs.RowCount >= 1)
                            ' Every log row listed belongs to record A's Auto.
                            Assert.All(Enumerable.Range(0, logs.RowCount), Sub(r) Assert.Equal(CStr(recs(0).Auto), logs.GetText(r, logs.Columns("Auto").Index)))

                            ' a second call closes the first viewer
                            v.EMRFormList(WSREC, WKSREC, myCon, FormListData.User(), FormListData.Chart, "20261214", "제이환자", "M", "40", "")
                            Assert.True(f.IsDisposed)
                            ' f is taken again, so the Finally closes the viewer the second call
                            ' opened rather than the disposed one.
                            f = CType(Application.OpenForms("FrmEMRHtmlViewer"), welneLor.FrmEMRHtmlViewer)
                        Finally
                            f.Close()
                        End Try
                    End Using
                End Sub)
    End Sub
End Class
