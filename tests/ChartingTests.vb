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
    ''' writes it (root "F"+code, one element a cell: text, check, combo); the user may write it (authnew) and
    ''' has it among his forms (emrusersform).</summary>
    Public Shared Sub MakeTemplate()
        Db.Open()
        Dim temp = Path.Combine(Path.GetTempPath(), "I13tpl")
        Directory.CreateDirectory(temp)
        Dim ss = Path.Combine(temp, "F" & FormCode & ".ss7")
        Using spr As New FpSpread
            spr.Sheets.Count = 1
            With spr.ActiveSheet
                .RowCount = 4 : .ColumnCount = 2
                .Columns(0).Width = 120 : .Columns(1).Width = 260
                .Cells(0, 0).Value = "증상"
                .Cells(0, 1).CellType = New TextCellType
                .Cells(1, 0).Value = "발열"
                .Cells(1, 1).CellType = New CheckBoxCellType
                .Cells(2, 0).Value = "통증정도"
                .Cells(2, 1).CellType = New ComboBoxCellType With {.Items = {"상", "중", "하"}}
                .Cells(3, 0).Value = "차트번호"
            End With
            spr.Save(ss, False)
        End Using
        Dim doc As New XmlDocument
        doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
        Dim root = doc.CreateElement("F" & FormCode)
        doc.AppendChild(root)
        For Each a In {({"증상", "TEXT", "0"}), ({"발열", "CHECK", "1"}), ({"통증정도", "COMBO", "2"}), ({"차트번호", "TEXT", "3"})}
            Dim el = doc.CreateElement(a(0))
            root.AppendChild(el)
            For Each kv In {({"Name", a(0)}), ({"Type", a(1)}), ({"InputType", a(1)}), ({"Row", a(2)}), ({"Col", "1"}), ({"Size", "0"}), ({"Value", ""})}
                EMRFormData.InsertAttribute(doc, el, kv(0), kv(1))
            Next
        Next
        Dim sql = "REPLACE INTO mrform (mrf_code, mrf_name, mrf_formname, mrf_kind, mrf_symd, mrf_eymd, mrf_file, mrf_xml, mrf_etc3) " &
                  "VALUES (@c, @n, @n, '경과', '20000101', '99991231', @f, @x, '2')"
        Exec("emr", sql, "@c", FormCode, "@n", FormName, "@f", CompressByte(ss), "@x", doc.OuterXml)
        Exec("emr", "REPLACE INTO emrusersform (euf_user, euf_seq, euf_mrfcode, euf_mrfname) VALUES (@u, 1, @c, @n)", "@u", UserId, "@c", FormCode, "@n", FormName)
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
    End Sub

    Private Shared ReadOnly Property User As userRecord
        Get
            Return New userRecord With {.ID = UserId, .Name = "이간호", .Part = "1"}
        End Get
    End Property

    ''' <summary>Opens the charting screen as the host does for the test's patient (and form, when given).</summary>
    Private Shared Function OpenCharting(Optional code As String = "") As FrmEMRHtmlAccess
        Call New welneLor.clsEMRNewViewer().EMRFormSave(WSREC, WKSREC, myCon, "1", "2", Chart, "1", "IM", Ymd, "김환자", "M", "40", "0", "", "", User, code, If(code = "", "", FormName))
        Ui.Pump(300)
        Return New FrmEMRHtmlAccess(Application.OpenForms.OfType(Of welneLor.FrmEMRHtml)().Single())
    End Function

    ''' <summary>Raises a spread's cell event as the user's click on that cell would.</summary>
    Public Shared Sub RaiseCellEvent(spr As FpSpread, eventName As String, row As Integer, col As Integer)
        Dim d = CType(GetType(FpSpread).GetField(eventName & "Event", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(spr), [Delegate])
        d.DynamicInvoke(spr, New CellClickEventArgs(Nothing, row, col, 0, 0, MouseButtons.Left, False, False))
    End Sub

    Public Class FrmEMRHtmlAccess
        Public ReadOnly Form As welneLor.FrmEMRHtml
        Public Sub New(f As welneLor.FrmEMRHtml)
            Form = f
        End Sub
        Public ReadOnly Property Cells As SheetView
            Get
                Return Form.sprForm.ActiveSheet
            End Get
        End Property
    End Class

    ' Issue 13: a designed form is loaded for one patient, three cells of different types are filled and saved;
    ' the list shows it; reopened, the record reloads with its values; changed and saved again it stays one
    ' record; it is deleted; saving with no form loaded is refused.
    <Fact>
    Public Sub EMRFormSave_WritesReloadsChangesAndDeletesARecord()
        ClearRecords()
        Sta.Run(Sub()
                    MakeTemplate()
                    Using ui As New Ui With {.Answer = DialogResult.Yes}
                        Dim scr = OpenCharting(FormCode)
                        Assert.Equal(Chart, scr.Cells.GetText(3, 1))
                        scr.Cells.Cells(0, 1).Value = "두통"
                        scr.Cells.Cells(1, 1).Value = True
                        scr.Cells.Cells(2, 1).Value = "중"
                        scr.Form.cmdSave.PerformClick()
                        Dim rows = Db.Rows("SELECT ecf_auto, ecf_mrfcode, ecf_username FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr")
                        Assert.Equal(1, rows.Rows.Count)
                        Assert.Equal(UserId, rows.Rows(0)("ecf_username"))
                        Dim list = scr.Form.sprList.ActiveSheet
                        Dim listRow = Enumerable.Range(0, list.RowCount).Single(Function(r) list.GetText(r, 3) = FormCode)
                        scr.Form.Close()
                        Ui.Pump()

                        scr = OpenCharting()
                        list = scr.Form.sprList.ActiveSheet
                        RaiseCellEvent(scr.Form.sprList, "CellDoubleClick", listRow, 1)
                        Assert.Equal("두통", scr.Cells.GetText(0, 1))
                        Assert.Equal(True, scr.Cells.Cells(1, 1).Value)
                        Assert.Equal("중", scr.Cells.GetText(2, 1))
                        scr.Cells.Cells(0, 1).Value = "복통"
                        scr.Form.cmdSave.PerformClick()
                        rows = Db.Rows("SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr")
                        Assert.Equal(1, rows.Rows.Count)
                        RaiseCellEvent(scr.Form.sprList, "CellDoubleClick", listRow, 1)
                        Assert.Equal("복통", scr.Cells.GetText(0, 1))

                        scr.Form.cmdDelete.PerformClick()
                        Assert.Equal(0, Db.Rows("SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = '" & Chart & "'", "emr").Rows.Count)
                        Assert.Equal(0, Db.Rows("SELECT emrf_ecfauto FROM emrf" & FormCode & " WHERE emrf_ecfauto = " & CLng(rows.Rows(0)(0)), "emr").Rows.Count)

                        ui.Seen.Clear()
                        scr.Form.cmdSave.PerformClick()
                        Assert.Contains("서식을 먼저 불러와야합니다.", ui.Seen)
                        scr.Form.Close()
                    End Using
                End Sub)
    End Sub
End Class
