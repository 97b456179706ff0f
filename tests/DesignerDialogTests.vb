Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon

''' <summary>The form designer's dialogs, opened as the designer opens them.</summary>
Public Class DesignerDialogTests

    Private Shared Function Column(sql As String) As String()
        Return Db.Rows(sql, "emr").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>A designer sheet reopened the way a saved form is: written to its file and read back by LoadFssFile.</summary>
    Private Shared Function Reopened(spr As FpSpread) As FpSpread
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "h_designer_form.xml")
        spr.Save(file, False)
        Dim again As New FpSpread
        welneLor.modEMRNewViewer.LoadFssFile(file, again)
        Return again
    End Function

    ' 출력설정: margins and orientation set in the dialog stay on the sheet after the form is saved and
    ' reopened, and the print uses them (a landscape page).
    <Fact>
    Public Sub PrintSetting_MarginsAndOrientationAreKeptAndPrinted()
        Sta.Run(Sub()
                    Dim spr As New FpSpread
                    spr.Sheets.Add(New SheetView With {.RowCount = 3, .ColumnCount = 3})
                    spr.ActiveSheet.Cells(0, 0).Value = "H출력"
                    Using f As New welneLor.frmPrintSetting(spr.ActiveSheet, Point.Empty)
                        f.Show()
                        f.iiLeft.Value = 20 : f.iiRight.Value = 40 : f.iiTop.Value = 30 : f.iiBottom.Value = 60
                        f.optL.Checked = True
                        f.btnOk.PerformClick()
                    End Using
                    Dim again = Reopened(spr)
                    Dim info = again.Sheets(0).PrintInfo
                    Assert.Equal({20, 40, 30, 60}, {info.Margin.Left, info.Margin.Right, info.Margin.Top, info.Margin.Bottom})
                    Assert.Equal(PrintOrientation.Landscape, info.Orientation)

                    Dim pdf = IO.Path.Combine(IO.Path.GetTempPath(), "h_print_setting.pdf")
                    IO.File.Delete(pdf)
                    Call New welneLor.clsEMRNewViewer().PrintInfoSetting(again, 0, "", False, False, pdf)
                    again.PrintSheet(0)
                    Dim box = Text.RegularExpressions.Regex.Match(IO.File.ReadAllText(pdf, Text.Encoding.ASCII), "MediaBox\s*\[\s*0 0 ([\d.]+) ([\d.]+)")
                    Assert.True(Val(box.Groups(1).Value) > Val(box.Groups(2).Value), box.Value)
                End Sub)
    End Sub

    ' 콤보박스설정: items added and removed in the dialog, the list width, the editable flag and
    ' 'always visible' go into the combo cell, and the items are in the cell after a save and reopen.
    <Fact>
    Public Sub ComboboxSetting_WritesTheCellTypeKeptAfterReopening()
        Sta.Run(Sub()
                    Dim spr As New FpSpread
                    spr.Sheets.Add(New SheetView With {.RowCount = 3, .ColumnCount = 3})
                    spr.ActiveSheet.Cells(1, 1).CellType = New CellType.ComboBoxCellType With {.Items = {"가", "나"}}
                    Dim alwaysVisible As New List(Of Boolean) From {False}
                    Using f As New welneLor.frmComboboxSetting(spr.ActiveSheet.Cells(1, 1).CellType, alwaysVisible)
                        f.Show()
                        f.txt항목추가.Text = "다"
                        Ui.Press(f.txt항목추가, Keys.Enter)
                        f.lbx항목추가.SelectedIndex = 0
                        Ui.Press(f.lbx항목추가, Keys.Delete)
                        f.ii항목너비.Value = 120
                        f.chk수정가능.Checked = True
                        f.chk항상보이게.Checked = True
                        f.btn저장.PerformClick()
                    End Using
                    Assert.True(alwaysVisible(0))
                    Dim cell = CType(Reopened(spr).Sheets(0).Cells(1, 1).CellType, CellType.ComboBoxCellType)
                    Assert.Equal({"나", "다"}, cell.Items)
                    Assert.Equal(120, cell.ListWidth)
                    Assert.True(cell.Editable)
                End Sub)
    End Sub

    ' Attribute정보: the list of attributes with their descriptions; a click on a column header opens
    ' the search, and Enter there moves to the attribute.
    <Fact>
    Public Sub AttrInfo_HeaderClickSearchesTheList()
        Sta.Run(Sub()
                    Using f As New welneLor.FrmAttrInfo
                        f.Show()
                        Dim sheet = f.sprAttribute.ActiveSheet
                        Dim click = CType(GetType(FpSpread).GetField("CellClickEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f.sprAttribute), [Delegate])
                        click.DynamicInvoke(f.sprAttribute, New CellClickEventArgs(Nothing, 0, 0, 0, 0, MouseButtons.Left, True, False))
                        Dim search = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Text.StartsWith("검색"))
                        Dim box = search.Controls.OfType(Of TextBox).Single()
                        box.Text = "csJumin"
                        Ui.Press(box, Keys.Enter)
                        Assert.Equal("주민번호(000000-0000000)", sheet.GetText(sheet.ActiveRowIndex, 1))
                        search.Close()
                    End Using
                End Sub)
    End Sub

    ' 필드지정: the designer's 서식구분 lists the shipped groups A to D; through its 필드 등록 the fields of
    ' group D are saved in order; a repeated name is refused with the code's message; a rename is carried
    ' into the form field list and the values written under the old name; the designer's field combo lists
    ' the fields.
    <Fact>
    Public Sub EMRField_SavesRefusesADuplicateAndRenames()
        Sta.Run(Sub()
                    Db.Open()
                    My_EXECUTE(myCon, "DELETE FROM emrfield WHERE ef_gubun = 'D' AND ef_fieldname LIKE 'HF%'", "emr")
                    My_EXECUTE(myCon, "DELETE FROM emrfieldlist WHERE efl_efgubun = 'D' AND efl_fieldname LIKE 'HF%'", "emr")
                    Dim seen As New List(Of String)
                    Dim steps As New Queue(Of Action(Of welneLor.FrmEMRField))
                    Dim type = Sub(f As welneLor.FrmEMRField, row As Integer, name As String)
                                   f.sprField.ActiveSheet.Cells(row, f.sprField.ActiveSheet.Columns("필드명칭").Index).Value = name
                               End Sub
                    steps.Enqueue(Sub(f)
                                      type(f, 0, "HF1") : type(f, 1, "HF2") : type(f, 2, "HF1")
                                      f.btnSave.PerformClick()
                                  End Sub)
                    steps.Enqueue(Sub(f)
                                      type(f, 2, "HF3")
                                      f.btnSave.PerformClick()
                                      My_EXECUTE(myCon, "INSERT INTO emrfieldlist (efl_chart, efl_efgubun, efl_ymd, efl_fieldname, efl_fieldvalue) VALUES ('H0000001', 'D', '20261214', 'HF2', '42')", "emr")
                                  End Sub)
                    steps.Enqueue(Sub(f)
                                      type(f, 1, "HF2X")
                                      f.btnSave.PerformClick()
                                  End Sub)
                    steps.Enqueue(Sub(f) f.btnExit.PerformClick())
                    Call New welneLor.clsEMRNewViewer().EMRFormEdit(WSREC, WKSREC, myCon, New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "admin"})
                    Dim designer = Application.OpenForms.OfType(Of welneLor.FrmEMRFormMake)().Single()
                    Dim groups = designer.cmbFormGubun.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList()
                    Assert.Equal({"A  필드그룹 A", "B  필드그룹 B", "C  필드그룹 C", "D  필드그룹 D"}, groups.Where(Function(x) x.Contains("필드그룹")))
                    designer.cmbFormGubun.SelectedIndex = groups.IndexOf("D  필드그룹 D")
                    Using t = DriveDialog(steps, seen)
                        Ui.Click(designer.btnField)
                    End Using
                    Assert.Contains("필드명칭 중복오류: `HF1`가 중복되었습니다. 확인해주세요.", seen)
                    Assert.Equal({"HF1", "HF2X", "HF3"}, Column("SELECT ef_fieldname FROM emrfield WHERE ef_index = 1 AND ef_gubun = 'D' AND ef_fieldname LIKE 'HF%' ORDER BY ef_dup"))
                    Assert.Equal({"HF2X"}, Column("SELECT efl_fieldname FROM emrfieldlist WHERE efl_chart = 'H0000001' AND efl_efgubun = 'D'"))
                    Assert.Equal({"HF1", "HF2X", "HF3"}, designer.cmbField.Items.Cast(Of Object).Select(Function(x) CStr(x)).Where(Function(x) x.StartsWith("HF")).ToArray())
                    My_EXECUTE(myCon, "DELETE FROM emrfield WHERE ef_gubun = 'D' AND ef_fieldname LIKE 'HF%'", "emr")
                    My_EXECUTE(myCon, "DELETE FROM emrfieldlist WHERE efl_efgubun = 'D' AND efl_fieldname LIKE 'HF%'", "emr")
                    designer.Close()
                End Sub)
    End Sub

    ' 용어등록: a new term gets the next code, a rename is written, a term without a name is refused,
    ' a deleted term is gone after the save.
    <Fact>
    Public Sub EMRDic_AddsRenamesRefusesAndDeletes()
        Sta.Run(Sub()
                    Db.Open()
                    My_EXECUTE(myCon, "DELETE FROM mrdic WHERE mrd_name LIKE 'H용어%'", "emr")
                    Using ui As New Ui With {.Answer = DialogResult.Yes}, f As New welneLor.FrmEMRDic
                        f.Show()
                        Dim nextCode = Format(Val(Column("SELECT IFNULL(MAX(mrd_code), 0) FROM mrdic")(0)) + 1, "00000")
                        f.btnAdd.PerformClick()
                        f.grdDic.EditingControl.Text = "H용어1"
                        f.btnSave.PerformClick()
                        Assert.Equal({"H용어1"}, Column($"SELECT mrd_name FROM mrdic WHERE mrd_code = '{nextCode}'"))

                        Dim row = f.grdDic.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(0).Value) = nextCode)
                        row.Cells(1).Value = "H용어2"
                        f.btnSave.PerformClick()
                        Assert.Equal({"H용어2"}, Column($"SELECT mrd_name FROM mrdic WHERE mrd_code = '{nextCode}'"))

                        f.btnAdd.PerformClick()
                        f.btnSave.PerformClick()
                        Assert.Contains("용어명칭을 입력하세요.", ui.Seen)
                        f.grdDic.Rows.RemoveAt(f.grdDic.Rows.Count - 1)

                        f.grdDic.CurrentCell = f.grdDic.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(0).Value) = nextCode).Cells(1)
                        f.btnDelete.PerformClick()
                        f.btnSave.PerformClick()
                        Assert.Empty(Column("SELECT mrd_name FROM mrdic WHERE mrd_name LIKE 'H용어%'"))
                    End Using
                End Sub)
    End Sub

    ''' <summary>Works the open field dialog one step a tick as a user would, and answers the message boxes it
    ''' opens with Yes (their texts go to <paramref name="seen"/>).</summary>
    Private Shared Function DriveDialog(steps As Queue(Of Action(Of welneLor.FrmEMRField)), seen As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               Dim open = Application.OpenForms.Cast(Of Form).ToList()
                               Dim box = open.FirstOrDefault(Function(f) f.Modal AndAlso TypeOf f IsNot welneLor.FrmEMRField)
                               If box IsNot Nothing Then
                                   Dim body = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                   seen.Add(If(body IsNot Nothing, CStr(body.GetValue(box)), box.Text))
                                   box.DialogResult = DialogResult.Yes
                                   Return
                               End If
                               Dim dlg = open.OfType(Of welneLor.FrmEMRField).FirstOrDefault()
                               ' The step runs after this tick returns, so a message box it opens is answered by the next tick.
                               If dlg IsNot Nothing AndAlso steps.Count > 0 Then
                                   Dim stepNow = steps.Dequeue()
                                   dlg.BeginInvoke(Sub() stepNow(dlg))
                               End If
                           End Sub
        t.Start()
        Return t
    End Function
End Class
