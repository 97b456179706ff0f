Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>The form designer, opened as the host opens it (clsEMRNewViewer.EMRFormEdit) and driven
''' through its own buttons, menu items and list.</summary>
Public Class FrmEMRFormMakeTests
    Private Const Code As String = "NTEST1"

    Private Shared Function Open() As welneLor.FrmEMRFormMake
        Call New welneLor.clsEMRNewViewer().EMRFormEdit(WSREC, WKSREC, myCon, New userRecord With {.ID = "admin"})
        Ui.Pump()
        Return Application.OpenForms.OfType(Of welneLor.FrmEMRFormMake)().Single()
    End Function

    ''' <summary>A left double click on a data cell of a spread, through the spread's own mouse handling.</summary>
    Private Shared Sub DoubleClick(spr As FpSpread, row As Integer, col As Integer)
        spr.SetViewportTopRow(0, row)
        Dim r = Ui.CellBounds(spr, spr.ActiveSheet, row, col)
        Dim e As New MouseEventArgs(MouseButtons.Left, 2, r.X + 3, r.Y + 3, 0)
        GetType(FpSpread).GetMethod("OnMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(spr, {e})
    End Sub

    Private Shared Function ListRow(f As welneLor.FrmEMRFormMake, code As String) As Integer
        With f.sprFormList.ActiveSheet
            For i = 0 To .RowCount - 1
                If .GetText(i, 1) = code Then Return i
            Next
        End With
        Return -1
    End Function

    ''' <summary>Draws a form (merged title, borders, a text, a check and a combo cell), saves it from the chosen start day, reopens
    ''' the screen and loads it again from the list.</summary>
    <Fact>
    Public Sub SavedForm_LoadsBackWithItsCells()
        Db.Open()
        My_EXECUTE(myCon, "DELETE FROM mrform WHERE mrf_code = '" & Code & "'", "emr")
        Sta.Run(Sub()
                    Using ui As New Ui With {.Answer = DialogResult.OK}
                        Dim f = Open()
                        f.txtMRFCode.Text = Code
                        f.txtMRFName.Text = "N 시험서식"
                        f.dtpSymd.Value = New Date(2026, 1, 2)
                        Dim sv = f.sprForm.ActiveSheet
                        sv.Cells(0, 0).Text = "시험 제목"
                        sv.ClearSelection() : sv.AddSelection(0, 0, 1, 4)
                        Ui.Click(f.btMerge)
                        sv.ClearSelection() : sv.AddSelection(1, 0, 3, 4)
                        Ui.Click(f.btOutLine)
                        sv.ClearSelection()
                        sv.SetActiveCell(1, 1)
                        f.sprForm.ContextMenuStrip.Items("mnuText").PerformClick()
                        sv.SetActiveCell(2, 1)
                        Ui.Click(f.btCheckBox)
                        sv.SetActiveCell(3, 1)
                        Ui.Click(f.btnComboBox)
                        f.cmdSave.PerformClick()
                        Ui.Pump()

                        Dim row = Db.Rows("SELECT mrf_name, mrf_xml, mrf_symd FROM mrform WHERE mrf_code = '" & Code & "'", "emr")
                        Assert.Equal(1, row.Rows.Count)
                        Assert.Equal("N 시험서식", row.Rows(0)("mrf_name"))
                        Assert.Equal("20260102", row.Rows(0)("mrf_symd"))
                        Assert.Contains("<Check1 ", CStr(row.Rows(0)("mrf_xml")))
                        Assert.Contains("<ComboBox1 ", CStr(row.Rows(0)("mrf_xml")))
                        Assert.True(ListRow(f, Code) >= 0)
                        f.cmdExit.PerformClick()

                        f = Open()
                        DoubleClick(f.sprFormList, ListRow(f, Code), 0)
                        sv = f.sprForm.ActiveSheet
                        Assert.Equal(Code, f.txtMRFCode.Text)
                        Assert.Equal("시험 제목", sv.GetText(0, 0))
                        Assert.Equal(4, sv.Cells(0, 0).ColumnSpan)
                        Assert.NotNull(sv.Cells(1, 0).Border)
                        Assert.IsType(Of CellType.TextCellType)(sv.Cells(1, 1).CellType)
                        Assert.IsType(Of CellType.CheckBoxCellType)(sv.Cells(2, 1).CellType)
                        Assert.IsType(Of CellType.ComboBoxCellType)(sv.Cells(3, 1).CellType)
                        Dim attrs = f.sprAttribute.ActiveSheet
                        Assert.Equal({"Check1 CHECK 2 1", "ComboBox1 COMBOBOX 3 1"},
                                     {0, 1}.Select(Function(i) $"{attrs.GetText(i, 0)} {UCase(attrs.GetText(i, 1))} {attrs.GetText(i, 3)} {attrs.GetText(i, 4)}").ToArray())
                        f.cmdExit.PerformClick()
                    End Using
                End Sub)
        My_EXECUTE(myCon, "DELETE FROM mrform WHERE mrf_code = '" & Code & "'", "emr")
    End Sub

    ''' <summary>A second save under the same code updates the one row; an empty code is refused with the
    ''' screen's message; delete removes the form from the table and the list.</summary>
    <Fact>
    Public Sub SaveUpdateDelete_KeepOneRowPerCode()
        Const code2 As String = "NTEST2"
        Db.Open()
        My_EXECUTE(myCon, "DELETE FROM mrform WHERE mrf_code IN ('" & code2 & "', 'NTEST2F')", "emr")
        Dim names = Function() Db.Rows("SELECT mrf_name FROM mrform WHERE mrf_code = '" & code2 & "'", "emr").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
        Sta.Run(Sub()
                    Using ui As New Ui With {.Answer = DialogResult.Yes}
                        Dim f = Open()
                        For Each name In {"첫 이름", "둘째 이름"}
                            f.txtMRFCode.Text = code2
                            f.txtMRFName.Text = name
                            f.cmdSave.PerformClick()
                        Next
                        Assert.Equal({"둘째 이름"}, names())

                        f.txtMRFName.Text = "코드 없음"
                        f.cmdSave.PerformClick()
                        Ui.Pump()
                        Assert.Equal("서식코드를 입력하세요.!!", ui.Seen.Last())

                        ' A form with both boxes ticked and a cleared attribute row between two others saves
                        ' the other two; loaded by its code it ticks the boxes, and the first form loaded after it clears them.
                        f.txtMRFCode.Text = "NTEST2F"
                        f.txtMRFName.Text = "둘째 서식"
                        f.chkOneDayOk.Checked = True
                        f.chkNotAuto.Checked = True
                        For Each r In {0, 1, 2}
                            f.sprForm.ActiveSheet.SetActiveCell(r, 0)
                            Ui.Click(f.btCheckBox)
                        Next
                        f.sprAttribute.ActiveSheet.Cells(1, 0).Text = ""
                        f.cmdSave.PerformClick()
                        Dim xml = CStr(Db.Rows("SELECT mrf_xml FROM mrform WHERE mrf_code = 'NTEST2F'", "emr").Rows(0)(0))
                        Assert.Contains("<Check1 ", xml)
                        Assert.Contains("<Check3 ", xml)
                        f.txtMRFCode.Text = "NTEST2F"
                        Ui.Press(f.txtMRFCode)
                        Assert.True(f.chkOneDayOk.Checked And f.chkNotAuto.Checked)
                        f.txtMRFCode.Text = code2
                        Ui.Press(f.txtMRFCode)
                        Assert.False(f.chkOneDayOk.Checked Or f.chkNotAuto.Checked)
                        f.txtMRFName.Text = "둘째 이름"
                        f.cmdDelete.PerformClick()
                        Assert.Empty(names())
                        Assert.Equal(-1, ListRow(f, code2))
                        f.cmdExit.PerformClick()
                    End Using
                End Sub)
        My_EXECUTE(myCon, "DELETE FROM mrform WHERE mrf_code = 'NTEST2F'", "emr")
    End Sub

    ' The Delete key in the attribute list takes out that attribute and its cell, and no other.
    <Fact>
    Public Sub DeleteKeyInAttributeList_RemovesOnlyThatAttribute()
        Db.Open()
        Sta.Run(Sub()
                    Using ui As New Ui With {.Answer = DialogResult.Yes}
                        Dim f = Open()
                        f.txtMRFCode.Text = "NTEST3"
                        For Each r In {0, 1}
                            f.sprForm.ActiveSheet.SetActiveCell(r, 0)
                            Ui.Click(f.btCheckBox)
                        Next
                        f.sprAttribute.ActiveSheet.SetActiveCell(0, 0)
                        Ui.Press(f.sprAttribute, Keys.Delete)
                        Assert.Equal("Check2", f.sprAttribute.ActiveSheet.GetText(0, 0))
                        Assert.Null(f.sprForm.ActiveSheet.Cells(0, 0).CellType)
                        f.cmdExit.PerformClick()
                    End Using
                End Sub)
    End Sub

    ' With only an active cell and no selection, row height, column width and colours go to that cell.
    <Fact>
    Public Sub SizeAndColour_WithoutASelection_GoToTheActiveCell()
        Db.Open()
        Sta.Run(Sub()
                    Using ui As New Ui With {.Answer = DialogResult.OK, .Typed = "33"}
                        Dim f = Open()
                        Dim sv = f.sprForm.ActiveSheet
                        sv.SetActiveCell(2, 3)
                        Ui.Click(f.btRowHeight)
                        Ui.Click(f.btColWidth)
                        Ui.Click(f.btBackColor)
                        Assert.Equal(33, CInt(sv.GetRowHeight(2)))
                        Assert.Equal(33, CInt(sv.GetColumnWidth(3)))
                        ' (the colour dialog, opened on the cell's unset colour, answers black)
                        Assert.Equal(Color.Black, sv.Cells(2, 3).BackColor)
                        f.cmdExit.PerformClick()
                    End Using
                End Sub)
    End Sub
End Class
