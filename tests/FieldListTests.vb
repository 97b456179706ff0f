Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

''' <summary>Plain parameterised statements for the test data of helper M's screens (values @p0, @p1 …).</summary>
Friend Module MData
    Public Sub Exec(sql As String, ParamArray values() As Object)
        Db.Open()
        Using cmd As New MySqlCommand(sql, myCon)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>An in-patient admitted on ibYmd and still in hospital (it + ich rows).</summary>
    Public Sub InPatient(chart As String, name As String, ibYmd As String, Optional teYmd As String = "")
        ' An empty teYmd means no discharge day, so the patient counts as still in hospital.
        Exec("INSERT INTO hospital.it(it_chart,it_suname,it_sex,it_birthday,it_jinchal,it_ibymd,it_teymd,it_bscode) VALUES(@p0,@p1,'M','19600101','01',@p2,@p3,'1010')", chart, name, ibYmd, teYmd)
        ' Builds the ich row from the it row just inserted: it looks up it_auto by chart and
        ' copies it_ibymd as ch_startymd.
        Exec("INSERT INTO hospital.ich(ch_itauto,ch_saup,ch_yuhyung,ch_startymd,ch_endymd,ch_jabo) SELECT it_auto,'01','11',it_ibymd,'','0' FROM hospital.it WHERE it_chart=@p0", chart)
    End Sub

    Public Sub DropPatients(chartPrefix As String)
        ' The ich rows go first because they are found only through the join on it_auto; deleting
        ' the it rows first would leave them unmatched.
        Exec("DELETE ich FROM hospital.ich ich JOIN hospital.it it ON ch_itauto=it_auto WHERE it_chart LIKE @p0", chartPrefix & "%")
        Exec("DELETE FROM hospital.it WHERE it_chart LIKE @p0", chartPrefix & "%")
    End Sub

    Public Function OpenForm(Of T As Form)() As T
        ' Gives Nothing when no form of type T is open, and the first one when several are.
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>Raises a spread's cell event (CellClick, CellDoubleClick) as a user's click on that cell would.</summary>
    Public Sub RaiseCell(spr As FarPoint.Win.Spread.FpSpread, eventName As String, row As Integer, col As Integer, Optional button As MouseButtons = MouseButtons.Left)
        ' Reads the spread's non-public "<eventName>Event" field, which holds the event's
        ' delegate; this is Nothing unless a handler is attached.
        Dim d = CType(GetType(FarPoint.Win.Spread.FpSpread).GetField(eventName & "Event", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(spr), [Delegate])
        ' The arguments carry no view and a zero position; only row, column and button say which
        ' cell was clicked.
        d.DynamicInvoke(spr, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, col, 0, 0, button, False, False))
    End Sub

    ''' <summary>Runs body on a form of type T once it is shown (a modal dialog while its caller waits),
    ''' then closes the form if the body left it open; the body's failure is thrown by the returned action.</summary>
    Public Function OnShown(Of T As Form)(body As Action(Of T)) As Action
        Dim failure As Exception = Nothing
        ' Polls every 100 ms on the calling thread, so body can run while a modal ShowDialog is
        ' blocking the caller.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f = OpenForm(Of T)()
                                If f Is Nothing OrElse Not f.Visible Then Return
                                ' The timer is disposed before body runs, so a body that pumps
                                ' messages cannot start itself a second time.
                                tm.Dispose()
                                Try
                                    body(f)
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    ' Closing the form lets the caller's ShowDialog return, even
                                    ' after body fails.
                                    If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                End Try
                            End Sub
        tm.Start()
        ' The caller runs this after the blocking call returns; it rethrows body's exception on
        ' the test's own code path.
        Return Sub()
                   tm.Dispose()
                   If failure IsNot Nothing Then Throw failure
               End Sub
    End Function
End Module

Public Class FieldListTests
    ' Two in-patients, a field group of two fields with values saved for one of them: the list
    ' shows both, each value under its own field column, and another day shows that day's patients.
    <Fact>
    Public Sub EMRFieldList_ShowsInPatientsWithTheirLastFieldValues()
        DropPatients("M19")
        ' The three admissions fall on 12-01, 12-10 and 12-20, so on 20261214 only the first two
        ' are in hospital.
        InPatient("M1900001", "김필드", "20261201")
        InPatient("M1900002", "이필드", "20261210")
        InPatient("M1900003", "박필드", "20261220")
        Exec("DELETE FROM emr.mrform WHERE mrf_code='M19'")
        Exec("INSERT INTO emr.mrform(mrf_code,mrf_name,mrf_essentiality) VALUES('M19','필수M','1')")
        Exec("DELETE FROM emr.emrusersform WHERE euf_user='userM19'")
        Exec("INSERT INTO emr.emrusersform(euf_user,euf_seq,euf_mrfcode,euf_mrfname) VALUES('userM19',1,'M19','필수M')")
        Exec("DELETE FROM emr.emrfield WHERE ef_gubun='M19G'")
        ' The dup-0 row names the group, and rows 1 and 2 are its fields; 수축기 gets range 140:300
        ' with red stored as its ARGB number, so its saved 150 should show in red.
        Exec("INSERT INTO emr.emrfield(ef_index,ef_gubun,ef_dup,ef_fieldname,ef_range1,ef_rgb1) VALUES(0,'M19G',0,'활력M','',''),(1,'M19G',1,'수축기','140:300',@p0),(1,'M19G',2,'이완기','','')", Color.Red.ToArgb().ToString())
        Exec("DELETE FROM emr.emrfieldlist WHERE efl_chart LIKE 'M19%'")
        ' The values are positional: chart, group, day, an empty column, field name, value.
        Exec("INSERT INTO emr.emrfieldlist VALUES('M1900001','M19G','20261210','','수축기','150'),('M1900001','M19G','20261210','','이완기','85')")

        Sta.Run(Sub()
                    Using ui As New Ui
                        Call New welneLor.clsEMRNewViewer().EMRFieldList(New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "userM19"}, "20261214")
                        Dim frm = OpenForm(Of welneLor.FrmEMRFieldList)()
                        Try
                            Dim sh = frm.sprField.Sheets(0)
                            ' A column's Tag is the group code plus the field name, for example
                            ' "M19G수축기"; First throws if no such column exists, which fails the
                            ' test.
                            Dim col = Function(tag As String) Enumerable.Range(0, sh.ColumnCount).First(Function(c) CStr(sh.Columns(c).Tag) = tag)
                            ' DefaultIfEmpty makes a missing chart give -1 instead of throwing.
                            Dim rowOf = Function(chart As String) Enumerable.Range(0, sh.RowCount).Where(Function(r) CStr(sh.Cells(r, sh.Columns("차트번호").Index).Value) = chart).DefaultIfEmpty(-1).First()
                            Dim r1 = rowOf("M1900001"), r2 = rowOf("M1900002")
                            Assert.True(r1 >= 0 AndAlso r2 >= 0)
                            Assert.Equal(-1, rowOf("M1900003"))
                            Assert.Equal("150", CStr(sh.Cells(r1, col("M19G수축기")).Value))
                            Assert.Equal(Color.Red.ToArgb(), sh.Cells(r1, col("M19G수축기")).ForeColor.ToArgb())
                            Assert.Equal("85", CStr(sh.Cells(r1, col("M19G이완기")).Value))
                            Assert.Equal("2026-12-10", CStr(sh.Cells(r1, col("M19G활력M작성일")).Value))
                            ' Appending "" turns a Nothing value into "", so an empty cell
                            ' compares equal.
                            Assert.Equal("", CStr(sh.Cells(r2, col("M19G수축기")).Value & ""))

                            frm.dtpYmd.Value = #2026-12-20#
                            ' Pumping lets the date change reach the form's handlers, which reload
                            ' the list for 12-20.
                            Ui.Pump()
                            Assert.True(rowOf("M1900003") >= 0)
                        Finally
                            ' Closing in Finally keeps a failed assertion from leaving the form
                            ' open for later tests.
                            frm.Close()
                        End Try
                    End Using
                End Sub)
    End Sub
End Class
