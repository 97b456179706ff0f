Imports System.IO
Imports System.Reflection
Imports System.Xml
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>The charting screen (clsEMRNewViewer.EMRFormSave → FrmEMRHtml), a saved record loaded into the
''' caller's spread (EMRFormLoadFromAuto) and the promise texts (MRSoApp → FrmEMRSo).</summary>
Public Class ChartingTests
    Public Const FormCode As String = "I13FORM"
    Public Const FormName As String = "I13 경과기록"
    Public Const Chart As String = "I1300001"
    Public Const UserId As String = "tI13"
    Public Const Ymd As String = "20261201"

    ''' <summary>A form template stored the way the designer's FormSave stores it: the sheet saved with the
    ''' spread's Save and compressed into mrf_file (etc3 "2"), the attributes' XML in mrf_xml as XmlPropertySave
    ''' writes it (root "F"+code, one element a cell: text area, check, combo, text, image); the user may write it
    ''' (authnew) and has it among his forms (emrusersform).</summary>
    Public Shared Sub MakeTemplate()
        Db.Open()
        Dim temp = Path.Combine(Path.GetTempPath(), "I13tpl")
        Directory.CreateDirectory(temp)
        Dim ss = Path.Combine(temp, "F" & FormCode & ".ss7")
        Using spr As New FpSpread
            spr.Sheets.Count = 1
            With spr.ActiveSheet
                .RowCount = 5 : .ColumnCount = 2
                .Columns(0).Width = 120 : .Columns(1).Width = 260
                .Cells(0, 0).Value = "증상"
                .Cells(0, 1).CellType = New TextCellType With {.Multiline = True, .WordWrap = True}
                .Cells(1, 0).Value = "발열"
                .Cells(1, 1).CellType = New CheckBoxCellType
                .Cells(2, 0).Value = "통증정도"
                .Cells(2, 1).CellType = New ComboBoxCellType With {.Items = {"상", "중", "하"}}
                .Cells(3, 0).Value = "차트번호"
                .Cells(4, 0).Value = "서명"
                .Rows(4).Height = 40
                .Cells(4, 1).CellType = New ImageCellType
            End With
            spr.Save(ss, False)
        End Using
        Dim doc As New XmlDocument
        doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
        Dim root = doc.CreateElement("F" & FormCode)
        doc.AppendChild(root)
        For Each a In {({"I13증상", "TEXTAREA", "0"}), ({"발열", "CHECK", "1"}), ({"통증정도", "COMBO", "2"}), ({"차트번호", "TEXT", "3"}), ({"작성자서명", "IMAGE", "4"})}
            Dim el = doc.CreateElement(a(0))
            root.AppendChild(el)
            For Each kv In {({"Name", a(0)}), ({"Type", a(1)}), ({"InputType", a(1)}), ({"Row", a(2)}), ({"Col", "1"}), ({"Size", "0"}), ({"Value", ""})}
                EMRFormData.InsertAttribute(doc, el, kv(0), kv(1))
            Next
        Next
        Dim sql = "REPLACE INTO mrform (mrf_code, mrf_name, mrf_formname, mrf_kind, mrf_deficiency, mrf_symd, mrf_eymd, mrf_file, mrf_xml, mrf_etc3, mrf_etc7) " &
                  "VALUES (@c, @n, @n, '경과', '1', '20000101', '99991231', @f, @x, '2', '경과미완료')"
        Exec("emr", sql, "@c", FormCode, "@n", FormName, "@f", CompressByte(ss), "@x", doc.OuterXml)
        ' The deficiency item the designer's incomplete-field panel stores: the symptom cell.
        EmrFieldModel.SaveRowColOfIncomplete(FormCode, New Dictionary(Of String, Tuple(Of Integer, Integer)) From {{"증상", Tuple.Create(0, 1)}})
        Exec("emr", "REPLACE INTO emrusersform (euf_user, euf_seq, euf_mrfcode, euf_mrfname) VALUES (@u, 1, @c, @n)", "@u", UserId, "@c", FormCode, "@n", FormName)
        ' The text area's attribute (as the attribute screen stores it) with its tool buttons.
        Exec("emr", "REPLACE INTO mrattr (mra_code, mra_name, mra_type, mra_multiline) VALUES ('0000013001', 'I13증상', 'TEXTAREA', '1')")
        Exec("emr", "REPLACE INTO mrattrsitem (mrai_code, mrai_sequence, mrai_item) VALUES ('0000013001', 1, '약속코드조회'), ('0000013001', 2, '약속코드등록')")
        Exec(WSREC.DBDir, "REPLACE INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES (@c, '김환자', 'M', '19860301')", "@c", Chart)
        Exec(WSREC.DBDir, "REPLACE INTO member (user_id, user_name, user_part) VALUES (@u, '이간호', '1')", "@u", UserId)
        Exec(WSREC.DBDir, "REPLACE INTO authnew (auth_index, auth_user, auth_procode, auth_promyung, auth_select, auth_insert, auth_update, auth_delete, auth_print) " &
                          "VALUES ('1', @u, 'EMR02', '서식등록', '1', '1', '1', '1', '1')", "@u", UserId)
    End Sub

    Public Shared Sub Exec(database As String, sql As String, ParamArray prms As Object())
        Db.Open()
        myCon.ChangeDatabase(database)
        Using cmd As New MySqlCommand(sql, myCon)
            For i = 0 To prms.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(prms(i)), prms(i + 1))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Sub ClearRecords()
        Db.Open()
        For Each r As DataRow In Db.Rows("SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr").Rows
            My_EXECUTE(myCon, "DELETE FROM emrf" & FormCode & " WHERE emrf_ecfauto = " & CLng(r(0)), "emr")
        Next
        My_EXECUTE(myCon, "DELETE FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr")
        My_EXECUTE(myCon, "DELETE FROM incompletedtli WHERE idl_dulauto IN (SELECT idu_auto FROM incompletedtul WHERE idu_chart = '" & Chart & "')", "emr")
        My_EXECUTE(myCon, "DELETE FROM incompletedtul WHERE idu_chart = '" & Chart & "'", "emr")
    End Sub

    Private Shared ReadOnly Property User As userRecord
        Get
            Return New userRecord With {.ID = UserId, .Name = "이간호", .Part = "1"}
        End Get
    End Property

    ''' <summary>Opens the charting screen as the host does for the test's patient (and form, when given).</summary>
    Private Shared Function OpenCharting(Optional code As String = "") As welneLor.FrmEMRHtml
        Call New welneLor.clsEMRNewViewer().EMRFormSave(WSREC, WKSREC, myCon, "1", "2", Chart, "1", "IM", Ymd, "김환자", "M", "40", "0", "", "", User, code, If(code = "", "", FormName))
        Ui.Pump(300)
        Return Application.OpenForms.OfType(Of welneLor.FrmEMRHtml)().Single()
    End Function

    ''' <summary>Raises a spread's cell event as the user's click on that cell would.</summary>
    Public Shared Sub RaiseCellEvent(spr As FpSpread, eventName As String, row As Integer, col As Integer)
        Dim d = CType(GetType(FpSpread).GetField(eventName & "Event", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(spr), [Delegate])
        d.DynamicInvoke(spr, New CellClickEventArgs(Nothing, row, col, 0, 0, MouseButtons.Left, False, False))
    End Sub

    ''' <summary>The charting screen's form sheet (the one a load has put there).</summary>
    Private Shared Function Cells(f As welneLor.FrmEMRHtml) As SheetView
        Return f.sprForm.ActiveSheet
    End Function

    ' A designed form is loaded for one patient, three cells of different types are filled and saved;
    ' the list shows it; reopened, the record reloads with its values; changed and saved again it stays one
    ' record; it is deleted; saving with no form loaded is refused.
    <Fact>
    Public Sub EMRFormSave_WritesReloadsChangesAndDeletesARecord()
        ClearRecords()
        Sta.Run(Sub()
                    MakeTemplate()
                    Using ui As New Ui With {.Answer = DialogResult.Yes}
                        Dim scr = OpenCharting(FormCode)
                        Assert.Equal(Chart, Cells(scr).GetText(3, 1))
                        Cells(scr).Cells(0, 1).Value = "두통"
                        Cells(scr).Cells(1, 1).Value = True
                        Cells(scr).Cells(2, 1).Value = "중"
                        scr.cmdSave.PerformClick()
                        Dim rows = Db.Rows("SELECT ecf_auto, ecf_mrfcode, ecf_username FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr")
                        Assert.Equal(1, rows.Rows.Count)
                        Assert.Equal(UserId, rows.Rows(0)("ecf_username"))
                        Assert.Equal("두통", Db.Rows("SELECT idl_text FROM incompletedtli JOIN incompletedtul ON idl_dulauto = idu_auto WHERE idu_chart = '" & Chart & "' AND idl_kind = '증상'", "emr").Rows(0)(0))
                        Dim list = scr.sprList.ActiveSheet
                        Dim listRow = Enumerable.Range(0, list.RowCount).Single(Function(r) list.GetText(r, 3) = FormCode)
                        scr.Close()
                        Ui.Pump()

                        scr = OpenCharting()
                        RaiseCellEvent(scr.sprList, "CellDoubleClick", listRow, 1)
                        Assert.Equal("두통", Cells(scr).GetText(0, 1))
                        Assert.Equal(True, Cells(scr).Cells(1, 1).Value)
                        Assert.Equal("중", Cells(scr).GetText(2, 1))
                        Cells(scr).Cells(0, 1).Value = "복통"
                        scr.cmdSave.PerformClick()
                        rows = Db.Rows("SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr")
                        Assert.Equal(1, rows.Rows.Count)
                        RaiseCellEvent(scr.sprList, "CellDoubleClick", listRow, 1)
                        Assert.Equal("복통", Cells(scr).GetText(0, 1))

                        ' Deleting needs the user's delete permission.
                        Exec(WSREC.DBDir, "UPDATE authnew SET auth_delete = '0' WHERE auth_user = @u", "@u", UserId)
                        scr.cmdDelete.PerformClick()
                        Assert.Contains(ui.Seen, Function(t) t.Contains("권한"))
                        Assert.Equal(1, Db.Rows("SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr").Rows.Count)
                        Exec(WSREC.DBDir, "UPDATE authnew SET auth_delete = '1' WHERE auth_user = @u", "@u", UserId)
                        scr.cmdDelete.PerformClick()
                        Assert.Equal(0, Db.Rows("SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr").Rows.Count)
                        Assert.Equal(0, Db.Rows("SELECT idu_auto FROM incompletedtul WHERE idu_chart = '" & Chart & "'", "emr").Rows.Count)
                        Assert.Equal(0, Db.Rows("SELECT emrf_ecfauto FROM emrf" & FormCode & " WHERE emrf_ecfauto = " & CLng(rows.Rows(0)(0)), "emr").Rows.Count)

                        ui.Seen.Clear()
                        scr.cmdSave.PerformClick()
                        Assert.Contains("서식을 먼저 불러와야합니다.", ui.Seen)
                        scr.Close()
                    End Using
                End Sub)
    End Sub

    ' A record written on the charting screen is loaded with its form and values into the caller's
    ' spread; an unknown number answers False.
    <Fact>
    Public Sub EMRFormLoadFromAuto_FillsTheCallersSheetWithTheSavedRecord()
        ClearRecords()
        Sta.Run(Sub()
                    MakeTemplate()
                    Using ui As New Ui
                        Dim scr = OpenCharting(FormCode)
                        Cells(scr).Cells(0, 1).Value = "두통"
                        Cells(scr).Cells(1, 1).Value = True
                        Cells(scr).Cells(2, 1).Value = "중"
                        scr.cmdSave.PerformClick()
                        scr.Close()
                        Dim auto = CDbl(Db.Rows("SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr").Rows(0)(0))
                        Dim viewer As New welneLor.clsEMRNewViewer
                        Using spr As New FpSpread
                            spr.Sheets.Count = 1
                            Assert.True(viewer.EMRFormLoadFromAuto(WSREC, WKSREC, myCon, auto, 1, spr, 0, UserId))
                            Dim sheet = spr.Sheets(0)
                            Assert.Equal("증상", sheet.GetText(0, 0))
                            Assert.Equal("두통", sheet.GetText(0, 1))
                            Assert.Equal(True, sheet.Cells(1, 1).Value)
                            Assert.Equal("중", sheet.GetText(2, 1))
                            Assert.IsType(Of ComboBoxCellType)(sheet.Cells(2, 1).CellType)
                            Assert.False(viewer.EMRFormLoadFromAuto(WSREC, WKSREC, myCon, 987654321, 1, spr, 0, UserId))
                        End Using
                    End Using
                End Sub)
        ClearRecords()
    End Sub

    ' Promise texts of a form's element are added, changed and deleted in the dialog, an empty code is
    ' refused; in seek mode a double-click on the list hands the code and text back to the caller.
    <Fact>
    Public Sub MRSoApp_SavesChangesDeletesAndHandsBackThePickedText()
        Dim el = "증상I17"
        Sta.Run(Sub()
                    Db.Open()
                    WSREC.DBEtc = "3"   ' the host's part: the hospital database's kind (MySQL)
                    My_EXECUTE(myCon, "DELETE FROM mrso WHERE mrs_element = '" & el & "'", "emr")
                    Dim seen As New List(Of String)
                    Dim steps As New Queue(Of Action(Of welneLor.FrmEMRSo))
                    Dim typeAndSave = Sub(f As welneLor.FrmEMRSo, code As String, name As String, text As String)
                                          f.txtCode.Text = code : f.txtName.Text = name : f.txtMyung.Text = text
                                          f.cmdSave.PerformClick()
                                      End Sub
                    steps.Enqueue(Sub(f) typeAndSave(f, "A1", "두통", "두통 호소함"))
                    steps.Enqueue(Sub(f) typeAndSave(f, "A2", "복통", "복통 호소함"))
                    steps.Enqueue(Sub(f) typeAndSave(f, "", "무코드", "저장 안 됨"))
                    steps.Enqueue(Sub(f) typeAndSave(f, "A1", "두통", "두통 심함"))
                    steps.Enqueue(Sub(f)
                                      f.txtCode.Text = "A2"
                                      f.cmdDelete.PerformClick()
                                  End Sub)
                    steps.Enqueue(Sub(f) f.cmdExit.PerformClick())
                    Dim soCode = "", soText = ""
                    Using t = DriveDialog(steps, seen)
                        Call New welneLor.clsEMRNewViewer().MRSoApp(WSREC, myCon, FormCode, FormName, el, soCode, soText, False, User)
                    End Using
                    Assert.Contains("코드를 입력하세요.!!!", seen)
                    Dim rows = Db.Rows("SELECT mrs_code, mrs_name, mrs_so, mrs_mrfcode FROM mrso WHERE mrs_element = '" & el & "'", "emr")
                    Assert.Equal(1, rows.Rows.Count)
                    Assert.Equal({"A1", "두통", "두통 심함", FormCode}, rows.Rows(0).ItemArray.Select(Function(x) CStr(x)).ToArray())

                    steps.Enqueue(Sub(f) RaiseCellEvent(f.sprList, "CellDoubleClick", 0, 0))
                    Using t = DriveDialog(steps, seen)
                        Call New welneLor.clsEMRNewViewer().MRSoApp(WSREC, myCon, FormCode, FormName, el, soCode, soText, True, User)
                    End Using
                    Assert.Equal("A1", soCode)
                    Assert.Equal("두통 심함", soText)
                    My_EXECUTE(myCon, "DELETE FROM mrso WHERE mrs_element = '" & el & "'", "emr")
                End Sub)
    End Sub

    ''' <summary>Works the open promise-text dialog one step a tick as a user would, and answers the message boxes
    ''' it opens with Yes (their texts go to <paramref name="seen"/>).</summary>
    Private Shared Function DriveDialog(steps As Queue(Of Action(Of welneLor.FrmEMRSo)), seen As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 150}
        Dim activated As New List(Of Form)
        AddHandler t.Tick, Sub()
                               Dim open = Application.OpenForms.Cast(Of Form).ToList()
                               Dim box = open.FirstOrDefault(Function(f) f.Modal AndAlso TypeOf f IsNot welneLor.FrmEMRSo)
                               If box IsNot Nothing Then
                                   Dim body = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                   seen.Add(If(body IsNot Nothing, CStr(body.GetValue(box)), box.Text))
                                   box.DialogResult = DialogResult.Yes
                                   Return
                               End If
                               Dim dlg = open.OfType(Of welneLor.FrmEMRSo).FirstOrDefault()
                               If dlg Is Nothing Then Return
                               If Not activated.Contains(dlg) Then
                                   ' Under Xvfb with no window manager the system never activates the window; do its part.
                                   activated.Add(dlg)
                                   GetType(Form).GetMethod("OnActivated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dlg, {EventArgs.Empty})
                               ElseIf steps.Count > 0 Then
                                   ' Posted, so that a message box the step opens runs its loop outside this tick.
                                   Dim [step] = steps.Dequeue()
                                   dlg.BeginInvoke(Sub() [step](dlg))
                               Else
                                   dlg.Close()
                               End If
                           End Sub
        t.Start()
        Return t
    End Function
End Class
