Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon

''' <summary>Classification codes, in FrmEMRBase (기초등록, mrbase) and in the tree of frmEMRBases (mrfbase).</summary>
Public Class BaseTests

    Private Shared Function Column(sql As String) As String()
        Return Db.Rows(sql, "emr").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
    End Function

    Private Shared Sub Pick(cmb As ComboBox, text As String)
        cmb.SelectedIndex = cmb.FindStringExact(text)
    End Sub

    Private Shared Function Listed(cmb As ComboBox) As String()
        Return cmb.Items.Cast(Of Object).Select(Function(x) cmb.GetItemText(x)).ToArray()
    End Function

    ' A large, a middle under it and a small under that are saved with their parents and the next
    ' free code, listed, read by the attribute screen's class combos, renamed under the same code
    ' from a double-click on the list, refused without a name, and deleted; the large is found by
    ' its code typed in.
    <Fact>
    Public Sub FrmEMRBase_SavesRenamesAndDeletesTheThreeClasses()
        Sta.Run(Sub()
                    Db.Open()
                    welneLor.modEMRNewViewer.eUsrR = New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "htest"}
                    My_EXECUTE(myCon, "DELETE FROM mrbase WHERE mrb_baseindex = 'A' AND mrb_name LIKE 'H_분류%'", "emr")
                    Using ui As New Ui
                        Dim f As New welneLor.FrmEMRBase
                        f.Show()
                        Dim nextL = Format(Val(Column("SELECT IFNULL(MAX(mrb_code), 0) FROM mrbase WHERE mrb_baseindex = 'A' AND mrb_classindex = 'L'")(0)) + 1, "00000000")
                        f.txtName0.Text = "H대분류"
                        f.cmdSave.PerformClick()
                        f.tabClass.SelectedTab = f.tabiM
                        Pick(f.cmblClass1, "H대분류")
                        f.txtName1.Text = "H중분류"
                        f.cmdSave.PerformClick()
                        f.tabClass.SelectedTab = f.tabiS
                        Pick(f.cmblClass2, "H대분류")
                        Pick(f.cmbmClass, "H중분류")
                        f.txtName2.Text = "H소분류"
                        f.cmdSave.PerformClick()
                        Assert.Equal({"L|H대분류|||" & nextL, "M|H중분류|H대분류||", "S|H소분류|H대분류|H중분류|"},
                                     Column("SELECT CONCAT_WS('|', mrb_classindex, mrb_name, mrb_lclass, mrb_mclass, IF(mrb_classindex = 'L', mrb_code, '')) FROM mrbase WHERE mrb_baseindex = 'A' AND mrb_name LIKE 'H_분류%' ORDER BY FIELD(mrb_classindex, 'L', 'M', 'S')"))

                        Dim cmb As New DevComponents.DotNetBar.Controls.ComboBoxEx
                        welneLor.modEMRNewViewer.ClassLoad(cmb, "A", "S", "H중분류")
                        Assert.Contains("H소분류", Listed(cmb))

                        Dim sheet = f.sprEMRBase.ActiveSheet
                        Dim row = Enumerable.Range(0, sheet.RowCount).First(Function(r) sheet.GetText(r, sheet.Columns("분류명칭").Index) = "H소분류")
                        Dim code = sheet.GetText(row, sheet.Columns("코드").Index)
                        Dim dbl = CType(GetType(FpSpread).GetField("CellDoubleClickEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f.sprEMRBase), [Delegate])
                        dbl.DynamicInvoke(f.sprEMRBase, New CellClickEventArgs(Nothing, row, 0, 0, 0, MouseButtons.Left, False, False))
                        Assert.Equal("H중분류", f.cmbmClass.Text)
                        f.txtName2.Text = "H소분류2"
                        f.cmdSave.PerformClick()
                        Assert.Equal({code}, Column("SELECT mrb_code FROM mrbase WHERE mrb_baseindex = 'A' AND mrb_classindex = 'S' AND mrb_name LIKE 'H소분류%'"))
                        Assert.Equal({"H소분류2"}, Column($"SELECT mrb_name FROM mrbase WHERE mrb_baseindex = 'A' AND mrb_classindex = 'S' AND mrb_code = '{code}'"))

                        f.txtName2.Text = ""
                        f.cmdSave.PerformClick()
                        Assert.Contains(" 분류명칭을 입력하세요.!!", ui.Seen)

                        f.txtCode2.Text = code
                        f.cmdDelete.PerformClick()
                        Assert.Empty(Column($"SELECT mrb_name FROM mrbase WHERE mrb_baseindex = 'A' AND mrb_classindex = 'S' AND mrb_code = '{code}'"))
                        ' The large's code typed key by key, then Enter, finds it.
                        f.tabClass.SelectedTab = f.tabiL
                        For Each ch In "0" & CStr(Val(nextL))
                            Ui.Press(f.txtCode0, CType(AscW(ch), Keys))
                            f.txtCode0.SelectedText = ch
                        Next
                        Ui.Press(f.txtCode0)
                        Assert.Equal("H대분류", f.txtName0.Text)
                        f.Close()
                    End Using
                    My_EXECUTE(myCon, "DELETE FROM mrbase WHERE mrb_baseindex = 'A' AND mrb_name LIKE 'H_분류%'", "emr")
                End Sub)
    End Sub

    ' The tree screen saves a large, middle and small form class in one go; they show in the tree and
    ' in the form classes' combos (clsMrfBase, as the designer and the charting screen fill them); a
    ' click on the middle while the large's list is open goes to the middle; an empty large is refused;
    ' a node picked in the tree is deleted, a large with all under it.
    <Fact>
    Public Sub FrmEMRBases_SavesTheTreeAndDeletesFromIt()
        Sta.Run(Sub()
                    Db.Open()
                    My_EXECUTE(myCon, "DELETE FROM mrfbase WHERE mrf_gubun = '서식분류' AND mrf_l = 'H서식대'", "emr")
                    Using ui As New Ui With {.Answer = DialogResult.Yes}
                        Dim f As New welneLor.frmEMRBases
                        f.Show()
                        f.cmbL.Text = "H서식대" : f.cmbM.Text = "H서식중" : f.cmbS.Text = "H서식소"
                        f.btnSave.PerformClick()
                        Assert.Equal({"H서식대||", "H서식대|H서식중|", "H서식대|H서식중|H서식소"},
                                     Column("SELECT CONCAT(mrf_l, '|', mrf_m, '|', mrf_s) FROM mrfbase WHERE mrf_gubun = '서식분류' AND mrf_l = 'H서식대' ORDER BY mrf_m, mrf_s"))
                        Dim small = f.tv.Nodes("H서식대").Nodes("H서식중").Nodes("H서식소")
                        Dim cmbL As New DevComponents.DotNetBar.Controls.ComboBoxEx, cmbM As New DevComponents.DotNetBar.Controls.ComboBoxEx, cmbS As New DevComponents.DotNetBar.Controls.ComboBoxEx
                        Dim classes As New welneLor.clsMrfBase("서식분류", cmbL, cmbM, cmbS)
                        welneLor.clsMrfBase.BaseComboSet(cmbS, "서식분류", "H서식대", "H서식중")
                        Assert.Contains("H서식대", Listed(cmbL))
                        Assert.Contains("H서식소", Listed(cmbS))
                        f.cmbL.Focus()
                        f.cmbL.DroppedDown = True
                        Cursor.Position = f.cmbM.PointToScreen(New Point(5, 5))
                        f.cmbL.DroppedDown = False
                        Assert.True(f.cmbM.ContainsFocus)

                        f.cmbL.Text = ""
                        f.btnSave.PerformClick()
                        Assert.Contains("저장할 대분류를 입력해주세요.", ui.Seen)

                        f.tv.SelectedNode = small
                        Assert.Equal("H서식중", f.cmbM.Text)
                        f.btnDelete.PerformClick()
                        Assert.Equal(2, Column("SELECT mrf_m FROM mrfbase WHERE mrf_gubun = '서식분류' AND mrf_l = 'H서식대'").Length)
                        f.tv.SelectedNode = f.tv.Nodes("H서식대")
                        f.btnDelete.PerformClick()
                        Assert.Empty(Column("SELECT mrf_m FROM mrfbase WHERE mrf_gubun = '서식분류' AND mrf_l = 'H서식대'"))
                        Assert.Null(f.tv.Nodes("H서식대"))
                        f.Close()
                    End Using
                End Sub)
    End Sub
End Class
