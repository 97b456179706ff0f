Imports pelnodexModCommon.modCommon

''' <summary>
''' Both tests begin with Setup, which rebuilds every M25 row and the user's item settings, so the
''' column that the second test drops is back for the next run.
''' </summary>
Public Class PatientInfoListTests
    ''' <summary>
    ''' The ID keys the pibase rows that decide which item columns the list shows for this user.
    ''' </summary>
    Private Shared ReadOnly User As New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "userM25"}

    ''' <summary>Two in-patients with temperatures and weights on several days and an HbA1c order with its
    ''' lab value (patient 2's three months old); the user's items are temperature, weight and HbA1c.</summary>
    Private Shared Sub Setup()
        DropPatients("M25")
        InPatient("M2500001", "한정보", "20261101")
        InPatient("M2500002", "두정보", "20261101")
        ' The items are stored in pi_dup order 0, 1, 2: temperature and weight under 바이탈, and
        ' HbA1c under 전산코드. HbA1c is the only row with a code in pi_ycodes (MHBA25) and a
        ' non-empty pi_come.
        Exec("DELETE FROM hospital.pibase WHERE pi_user=@p0", User.ID)
        Exec("INSERT INTO hospital.pibase(pi_user,pi_saup,pi_gubun,pi_name,pi_admin,pi_dup,pi_check,pi_come,pi_ycodes) VALUES" &
             "(@p0,'00','바이탈','체온','0',0,'0/0/7/255,0,0','',''),(@p0,'00','바이탈','체중','0',1,'0/0/7/255,0,0','','')," &
             "(@p0,'00','전산코드','HbA1c','0',2,'0/3/0/255,0,0','0/2/0/255,255,0','MHBA25')", User.ID)
        Exec("DELETE FROM hospital.vs WHERE vs_chart LIKE 'M25%'")
        ' Patient 1 has temperatures on 12, 13 and 14 December but weights only on 12 and 13, so
        ' its latest temperature and latest weight fall on different days. Patient 2 has readings
        ' on 10 and 13 December.
        Exec("INSERT INTO hospital.vs(vs_saup,vs_chart,vs_ymd,vs_time,vs_cheon,vs_weight,vs_dc) VALUES" &
             "('01','M2500001','20261212','0900','36.5','60',''),('01','M2500001','20261213','0900','37.2','61',''),('01','M2500001','20261214','0900','36.8','','')," &
             "('01','M2500002','20261210','0900','38.1','55',''),('01','M2500002','20261213','0900','37.0','56','')")
        Exec("DELETE FROM hospital.jk WHERE jk_ycode='MHBA25'")
        ' This row links order code MYS25 to item code MHBA25; the orders below are entered as
        ' MYS25 only, so the HbA1c column reaches them through this link.
        Exec("INSERT INTO hospital.jk VALUES('MYS25','MHBA25','20200101')")
        WSREC.JinryoDir = "emrjy"
        ' Order, chart and lab tables are kept per month and named by yyyyMM. December and
        ' September 2026 hold the two lab dates, and each month's M25 rows are cleared first.
        For Each m In {"202612", "202609"}
            TableCreate(myCon, "jy", "emrjy01", "jy" & m)
            TableCreate(myCon, "ch", WSREC.DBDir, "ch" & m)
            TableCreate(myCon, "la", WSREC.DBDir, "la" & m)
            Exec($"DELETE FROM emrjy01.jy{m} WHERE jy_chart LIKE 'M25%'")
            ' Lab rows are found through ch_auto of their chart row, so they are deleted before
            ' those chart rows.
            Exec($"DELETE la FROM hospital.la{m} la JOIN hospital.ch{m} ch ON ch_auto=la_chauto WHERE ch_chart LIKE 'M25%'")
            Exec($"DELETE FROM hospital.ch{m} WHERE ch_chart LIKE 'M25%'")
        Next
        ' Each entry is (chart, lab date, value); the month table comes from the date's first six
        ' characters, so 20260910 goes to 202609.
        For Each lab In {("M2500001", "20261205", "6.4"), ("M2500002", "20260910", "8.1")}
            Dim m = lab.Item2.Substring(0, 6)
            Exec($"INSERT INTO emrjy01.jy{m}(jy_saup,jy_weibgu,jy_chart,jy_ymd,jy_dup,jy_yuhyung,jy_jinchal,jy_yscode,jy_myung,jy_dpgubun,jy_dc) VALUES('01','1',@p0,@p1,1,'11','01','MYS25','당화혈색소','','')", lab.Item1, lab.Item2)
            Exec($"INSERT INTO hospital.ch{m}(ch_saup,ch_weibgu,ch_chart,ch_yuhyung,ch_jinchal,ch_ymd,ch_gubun,ch_yscode,ch_dc) VALUES('01','1',@p0,'11','01',@p1,'03','MYS25','')", lab.Item1, lab.Item2)
            ' The lab row copies ch_auto of the chart row just inserted. Selecting by chart alone
            ' finds one row, because each chart has only that row in the month after the deletes
            ' above.
            Exec($"INSERT INTO hospital.la{m} SELECT ch_auto,@p1,'' FROM hospital.ch{m} WHERE ch_chart=@p0", lab.Item1, lab.Item3)
        Next
    End Sub

    Private Shared Function Open() As welneLor.frmPatientInfoList
        ' PatientInfoListLoad opens the list for User, and the form is then found by type.
        Call New welneLor.clsPi().PatientInfoListLoad(User, False, "")
        Return OpenForm(Of welneLor.frmPatientInfoList)()
    End Function

    Private Shared Sub Search(frm As welneLor.frmPatientInfoList, day As Date)
        frm.dtiYmd.Value = day
        frm.btnSearch.PerformClick()
    End Sub

    ''' <summary>The cell of a patient's row under the item column tagged tag (Nothing when the patient or the column is not listed).</summary>
    Private Shared Function Cell(frm As welneLor.frmPatientInfoList, chart As String, tag As String) As FarPoint.Win.Spread.Cell
        Dim sv = frm.sprList.ActiveSheet
        ' The row is matched through the 환자정보차트 column and the column through its tag, item group
        ' and name joined with |. Either one missing gives -1, which becomes Nothing.
        Dim r = Enumerable.Range(0, sv.RowCount).Where(Function(i) CStr(sv.Cells(i, sv.Columns("환자정보차트").Index).Value) = chart).DefaultIfEmpty(-1).First()
        Dim c = Enumerable.Range(0, sv.ColumnCount).Where(Function(i) CStr(sv.Columns(i).Tag) = tag).DefaultIfEmpty(-1).First()
        Return If(r < 0 OrElse c < 0, Nothing, sv.Cells(r, c))
    End Function

    ' Each patient's latest vital sign and HbA1c with its lab value as of the chosen day, the
    ' HbA1c coloured overdue (red) or coming (yellow) by its date; a day before the admissions
    ' lists nobody; the history of one item lists its values over the item's period.
    <Fact>
    Public Sub PatientInfoListLoad_ShowsEachDaysValuesColouredAndTheirHistory()
        Setup()
        Sta.Run(Sub()
                    Using ui As New Ui
                        Dim frm = Open()
                        Try
                            Search(frm, #2026-12-14#)
                            ' Each cell shows the latest reading on or before the day, as yy/MM/dd
                            ' (value). Patient 1's weight is from 13 December because 14 December
                            ' has no weight.
                            Assert.Equal("26/12/14 (36.8)", Cell(frm, "M2500001", "바이탈|체온").Value)
                            Assert.Equal("26/12/13 (37.0)", Cell(frm, "M2500002", "바이탈|체온").Value)
                            Assert.Equal("26/12/13 (61)", Cell(frm, "M2500001", "바이탈|체중").Value)
                            Assert.Equal("26/12/05 (6.4)", Cell(frm, "M2500001", "전산코드|HbA1c").Value)
                            ' Patient 1's HbA1c from 5 December has no colour on 14 December,
                            ' while patient 2's from 10 September is red.
                            Assert.True(Cell(frm, "M2500001", "전산코드|HbA1c").BackColor.IsEmpty)
                            Assert.Equal("26/09/10 (8.1)", Cell(frm, "M2500002", "전산코드|HbA1c").Value)
                            Assert.Equal(Color.Red.ToArgb(), Cell(frm, "M2500002", "전산코드|HbA1c").BackColor.ToArgb())

                            Search(frm, #2026-11-12#)
                            ' On 12 November the same September lab is yellow rather than red, so
                            ' the colour depends on the gap between the lab date and the searched
                            ' day.
                            Assert.Equal(Color.Yellow.ToArgb(), Cell(frm, "M2500002", "전산코드|HbA1c").BackColor.ToArgb())
                            ' Patient 1 has no temperature on or before 12 November; appending ""
                            ' turns Nothing into an empty string for the comparison.
                            Assert.Equal("", Cell(frm, "M2500001", "바이탈|체온").Value & "")

                            frm.txtChart.Tag = "M2500001"
                            ' 31 October is the day before the admission date both patients got in
                            ' Setup; with patient 1's chart in txtChart.Tag, no row is listed.
                            Search(frm, #2026-10-31#)
                            Assert.Equal(0, frm.sprList.ActiveSheet.RowCount)

                            Search(frm, #2026-12-14#)
                            Dim sv = frm.sprList.ActiveSheet
                            ' A right click on row 0's temperature cell opens that patient's
                            ' history; the values expected below are patient 1's.
                            RaiseCell(frm.sprList, "CellClick", 0, Enumerable.Range(0, sv.ColumnCount).First(Function(i) CStr(sv.Columns(i).Tag) = "바이탈|체온"), MouseButtons.Right)
                            Dim hist = OpenForm(Of welneLor.frmPatientInfoList_History)()
                            ' The history lists every temperature in the period, newest first and
                            ' dated yyyy-MM-dd, while the list cell shows only the latest.
                            Assert.Equal({"2026-12-14|36.8", "2026-12-13|37.2", "2026-12-12|36.5"},
                                         hist.grdHistory.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & "|" & r.Cells(1).Value).ToArray())
                            hist.Close()
                        Finally
                            frm.Close()
                        End Try
                    End Using
                End Sub)
    End Sub

    ' The user's own setting drops the weight column; it stays away after the list is reopened.
    <Fact>
    Public Sub UserSetting_DroppedColumnStaysHiddenAfterReopening()
        Setup()
        Sta.Run(Sub()
                    ' If True Then only gives the statements a block, and frm is reused for the
                    ' reopened form.
                    If True Then
                        Dim frm = Open()
                        Search(frm, #2026-12-14#)
                        Assert.NotNull(Cell(frm, "M2500001", "바이탈|체중"))
                        ' The dialog handler is set up before btnUserSetting shows it, and done()
                        ' is called after the click, before the next search.
                        Dim done = OnShown(Of welneLor.frmPatientInfo_UserSetting)(
                            Sub(f)
                                ' Selecting the 체중 name cell makes btnDelete remove that item;
                                ' btnSave then stores the user's setting.
                                f.grdItems.CurrentCell = f.grdItems.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "체중").Cells(1)
                                f.btnDelete.PerformClick()
                                f.btnSave.PerformClick()
                            End Sub)
                        frm.btnUserSetting.PerformClick()
                        done()
                        Search(frm, #2026-12-14#)
                        Assert.Null(Cell(frm, "M2500001", "바이탈|체중"))
                        frm.Close()

                        ' A fresh list must also lack the weight, so the setting was stored and
                        ' not only applied to the open form.
                        frm = Open()
                        Search(frm, #2026-12-14#)
                        Assert.Null(Cell(frm, "M2500001", "바이탈|체중"))
                        Assert.NotNull(Cell(frm, "M2500001", "바이탈|체온"))
                        frm.Close()
                    End If
                End Sub)
    End Sub
End Class
