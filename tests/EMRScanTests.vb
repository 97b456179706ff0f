Imports System.IO
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>Scanning paper records (clsEMRNewViewer.EMRScan → FrmEMRScan).</summary>
Public Class EMRScanTests
    ''' <summary>
    ''' OtherForm gets no scans. It is used to show that a delete on a form without a scan removes
    ''' nothing.
    ''' </summary>
    Private Const FormCode As String = "K16SCAN001"
    Private Const Chart As String = "K1600001"
    Private Const Ymd As String = "20261214"
    Private Const OtherForm As String = "K16SCAN002"

    ''' <summary>A scan form (PNG pages), the user's scan rights, no earlier scans of the chart, no scanner chosen yet.</summary>
    Private Shared Function Prepare() As userRecord
        Db.Open()
        ' Both forms are SCAN kind with PNG in mrf_etc2. Their validity range covers Ymd.
        My_EXECUTE(myCon, "REPLACE INTO mrform (mrf_code, mrf_name, mrf_kind, mrf_symd, mrf_eymd, mrf_etc2) VALUES ('" & FormCode & "', 'K스캔동의서', 'SCAN', '20000101', '99991231', 'PNG'), ('" & OtherForm & "', 'K스캔기록', 'SCAN', '20000101', '99991231', 'PNG')", "emr")
        My_EXECUTE(myCon, "REPLACE INTO authnew (auth_index, auth_user, auth_procode, auth_promyung, auth_select, auth_insert, auth_update, auth_delete, auth_print) VALUES ('1', 'tK16', 'K16', '기록지스캔', '1', '1', '1', '1', '1')", WSREC.DBDir)
        ' Only FormCode's page table is prepared, and its rows for the chart are deleted next.
        welneLor.modEMRNewViewer.EmrfTableCreate(FormCode)
        My_EXECUTE(myCon, "DELETE FROM emrf" & FormCode & " WHERE emrf_chart = '" & Chart & "'", "emr")
        My_EXECUTE(myCon, "DELETE FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr")
        ' Blank scanner model, choice setting "N" and folder mode off. With these, the first test
        ' expects the source selection dialog on the first scan.
        clientSetupSave("SCAN SETTING", "Scanner Model", "")
        clientSetupSave("SCAN SETTING", "스캔시 장비선택여부", "N")
        SettingsBool.스캔폴더사용 = False
        ' Only the ID is set. It matches the authnew row granting every right.
        Return New userRecord With {.ID = "tK16"}
    End Function

    Private Shared Function OpenScan(user As userRecord) As welneLor.FrmEMRScan
        Call New welneLor.clsEMRNewViewer().EMRScan(WSREC, myCon, "01", "1", Chart, "11", "01", Ymd, "김케이", "M", "40", "", "", "", user)
        Ui.Pump(200)
        ' Single fails unless exactly one scan screen is open after the pump.
        Return Application.OpenForms.OfType(Of welneLor.FrmEMRScan)().Single()
    End Function

    Private Shared Function Page(folder As String, name As String, color As Color) As String
        Dim file = Path.Combine(folder, name)
        ' A portrait 300 by 400 page of one colour. After saving, its size shows any rotation, and
        ' the pixel at (150, 150) tells which page it is.
        Using bmp As New Bitmap(300, 400)
            Using g = Graphics.FromImage(bmp)
                g.Clear(color)
            End Using
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Private Shared Function NewFolder(name As String) As String
        Dim d = Path.Combine(Path.GetTempPath(), name)
        ' Leftover files from an earlier run are removed, so they cannot add pages to the scan.
        If Directory.Exists(d) Then Directory.Delete(d, True)
        Directory.CreateDirectory(d)
        Return d
    End Function

    Private Shared Sub DoubleClick(spr As FpSpread, row As Integer, col As Integer)
        ' The view is passed as Nothing, with the given row and column.
        ImageTests.Raise(spr, "CellDoubleClick", New CellClickEventArgs(Nothing, row, col, 0, 0, MouseButtons.Left, False, False))
    End Sub

    ''' <summary>A right click on a page, which makes it the page the context menu acts on.</summary>
    Private Shared Sub RightClick(pic As Control)
        ' The protected OnMouseClick is called through reflection with a right-button click at (5,
        ' 5), since no public member performs a right click.
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(pic, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
    End Sub

    Private Shared Function FormRow(f As welneLor.FrmEMRScan, Optional code As String = FormCode) As Integer
        With f.sprFormList.ActiveSheet
            For r = 0 To .RowCount - 1
                ' Column 1 of the form list holds the code. A missing code throws, naming it,
                ' instead of returning a row.
                If .GetText(r, 1) = code Then Return r
            Next
        End With
        Throw New Exception(code & " is not in the form list")
    End Function

    ' Two pages from the scanner (the device is chosen in its selection dialog on the first scan) and one file
    ' dropped into the watched scan folder are moved onto the chosen form, the first page is rotated, and all
    ' are saved: one chart form row, three page rows holding the images (the first one turned); the history
    ' lists the scan and a double-click on it loads the three pages back. A delete after choosing another form that
    ' has no scan removes nothing.
    <Fact>
    Public Sub ScannedAndDroppedPages_SavedRotated_ListedAndReloaded()
        Sta.Run(
            Sub()
                Dim user = Prepare()
                Dim twain = NewFolder("k16twain")
                Page(twain, "p1.png", Color.Blue)
                Page(twain, "p2.png", Color.Green)
                Dim watch = NewFolder("k16watch")
                ' The two pages written above are what the test expects the first scan to bring
                ' in.
                Environment.SetEnvironmentVariable("EMR_TWAIN_SCAN_FOLDER", twain)
                Dim f = OpenScan(user)
                Try
                    Using ui As New Ui With {.Answer = DialogResult.OK}
                        f.cmdScan.PerformClick()
                        ' Answer OK closes the selection dialog. It must be the only dialog shown.
                        Assert.Equal({"Select source"}, ui.Seen.ToArray())
                    End Using
                    Assert.Equal(2, f.pnlScans.Controls.Count)

                    SettingsBool.스캔폴더사용 = True
                    SettingsText.스캔폴더 = watch
                    ' Folder mode runs the configured program and then watches the folder.
                    ' /bin/true exits at once without scanning anything.
                    SettingsText.스캔실행파일 = "/bin/true"
                    f.cmdScan.PerformClick()
                    Page(NewFolder("k16drop"), "d3.png", Color.Yellow)
                    ' The page is written elsewhere and then moved in, so it appears in the
                    ' watched folder complete rather than while being written.
                    File.Move(Path.Combine(Path.GetTempPath(), "k16drop", "d3.png"), Path.Combine(watch, "d3.png"))
                    Dim until = Now.AddSeconds(10)
                    ' Polls for up to ten seconds for the dropped page to arrive.
                    Do While f.pnlScans.Controls.Count < 3 AndAlso Now < until
                        Ui.Pump(100)
                    Loop
                    ' Folder mode is switched off before the assertions. The Finally repeats this
                    ' in case anything above fails.
                    SettingsBool.스캔폴더사용 = False
                    Assert.Equal(3, f.pnlScans.Controls.Count)

                    ' The form must be chosen before the move; the second test shows the move is
                    ' refused without it.
                    DoubleClick(f.sprFormList, FormRow(f), 0)
                    Ui.Click(f.전체이동)
                    Assert.Equal(3, f.pnlForms.Controls.Count)
                    ' The right click makes the first page the one the rotate command acts on.
                    RightClick(f.pnlForms.Controls(0))
                    Ui.Click(f.RotateRight2)
                    f.cmdSave.PerformClick()

                    Dim ecf = Db.Rows("SELECT ecf_auto, ecf_mrfcode, ecf_etc2, ecf_etc3 FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr")
                    Assert.Equal(1, ecf.Rows.Count)
                    Assert.Equal(FormCode, ecf.Rows(0)("ecf_mrfcode"))
                    Assert.Equal("SCAN", ecf.Rows(0)("ecf_etc2"))
                    ' Sorting by emrf_dup gives the pages in saved order.
                    Dim pages = Db.Rows("SELECT emrf_dup, emrf_image FROM emrf" & FormCode & " WHERE emrf_ecfauto = " & ecf.Rows(0)("ecf_auto") & " ORDER BY emrf_dup", "emr")
                    Dim stored = pages.Rows.Cast(Of DataRow).Select(Function(r) ImgLoad(DecompressByte_FromByte(r("emrf_image")))).ToList()
                    ' Only the first page is turned, so 300 by 400 becomes 400 by 300.
                    Assert.Equal({New Size(400, 300), New Size(300, 400), New Size(300, 400)}, stored.Select(Function(i) i.Size).ToArray())
                    ' Blue, green, yellow: the two scanned pages first, then the dropped one.
                    Assert.Equal({Color.Blue.ToArgb(), Color.Green.ToArgb(), Color.Yellow.ToArgb()}, stored.Select(Function(i) CType(i, Bitmap).GetPixel(150, 150).ToArgb()).ToArray())

                    ' Saving empties the form panel and adds the scan to the history, with its
                    ' form code in column 2.
                    Assert.Equal(0, f.pnlForms.Controls.Count)
                    Assert.Equal(1, f.sprHistory.ActiveSheet.RowCount)
                    Assert.Equal(FormCode, f.sprHistory.ActiveSheet.GetText(0, 2))
                    DoubleClick(f.sprHistory, 0, 1)
                    Dim shown = f.pnlForms.Controls.OfType(Of PictureBox)().Select(Function(p) p.Image.Size).ToArray()
                    Assert.Equal({New Size(400, 300), New Size(300, 400), New Size(300, 400)}, shown)

                    ' Switches to the form with no scan before deleting. A Yes answer confirms,
                    ' and only one dialog appears.
                    DoubleClick(f.sprFormList, FormRow(f, OtherForm), 0)
                    Using ui As New Ui With {.Answer = DialogResult.Yes}
                        f.cmdDelete.PerformClick()
                        Assert.Single(ui.Seen)
                    End Using
                    ' The earlier record and its three pages are still there.
                    Assert.Equal(1, Db.Rows("SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr").Rows.Count)
                    Assert.Equal(3, Db.Rows("SELECT emrf_dup FROM emrf" & FormCode & " WHERE emrf_chart = '" & Chart & "'", "emr").Rows.Count)
                Finally
                    SettingsBool.스캔폴더사용 = False
                    f.Close()
                End Try
            End Sub)
    End Sub

    ' Without a chosen form the scanned pages cannot be moved onto a form and saving writes nothing; with a form
    ' chosen but no pages on it saving is refused with the code's message. Opening the screen again reuses it.
    <Fact>
    Public Sub SaveWithoutFormOrPages_IsRefused()
        Sta.Run(
            Sub()
                Dim user = Prepare()
                Dim twain = NewFolder("k16twain2")
                Page(twain, "p1.png", Color.Blue)
                Environment.SetEnvironmentVariable("EMR_TWAIN_SCAN_FOLDER", twain)
                Dim f = OpenScan(user)
                Try
                    Using ui As New Ui With {.Answer = DialogResult.OK}
                        f.cmdScan.PerformClick()
                        ' Clears the scan's own dialog so only the refusal message is compared.
                        ui.Seen.Clear()
                        Ui.Click(f.전체이동)
                        f.cmdSave.PerformClick()
                        ' The move without a chosen form puts nothing on the panel, and saving
                        ' gives this message.
                        Assert.Equal({"서식을 선택하시고 이동하세요.!!!"}, ui.Seen.ToArray())
                        Assert.Equal(0, f.pnlForms.Controls.Count)

                        ui.Seen.Clear()
                        ' With the form chosen but no pages moved, saving gives a different
                        ' message.
                        DoubleClick(f.sprFormList, FormRow(f), 0)
                        f.cmdSave.PerformClick()
                        Assert.Equal({"저장할 서식이 없습니다.!!"}, ui.Seen.ToArray())
                    End Using
                    ' Neither refused save wrote a record.
                    Assert.Equal(0, Db.Rows("SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr").Rows.Count)

                    ' A second call reuses the open screen for the other patient.
                    Call New welneLor.clsEMRNewViewer().EMRScan(WSREC, myCon, "01", "1", "K1600002", "11", "01", Ymd, "이케이", "F", "30", "", "", "", user)
                    Assert.Same(f, Application.OpenForms.OfType(Of welneLor.FrmEMRScan)().Single())
                    ' The same instance is reused, but it now shows the second patient's chart.
                    Assert.Equal("K1600002", f.txtChart.Text)
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub
End Class
