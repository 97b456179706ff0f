Imports System.Reflection
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports welneLor

''' <summary>The central form library: a hospital form goes up to the library, is listed
''' and previewed there, comes back down under a new code with its attribute, a second download
''' under a code that exists is refused, and a library class is added and deleted.</summary>
Public Class ServerEMRLibraryTests
    ''' <summary>
    ''' Every name starts with L18, so Cleanup's patterns match only this test's rows in the
    ''' hospital tables and the library.
    ''' </summary>
    Private Const FormCode As String = "L180000001"
    Private Const FormName As String = "L18경과기록"
    Private Const AttrName As String = "L18혈압"
    Private Const LClass As String = "L18대분류"
    Private Const MClass As String = "L18중분류"

    <Fact>
    Public Sub Library_UploadListPreviewDownloadAndClasses()
        Sta.Run(
            Sub()
                Db.Open()
                ' Cleanup runs before anything else, so rows left by an earlier failed run cannot
                ' trigger the duplicate messages checked below.
                Cleanup()
                MakeHospitalForm(FormCode, FormName, AttrName)
                ' Two library forms in different large classes but the same middle class 공통 set up
                ' the case checked next.
                Library($"INSERT INTO svmrform (mrf_formname, mrf_lclass, mrf_mclass) VALUES ('{FormName}가', 'L18가', '공통'), ('{FormName}나', 'L18나', '공통')")
                Dim libForm As FrmServerEMRForm = Nothing
                Dim seen As New List(Of String)
                Try
                    Dim viewer As New clsEMRNewViewer
                    viewer.ServerEMRFormEdit(New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "admin"})
                    ' ServerEMRFormEdit only shows the library screen, so the single open
                    ' FrmServerEMRForm is taken.
                    libForm = Application.OpenForms.OfType(Of FrmServerEMRForm)().Single()
                    ' Two large classes whose forms share a middle class each get that middle header.
                    With libForm.sprServerlist.Sheets(0)
                        ' The middle-class cell of the 나 form is tagged with its large and middle
                        ' class joined (L18나 + 공통), so the same middle name under two large
                        ' classes stays apart.
                        Assert.Equal("L18나공통", .Cells(FindRow(libForm.sprServerlist.Sheets(0), "서식명칭", FormName & "나"), .Columns("중분류").Index).Tag)
                    End With

                    ' 서버서식 분류: a large class with a medium class under it.
                    OnModal(Of FrmServerEMRBases)(Sub() libForm.cmdServerBunryu.PerformClick(),
                        Sub(f)
                            ' Saving both names creates the large class with the medium class
                            ' under it; the tree keys its nodes by name.
                            f.cmbL.Text = LClass : f.cmbM.Text = MClass
                            f.btnSave.PerformClick()
                            Assert.NotNull(f.tv.Nodes(LClass).Nodes(MClass))
                        End Sub)
                    ' The large class now has two svmrfbase rows, and the delete at the end must
                    ' remove both of them.
                    Assert.Equal(2, Library($"SELECT 1 FROM svmrfbase WHERE mrf_lclass = '{LClass}'").Rows.Count)

                    ' 병원서식 올리기: the hospital form, put in that class, goes up with its attribute.
                    Library($"INSERT INTO svmrform (mrf_formname) VALUES ('{FormName}')")
                    ' An unclassified form with the same name is already in the library. The first
                    ' upload still succeeds because its class differs, and it is this row that the
                    ' delete below removes.
                    OnModal(Of FrmServerEMRUpload)(Sub() libForm.cmdServerLoad.PerformClick(),
                        Sub(f)
                            Using ui As New Ui
                                Dim row = FindRow(f.sprLocalList.Sheets(0), "서식코드", FormCode)
                                ' Double-clicking the hospital form's row puts it on row 0 of the
                                ' upload list, where its classes are then set.
                                Raise(f.sprLocalList, "CellDoubleClick", New CellClickEventArgs(f.sprLocalList.GetRootWorkbook(), row, 1, 0, 0, MouseButtons.Left, False, False))
                                With f.sprUploadlist.Sheets(0)
                                    .Cells(0, .Columns("대분류").Index).Value = LClass
                                    .Cells(0, .Columns("중분류").Index).Value = MClass
                                End With
                                f.cmdUpload.PerformClick()
                                ' The messages are copied out because ui ends with this dialog,
                                ' and the success message is checked only after the dialog is
                                ' closed.
                                seen.AddRange(ui.Seen)
                                ' The same name in the same class again is refused before anything is sent.
                                Raise(f.sprLocalList, "CellDoubleClick", New CellClickEventArgs(f.sprLocalList.GetRootWorkbook(), row, 1, 0, 0, MouseButtons.Left, False, False))
                                With f.sprUploadlist.Sheets(0)
                                    .Cells(0, .Columns("대분류").Index).Value = LClass
                                    .Cells(0, .Columns("중분류").Index).Value = MClass
                                End With
                                ' Clearing Seen first makes the check show that the refusal is the
                                ' only message, so nothing was uploaded.
                                ui.Seen.Clear()
                                f.cmdUpload.PerformClick()
                                Assert.Equal({"서버에 동일한 분류로 서식이름이 (" & FormName & ")인 서식이 있습니다. 이름을 변경해주세요."}, ui.Seen)
                                ' Deleting the unclassified form of that name leaves the classified one.
                                ui.Answer = DialogResult.Yes
                                ' FindRow returns the first row with the name. With Answer Yes the
                                ' confirmation is accepted, and the check after it shows that the
                                ' unclassified row is the one deleted.
                                f.sprServerlist.Sheets(0).SetActiveCell(FindRow(f.sprServerlist.Sheets(0), "서식명칭", FormName), 0)
                                f.cmdDelete.PerformClick()
                                Assert.Equal(0, Library($"SELECT 1 FROM svmrform WHERE mrf_formname = '{FormName}' AND mrf_lclass = ''").Rows.Count)
                            End Using
                        End Sub)
                    Assert.Contains("서식이 정상적으로 업로드되었습니다.", seen)
                    Assert.Equal(1, Library($"SELECT 1 FROM svmrform WHERE mrf_formname = '{FormName}' AND mrf_lclass = '{LClass}' AND mrf_mclass = '{MClass}'").Rows.Count)
                    ' The upload also copies the attribute into svmrattr with its type.
                    Assert.Equal("TEXT", Library($"SELECT mra_type FROM svmrattr WHERE mra_name = '{AttrName}'").Rows(0)(0))

                    ' The library lists it under its class; a double click shows it in the editor.
                    Dim listRow = FindRow(libForm.sprServerlist.Sheets(0), "서식명칭", FormName)
                    Assert.Equal(LClass, libForm.sprServerlist.Sheets(0).GetText(listRow, libForm.sprServerlist.Sheets(0).Columns("LClass").Index))
                    ' A double click in column 3 loads the form into UserFormMake; cell (0,0) of
                    ' its first spread holds the title that MakeHospitalForm wrote.
                    Raise(libForm.sprServerlist, "CellDoubleClick", New CellClickEventArgs(libForm.sprServerlist.GetRootWorkbook(), listRow, 3, 0, 0, MouseButtons.Left, False, False))
                    Assert.Equal("L18 제목", libForm.UserFormMake.Controls.OfType(Of FpSpread)().First().ActiveSheet.GetText(0, 0))
                    Assert.Equal(LClass, libForm.cmbLClass.Text)

                    ' 서식 분류 이동 onto its own name and class, confirmed: the form stays.
                    libForm.sprServerlist.Sheets(0).SetActiveCell(listRow, 3)
                    ' A move onto the form's own name and class meets the existing form and asks
                    ' to overwrite; after Yes, exactly one copy is left.
                    libForm.tsmListMove.PerformClick()
                    Using ui As New Ui With {.Answer = DialogResult.Yes}
                        libForm.cmdMove.PerformClick()
                        Assert.Equal({"기존 분류에 " & FormName & " 서식이 있습니다. 덮어쓰겠습니까?"}, ui.Seen)
                    End Using
                    Assert.Equal(1, Library($"SELECT 1 FROM svmrform WHERE mrf_formname = '{FormName}' AND mrf_lclass = '{LClass}' AND mrf_mclass = '{MClass}'").Rows.Count)

                    ' A hospital without the attribute: the download brings form and attribute.
                    My_EXECUTE(myCon, $"DELETE FROM mrattr WHERE mra_name = '{AttrName}'", "emr")
                    Dim newCode As String = ""
                    OnModal(Of FrmServerEMRDownload)(Sub() libForm.cmdServerSave.PerformClick(),
                        Sub(f)
                            Using ui As New Ui
                                Dim sv = f.sprServerlist.Sheets(0)
                                Dim row = FindRow(sv, "서식명칭", FormName)
                                ' 미리보기 shows the library form.
                                Raise(f.sprServerlist, "CellClick", New CellClickEventArgs(f.sprServerlist.GetRootWorkbook(), row, sv.Columns("미리보기").Index, 0, 0, MouseButtons.Left, False, False))
                                Assert.Equal("L18 제목", f.sprList.ActiveSheet.GetText(0, 0))
                                ' Double-clicking puts the form on the download list. The code it
                                ' proposes is kept as newCode before the name is changed to end in
                                ' 2.
                                Raise(f.sprServerlist, "CellDoubleClick", New CellClickEventArgs(f.sprServerlist.GetRootWorkbook(), row, 1, 0, 0, MouseButtons.Left, False, False))
                                With f.sprDownloadlist.Sheets(0)
                                    newCode = .GetText(0, .Columns("서식코드").Index)
                                    .Cells(0, .Columns("서식명칭").Index).Value = FormName & "2"
                                End With
                                f.cmdDownload.PerformClick()
                                Assert.Contains("서식이 정상적으로 다운로드 되었습니다.", ui.Seen)

                                ' The same code again is refused with the code's message.
                                ui.Seen.Clear()
                                ' The second download reuses newCode, which now exists, under a
                                ' name ending in 3. It is refused with the code's message, and no
                                ' form of that name is saved.
                                Raise(f.sprServerlist, "CellDoubleClick", New CellClickEventArgs(f.sprServerlist.GetRootWorkbook(), row, 1, 0, 0, MouseButtons.Left, False, False))
                                With f.sprDownloadlist.Sheets(0)
                                    .Cells(0, .Columns("서식코드").Index).Value = newCode
                                    .Cells(0, .Columns("서식명칭").Index).Value = FormName & "3"
                                End With
                                f.cmdDownload.PerformClick()
                                Assert.Contains("병원DB에 동일한 서식코드의 서식이(" & newCode & ") 있습니다. 중복되지 않는 코드로 입력해주세요.", ui.Seen)
                            End Using
                        End Sub)
                    Dim got = Db.Rows($"SELECT mrf_name, mrf_file, mrf_etc3, mrf_xml FROM mrform WHERE mrf_code = '{newCode}'", "emr")
                    Assert.Equal(FormName & "2", got.Rows(0)("mrf_name"))
                    ' The stored XML carries the new code prefixed with F.
                    Assert.Contains("F" & newCode, CStr(got.Rows(0)("mrf_xml")))
                    Assert.Equal(0, Db.Rows($"SELECT 1 FROM mrform WHERE mrf_name = '{FormName}3'", "emr").Rows.Count)
                    Assert.Equal(1, Db.Rows($"SELECT 1 FROM mrattr WHERE mra_name = '{AttrName}' AND mra_type = 'TEXT'", "emr").Rows.Count)

                    ' The class is deleted again.
                    OnModal(Of FrmServerEMRBases)(Sub() libForm.cmdServerBunryu.PerformClick(),
                        Sub(f)
                            Using ui As New Ui With {.Answer = DialogResult.Yes}
                                ' Deleting the large class, once confirmed, removes its node and
                                ' both of its svmrfbase rows, including the medium class.
                                f.tv.SelectedNode = f.tv.Nodes(LClass)
                                f.btnDelete.PerformClick()
                            End Using
                            Assert.Null(f.tv.Nodes(LClass))
                        End Sub)
                    Assert.Equal(0, Library($"SELECT 1 FROM svmrfbase WHERE mrf_lclass = '{LClass}'").Rows.Count)
                Finally
                    ' The library screen is closed in Finally, so a failure does not leave it
                    ' open.
                    If libForm IsNot Nothing Then libForm.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' Hospital forms and library forms are matched by name prefix, attributes by exact name and
    ''' classes by the large class, so a rerun starts without this test's rows.
    ''' </summary>
    Private Shared Sub Cleanup()
        My_EXECUTE(myCon, $"DELETE FROM mrform WHERE mrf_name LIKE '{FormName}%'", "emr")
        My_EXECUTE(myCon, $"DELETE FROM mrattr WHERE mra_name = '{AttrName}'", "emr")
        Library($"DELETE FROM svmrform WHERE mrf_formname LIKE '{FormName}%'")
        Library($"DELETE FROM svmrattr WHERE mra_name = '{AttrName}'")
        Library($"DELETE FROM svmrfbase WHERE mrf_lclass = '{LClass}'")
    End Sub

    ''' <summary>Runs a statement on the library through the module's own connection to it.</summary>
    Private Shared Function Library(sql As String) As DataTable
        Dim svCon As MySqlConnection = Nothing
        ' ServerConnectMariaDB fills svCon by reference and returns Y when it connects; each call
        ' opens its own connection, and Using closes it after the statement.
        Assert.Equal("Y", modEMRNewViewer.ServerConnectMariaDB(svCon))
        Using svCon
            Return My_SELECT(svCon, sql, "svemrform")
        End Using
    End Function

    ''' <summary>Makes a hospital form in the designer (clsEMRNewViewer.EMRFormEdit): code, name, a
    ''' title cell and one attribute on it, saved with 저장. The attribute's definition is the one the
    ''' attribute screen keeps in mrattr.</summary>
    Friend Shared Sub MakeHospitalForm(code As String, name As String, attr As String)
        ' The attribute is written under the fixed code 0000018001, and REPLACE overwrites a row
        ' with the same key, so reruns keep one definition.
        Using cmd As New MySqlCommand("REPLACE INTO emr.mrattr (mra_code, mra_name, mra_mrdname, mra_type, mra_length) VALUES (@c, @n, 'L18', 'TEXT', 20)", myCon)
            cmd.Parameters.AddWithValue("@c", "0000018001") : cmd.Parameters.AddWithValue("@n", attr)
            cmd.ExecuteNonQuery()
        End Using
        Using ui As New Ui
            Dim viewer As New clsEMRNewViewer
            viewer.EMRFormEdit(WSREC, WKSREC, myCon, New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "admin"})
            Dim designer = Application.OpenForms.OfType(Of FrmEMRFormMake)().Single()
            Try
                designer.txtMRFCode.Text = code
                designer.txtMRFName.Text = name
                With designer.sprForm.ActiveSheet
                    .RowCount = 3 : .ColumnCount = 3
                    .Cells(0, 0).Value = "L18 제목"
                End With
                With designer.sprAttribute.ActiveSheet
                    ' Row 0 of the attribute grid gets, in columns 0 to 5, the name, TEXT twice, 1
                    ' twice and 20, the same type and length as the mrattr row.
                    For Each c In {(0, attr), (1, "TEXT"), (2, "TEXT"), (3, "1"), (4, "1"), (5, "20")}
                        .Cells(0, c.Item1).Value = c.Item2
                    Next
                End With
                designer.cmdSave.PerformClick()
            Finally
                designer.Close()
            End Try
        End Using
        ' The save is confirmed by a mrform row with the code whose XML mentions the attribute
        ' name.
        Assert.Equal(1, Db.Rows($"SELECT 1 FROM mrform WHERE mrf_code = '{code}' AND mrf_xml LIKE '%{attr}%'", "emr").Rows.Count)
    End Sub

    ''' <summary>Opens a dialog through <paramref name="open"/> (the screen's ShowDialog) and, once
    ''' it shows, runs <paramref name="body"/> on it and closes it.</summary>
    Private Shared Sub OnModal(Of T As Form)(open As Action, body As Action(Of T))
        Dim failure As Exception = Nothing
        ' open() does not return while the dialog is shown modally, so body runs from a timer tick
        ' on the same thread. Every 50 ms the tick looks for a visible T, and closing that form
        ' lets open() return.
        Using tm As New Timer With {.Interval = 50}
            AddHandler tm.Tick,
                Sub()
                    Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                    ' Until the dialog is visible the tick does nothing, and the timer keeps
                    ' firing.
                    If f Is Nothing Then Return
                    ' The timer is stopped before body runs, so a later tick cannot start body a
                    ' second time while body shows its own message boxes.
                    tm.Stop()
                    Try
                        body(f)
                    Catch ex As Exception
                        ' A failure in body is kept, so the dialog is still closed and the failure
                        ' is thrown again once open() has returned.
                        failure = ex
                    End Try
                    f.Close()
                End Sub
            tm.Start()
            open()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Raises a spread event as the spread raises it on a user's click.</summary>
    Friend Shared Sub Raise(spr As FpSpread, name As String, e As EventArgs)
        ' The handlers are read from the spread's private field named after the event with Event
        ' appended, and invoked with the given arguments. When no handler is attached the field is
        ' Nothing and nothing is raised.
        Dim d = CType(GetType(FpSpread).GetField(name & "Event", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(spr), [Delegate])
        d?.DynamicInvoke(spr, e)
    End Sub

    ''' <summary>
    ''' FindRow returns the first row whose text in the named column equals text. Throwing instead
    ''' of returning -1 makes a missing row fail at the lookup, with the text in the message.
    ''' </summary>
    Private Shared Function FindRow(sv As SheetView, column As String, text As String) As Integer
        For r = 0 To sv.RowCount - 1
            If sv.GetText(r, sv.Columns(column).Index) = text Then Return r
        Next
        Throw New Exception(text & " is not listed")
    End Function
End Class
