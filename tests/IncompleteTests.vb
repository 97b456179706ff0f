Imports System.Reflection
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

Public Class IncompleteTests
    ' The base screen: kinds typed into the name column and saved are the titles the designer's
    ' incomplete combo loads; items saved for a chosen kind appear under it in the list.
    <Fact>
    Public Sub ShowIncompleteBase_SavesKindsAndTheirItems()
        ' The existing kinds are read before anything is typed, so the database must be open
        ' first; they are saved back at the end.
        Db.Open()
        ' before keeps every title present before the test, because the save below leaves only the
        ' typed titles and the cleanup's DeleteAll removes all of them.
        Dim before = IncompleteUlModel.GetList()
        Sta.Run(Sub()
                    Using ui As New Ui
                        ' ShowIncompleteBase is called only for its effect; OpenForm then finds
                        ' the open frmIncompleteBase by type.
                        welneLor.clsEMRNewViewer.ShowIncompleteBase()
                        Dim frm = OpenForm(Of welneLor.frmIncompleteBase)()
                        Try
                            Dim sv = frm.sprItem.Sheets(0)
                            ' Cancel is pressed before each round of edits, here in title mode and
                            ' again after the switch to items below.
                            frm.btnCancel.PerformClick()
                            sv.Cells(0, 0).Value = "M기록A"
                            sv.Cells(1, 0).Value = "M기록B"
                            frm.btnSave.PerformClick()
                            ' Exactly these two titles are expected, so titles saved before the
                            ' test are gone after this save. This is why they are restored from
                            ' before at the end.
                            Assert.Equal({"M기록A", "M기록B"}, IncompleteUlModel.GetTitles())
                            Call New welneLor.clsEMRNewViewer().EMRFormEdit(WSREC, WKSREC, myCon, New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "userM20"})
                            Dim designer = OpenForm(Of welneLor.FrmEMRFormMake)()
                            ' The designer's combo starts with an empty entry ahead of the saved
                            ' titles, so two titles give three items.
                            Assert.Equal({"", "M기록A", "M기록B"}, designer.cmbUl.Properties.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
                            designer.Close()

                            ' Checking chkLi switches the sheet to the items of a kind; cmbKind
                            ' index 0 is M기록A, the first saved title.
                            frm.chkLi.Checked = True
                            frm.cmbKind.SelectedIndex = 0
                            frm.btnCancel.PerformClick()
                            sv.Cells(0, 0).Value = "M항목1"
                            ' Row 1 is left empty and GetKinds still returns just two items, so
                            ' empty rows are not saved.
                            sv.Cells(2, 0).Value = "M항목2"
                            frm.btnSave.PerformClick()
                            Assert.Equal({"M항목1", "M항목2"}, IncompleteLiModel.GetKinds("M기록A"))
                            Dim lst = frm.sprList.Sheets(0)
                            ' The list shows each title on its own row, followed by one row per
                            ' item with a blank title cell: M기록A, its two items on rows 1 and 2,
                            ' then M기록B, which has no items.
                            Assert.Equal({"M기록A", "", "", "M기록B"}, Enumerable.Range(0, lst.RowCount).Select(Function(r) CStr(lst.Cells(r, 0).Value) & "").ToArray())
                            Assert.Equal("M항목2", CStr(lst.Cells(2, 1).Value))
                        Finally
                            ' Closing in Finally keeps a failed assertion from leaving the form
                            ' open for later tests.
                            frm.Close()
                        End Try
                    End Using
                End Sub)
        ' DeleteAll removes the test's titles together with any others; M기록A's items are deleted
        ' separately, then each title in before is saved again.
        IncompleteUlModel.DeleteAll()
        IncompleteLiModel.Delete("M기록A")
        before.ForEach(Sub(x) x.Save())
    End Sub

    ' A record saved with a filled incomplete item (as the charting screen saves it) lists its
    ' discharged patient as incomplete with the item checked; marking it done moves the patient
    ' to the complete list, separately for staff and for a doctor.
    <Fact>
    Public Sub ShowIncomplete_MarkingDoneMovesThePatientToComplete()
        ' Rows left under the M20 prefix from earlier runs are cleared, so the lists start from a
        ' known state.
        DropPatients("M20")
        ' The search below is run on 2026-11-14, the fourth argument here, and IncompleteModel is
        ' read back under 20261101, the third.
        InPatient("M2000001", "최미완", "20261101", "20261114")
        Exec("DELETE FROM emr.incomplete WHERE ic_chart LIKE 'M20%'")
        Exec("DELETE FROM emr.incompletedtul WHERE idu_chart LIKE 'M20%'")
        Dim kind As New IncompleteUlModel With {.Title = "M20기록", .Dup = 99}
        kind.Save()
        Call New IncompleteLiModel With {.UlTitle = "M20기록", .Kind = "M20서명"}.Save()
        Call New IncompleteLiModel With {.UlTitle = "M20기록", .Kind = "M20진단", .Dup = 1}.Save()
        ' Each item of form M20 is mapped to a sheet cell: M20서명 to (1,1) and M20진단 to (2,1). Only
        ' (1,1) is filled below, so one item ends checked and the other does not.
        EmrFieldModel.SaveRowColOfIncomplete("M20", New Dictionary(Of String, Tuple(Of Integer, Integer)) From {{"M20서명", Tuple.Create(1, 1)}, {"M20진단", Tuple.Create(2, 1)}})

        Sta.Run(Sub()
                    Using sheet As New FarPoint.Win.Spread.FpSpread
                        sheet.Sheets.Add(New FarPoint.Win.Spread.SheetView With {.RowCount = 5, .ColumnCount = 3})
                        sheet.Sheets(0).Cells(1, 1).Value = "홍길동"
                        Dim key As New EMRChartFormsModel With {.Chart = "M2000001", .Ymd = "20261105", .mrfCode = "M20", .IncompleteTitle = "M20기록"}
                        ' Save returns True once the record with the filled item is stored for the
                        ' chart and day in key.
                        Assert.True(New welneLor.IncompleteManagement(sheet).Save(key))
                    End Using

                    ' The same patient is handled once by staff (Bu 01) and once by a doctor (Bu
                    ' 06). The second pass still finds the patient in 미완료 after the first marked
                    ' it done, so completion is kept per side.
                    For Each who In {New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "userM20", .Bu = "01"},
                                     New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "docM20", .Bu = "06"}}
                        Using ui As New Ui
                            Call New welneLor.clsEMRNewViewer().ShowIncomplete(who)
                            Dim frm = OpenForm(Of welneLor.frmIncomplete)()
                            Try
                                Ui.Pump()
                                frm.dtpStart.Value = #2026-11-14#
                                frm.dtpEnd.Value = #2026-11-14#
                                frm.cmbListKind.Text = "미완료"
                                ' rowOf looks for the chart in column 0 and gives -1 when it is
                                ' absent; the checks before and after completion rely on this.
                                Dim rowOf = Function() frm.grdList.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(0).Value) = "M2000001").Select(Function(r) r.Index).DefaultIfEmpty(-1).First()
                                Dim row = rowOf()
                                Assert.True(row >= 0, who.ID)
                                ' The grid's protected OnCellClick is invoked by reflection, so
                                ' the click handler runs as on a mouse click and fills
                                ' IncompleteInfo1 with the record's items.
                                GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.grdList, {New DataGridViewCellEventArgs(0, row)})
                                Dim info = frm.IncompleteInfo1.FpSpread1.Sheets(0)
                                ' Info cells are addressed by tag, made of kind and item joined
                                ' with ^|.
                                Assert.Equal(True, info.Cells("M20기록^|M20서명").Value)
                                Assert.NotEqual(True, info.Cells("M20기록^|M20진단").Value)
                                ' The done item shows its mark; the open one shows none.
                                Dim spr = frm.IncompleteInfo1.FpSpread1
                                Using bmp As New Bitmap(spr.Width, spr.Height)
                                    spr.DrawToBitmap(bmp, New Rectangle(Point.Empty, spr.Size))
                                    ' ink counts pixels darker than brightness 0.6 inside a cell,
                                    ' starting one pixel in from each edge so the grid lines are
                                    ' not counted. A mark gives more than 10 such pixels; an empty
                                    ' cell gives 0.
                                    Dim ink = Function(tag As String)
                                                  Dim c = info.Cells(tag)
                                                  Dim r = Ui.CellBounds(spr, info, c.Row.Index, c.Column.Index)
                                                  Return Enumerable.Range(r.X + 1, r.Width - 2).Sum(Function(x) Enumerable.Range(r.Y + 1, r.Height - 2).Count(Function(y) bmp.GetPixel(x, y).GetBrightness() < 0.6))
                                              End Function
                                    Assert.True(ink("M20기록^|M20서명") > 10 AndAlso ink("M20기록^|M20진단") = 0)
                                End Using

                                ' After completion the patient leaves the 미완료 list, and selecting
                                ' 완료 shows it there.
                                frm.btnComplete.PerformClick()
                                Assert.Equal(-1, rowOf())
                                frm.cmbListKind.Text = "완료"
                                Assert.True(rowOf() >= 0, who.ID)
                            Finally
                                frm.Close()
                            End Try
                        End Using
                    Next
                End Sub)
        ' After both passes the one stored row names each completer with its flag: userM20 with
        ' Chk 1 and docM20 with Docchk 1.
        Dim ic = IncompleteModel.GetModel("M2000001", "20261101")
        Assert.Equal({"userM20", "1", "docM20", "1"}, {ic.User, ic.Chk, ic.Docuser, ic.Docchk})
    End Sub
End Class
