Imports System.Reflection
Imports pelnodexModCommon.modCommon

''' <summary>Attributes of form cells (FrmEMRAttr), opened as the designer's 속성등록 and the form
''' library's Attribute등록 open it.</summary>
Public Class AttrTests

    Private Shared Function Column(sql As String, database As String) As String()
        Return Db.Rows(sql, database).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ' From the designer: a combo attribute with three items typed into the item grid (Enter goes one row
    ' down) is saved, found by search with its items (the scrolled item grid shows its first row again),
    ' changed (Delete removes an item's row) and saved under the same code, refused without a name, and deleted
    ' with its items.
    <Fact>
    Public Sub DesignerAttribute_SavedFoundChangedRefusedAndDeleted()
        Const Name = "H콤보속성"
        Sta.Run(Sub()
                    Db.Open()
                    welneLor.modEMRNewViewer.eUsrR = New pelnodexVarSetup.clsVarSetup.userRecord With {.ID = "htest"}
                    My_EXECUTE(myCon, $"DELETE i FROM mrattrsitem i JOIN mrattr a ON a.mra_code = i.mrai_code WHERE a.mra_name = '{Name}'", "emr")
                    My_EXECUTE(myCon, $"DELETE FROM mrattr WHERE mra_name = '{Name}'", "emr")
                    Using ui As New Ui With {.Answer = DialogResult.Yes}
                        Dim f As New welneLor.FrmEMRAttr
                        f.Show()
                        f.txtName.Text = Name
                        f.txtMrdName.Text = "H용어"
                        f.cmbType.SelectedIndex = 3   ' COMBO
                        For i = 0 To 2
                            f.sprItems3.ActiveSheet.ActiveCell.Value = "항목" & i
                            Ui.Press(f.sprItems3)
                        Next
                        Assert.Equal(3, f.sprItems3.ActiveSheet.ActiveRowIndex)
                        f.btnSave.PerformClick()
                        Dim code = Column($"SELECT mra_code FROM mrattr WHERE mra_name = '{Name}' AND mra_type = 'COMBO'", "emr").Single()
                        Dim items = Function() Column($"SELECT mrai_item FROM mrattrsitem WHERE mrai_code = '{code}' ORDER BY mrai_sequence", "emr")
                        Assert.Equal({"항목0", "항목1", "항목2"}, items())

                        f.sprItems3.SetViewportTopRow(0, 5)
                        f.txtSeek.Text = Name
                        Ui.Press(f.txtSeek)
                        Assert.Equal(code, f.lblCode.Text)
                        Assert.Equal(0, f.sprItems3.GetViewportTopRow(0))
                        Assert.Equal("COMBO", f.cmbType.Text)
                        Assert.Equal("항목2", f.sprItems3.ActiveSheet.Cells(2, 0).Value)
                        f.sprItems3.ActiveSheet.Cells(3, 0).Value = "항목3"
                        f.sprItems3.ActiveSheet.SetActiveCell(1, 0)
                        Ui.Press(f.sprItems3, Keys.Delete)
                        Assert.Equal({"항목0", "항목2", "항목3"}, Enumerable.Range(0, 3).Select(Function(r) f.sprItems3.ActiveSheet.GetText(r, 0)))
                        f.chkEssentiality.Checked = True
                        f.btnSave.PerformClick()
                        Assert.Equal({"1"}, Column($"SELECT mra_essentiality FROM mrattr WHERE mra_name = '{Name}'", "emr"))
                        Assert.Equal({"항목0", "항목2", "항목3"}, items())

                        f.txtMrdName.Text = "H용어"
                        f.btnSave.PerformClick()
                        Assert.Contains("구분명칭을 입력하세요.!!", ui.Seen)

                        f.txtSeek.Text = Name
                        Ui.Press(f.txtSeek)
                        f.btnDelete.PerformClick()
                        Assert.Empty(Column($"SELECT mra_code FROM mrattr WHERE mra_name = '{Name}'", "emr"))
                        Assert.Empty(items())
                        f.Close()
                    End Using
                End Sub)
    End Sub

    ' From the form library: the screen works on svemrform through its own connection; a saved radio
    ' attribute is loaded back from the library with its items, deleted, and the connection is
    ' released when the screen closes.
    <Fact>
    Public Sub LibraryAttribute_SavedAndLoadedFromTheLibrary()
        Const Name = "H서버속성"
        Sta.Run(Sub()
                    Db.Open()
                    Using ui As New Ui With {.Answer = DialogResult.Yes}
                        Dim f As New welneLor.FrmEMRAttr With {.ServerGubun = True}
                        f.Show()
                        My_EXECUTE(f.svCon, $"DELETE FROM svmrattr WHERE mra_name = '{Name}'", "svemrform")
                        My_EXECUTE(f.svCon, $"DELETE FROM svmrattrsitem WHERE mrai_mraname = '{Name}'", "svemrform")
                        f.txtName.Text = Name
                        f.cmbType.SelectedIndex = 4   ' RADIO
                        f.sprItems4.ActiveSheet.Cells(0, 0).Value = "예"
                        f.sprItems4.ActiveSheet.Cells(1, 0).Value = "아니오"
                        f.btnSave.PerformClick()
                        Assert.Equal({"RADIO"}, Column($"SELECT mra_type FROM svmrattr WHERE mra_name = '{Name}'", "svemrform"))

                        f.txtSeek.Text = Name
                        Ui.Press(f.txtSeek)
                        Assert.Equal("RADIO", f.cmbType.Text)
                        Assert.Equal("아니오", f.sprItems4.ActiveSheet.Cells(1, 0).Value)

                        f.btnDelete.PerformClick()
                        Assert.Empty(Column($"SELECT mrai_item FROM svmrattrsitem WHERE mrai_mraname = '{Name}'", "svemrform"))
                        Dim con = f.svCon
                        f.Close()
                        Assert.Equal(ConnectionState.Closed, con.State)
                    End Using
                End Sub)
    End Sub
End Class
