Imports System.IO
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon

''' <summary>Runs a user's steps on a dialog once it is open (ShowDialog blocks the test's own code): a timer on the
''' test's thread waits for the first visible form of type T and hands it to the steps.</summary>
Friend Class WhenOpen(Of T As Form)
    Implements IDisposable
    Private ReadOnly _timer As New Timer With {.Interval = 100}

    Public Sub New(steps As Action(Of T))
        AddHandler _timer.Tick,
            Sub()
                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                If f Is Nothing Then Return
                _timer.Stop()
                steps(f)
            End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class

''' <summary>Images (clsEMRNewViewer.ImageEdit, ImageListShow, ImgViewer; ImageEditor).</summary>
Public Class ImageTests
    ''' <summary>The user drags the pen across the middle of the canvas and presses 적용.</summary>
    Private Shared Sub DrawLineAndApply(f As welneLor.FrmEMRImageEditing)
        Dim c = f.DrawCtr
        Dim mouse = Sub(name As String, x As Integer)
                        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, x, c.Height \ 2, 0)})
                    End Sub
        mouse("OnMouseDown", 5)
        mouse("OnMouseMove", c.Width \ 2)
        mouse("OnMouseMove", c.Width - 5)
        mouse("OnMouseUp", c.Width - 5)
        f.btnApply.PerformClick()
    End Sub

    Private Shared Function IsRed(c As Color) As Boolean
        Return c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80
    End Function

    Private Shared Function White(w As Integer, h As Integer) As Bitmap
        Dim b As New Bitmap(w, h)
        Using g = Graphics.FromImage(b)
            g.Clear(Color.White)
        End Using
        Return b
    End Function

    ' A line drawn on a given image comes back in the returned image of the same size, the caller's image
    ' stays as it was; with no image the result is the 100 x 100 blank canvas with the line.
    <Fact>
    Public Sub ImageEdit_ReturnsTheDrawingOnACopyOrABlankCanvas()
        Sta.Run(
            Sub()
                Dim given = White(60, 40)
                Dim edited As Image
                Using New WhenOpen(Of welneLor.FrmEMRImageEditing)(AddressOf DrawLineAndApply)
                    edited = New welneLor.clsEMRNewViewer().ImageEdit(given)
                End Using
                Assert.Equal(New Size(60, 40), edited.Size)
                Assert.True(IsRed(CType(edited, Bitmap).GetPixel(30, 20)))
                Assert.Equal(Color.White.ToArgb(), given.GetPixel(30, 20).ToArgb())

                Dim blank As Image
                Using New WhenOpen(Of welneLor.FrmEMRImageEditing)(AddressOf DrawLineAndApply)
                    blank = New welneLor.clsEMRNewViewer().ImageEdit()
                End Using
                Assert.Equal(New Size(100, 100), blank.Size)
                Assert.True(IsRed(CType(blank, Bitmap).GetPixel(50, 50)))
                Assert.Equal(Color.White.ToArgb(), CType(blank, Bitmap).GetPixel(50, 10).ToArgb())
            End Sub)
    End Sub

    ' ShowEditor hands the drawing to the callback with its index; an image reloaded while the editor is open
    ' replaces the canvas.
    <Fact>
    Public Sub ShowEditor_CallsBackWithTheDrawingOnTheReloadedImage()
        Sta.Run(
            Sub()
                Dim editor As New welneLor.ImageEditor
                Dim gotIndex = -1
                Dim got As Image = Nothing
                Using New WhenOpen(Of welneLor.FrmEMRImageEditing)(
                    Sub(f)
                        editor.ReLoadImage(White(80, 50))
                        DrawLineAndApply(f)
                    End Sub)
                    editor.ShowEditor(White(30, 30), 7, New Action(Of Integer, Image)(Sub(i, img)
                                                                                        gotIndex = i
                                                                                        got = img
                                                                                    End Sub))
                End Using
                Assert.Equal(7, gotIndex)
                Assert.Equal(New Size(80, 50), got.Size)
                Assert.True(IsRed(CType(got, Bitmap).GetPixel(40, 25)))
            End Sub)
    End Sub

    ' The image folder of the settings: the room chosen from the list stays shown, the doctor's images are listed,
    ' one is shown, two are saved as a bundle
    ' (imc rows); a bundle image is shown, enlarged and turned.
    <Fact>
    Public Sub ImageListShow_ListsShowsAndSavesABundle()
        Dim root = Path.Combine(Path.GetTempPath(), "k22img")
        If Directory.Exists(root) Then Directory.Delete(root, True)
        Directory.CreateDirectory(Path.Combine(root, "87"))
        White(200, 150).Save(Path.Combine(root, "87", "a.jpg"), Imaging.ImageFormat.Jpeg)
        White(160, 120).Save(Path.Combine(root, "87", "b.png"), Imaging.ImageFormat.Png)
        File.WriteAllText(Path.Combine(root, "87", "c.txt"), "")
        Db.Open()
        My_EXECUTE(myCon, "REPLACE INTO doctor (doctor_code, doctor_ymd, doctor_myung, doctor_name, doctor_kwamok, doctor_jungji, doctor_etc3) VALUES ('87', '20000101', 'K진료실', 'K의사', 'KK', '', '')", WSREC.DBDir)
        My_EXECUTE(myCon, "DELETE FROM imc WHERE imc_jinchal = '87'", WSREC.DBDir)
        Dim before = WSREC.Setup56
        WSREC.Setup56 = root
        Try
            Sta.Run(
                Sub()
                    ' (answers what bundles saved by others, with no files here, report)
                    Dim ui As New Ui
                    Call New welneLor.clsEMRNewViewer().ImageListShow()
                    Dim f = Application.OpenForms.OfType(Of welneLor.frmImage)().Single()
                    Try
                        f.btnRegToggle.PerformClick()
                        f.cmbDoctor.SelectedItem = f.cmbDoctor.Items.Cast(Of String)().First(Function(s) s.StartsWith("87"))
                        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.cmbDoctor, {EventArgs.Empty})
                        Assert.Equal(f.cmbDoctor.SelectedItem, f.cmbDoctor.Text)
                        With f.sprImageChoice.ActiveSheet
                            Assert.Equal({"a.jpg", "b.png"}, Enumerable.Range(0, .RowCount).Select(Function(r) .GetText(r, 1)).ToArray())
                            Raise(f.sprImageChoice, "CellClick", New CellClickEventArgs(Nothing, 1, 1, 0, 0, MouseButtons.Left, False, False))
                            Assert.Equal(New Size(160, 120), f.PIC_Reg.Image.Size)
                            .Cells(0, .Columns("basicChk").Index).Value = True
                            .Cells(1, .Columns("basicChk").Index).Value = True
                        End With
                        f.txtBundleCode.Text = "87001"
                        f.txtBundleName.Text = "K묶음"
                        f.btnReg.PerformClick()

                        Dim imc = Db.Rows("SELECT imc_code, imc_dup, imc_myung, imc_kwamok, imc_path FROM imc WHERE imc_jinchal = '87' ORDER BY imc_dup", WSREC.DBDir)
                        Assert.Equal({"87001|1|K묶음|KK|a.jpg", "87001|2|K묶음|KK|b.png"},
                                     imc.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())

                        Raise(f.sprBundle02, "CellClick", New CellClickEventArgs(Nothing, 0, 0, 0, 0, MouseButtons.Left, False, False))
                        Assert.Equal(New Size(200, 150), f.pic.Image.Size)
                        f.btnScaleUp.PerformClick()
                        Assert.Equal(New Size(220, 165), f.pic.Image.Size)
                        f.btnRight.PerformClick()
                        Assert.Equal(New Size(165, 220), f.pic.Image.Size)

                        ' 묶음이미지추가 on the bundle: declining the registered a.jpg still adds the checked d.png.
                        Dim paths = Function(code As String) Db.Rows($"SELECT imc_dup, imc_path FROM imc WHERE imc_code = '{code}' ORDER BY imc_dup", WSREC.DBDir).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
                        White(90, 90).Save(Path.Combine(root, "87", "d.png"), Imaging.ImageFormat.Png)
                        f.묶음이미지추가ToolStripMenuItem.PerformClick()
                        Dim choice = Function(name As String) Enumerable.Range(0, f.sprImageChoice.ActiveSheet.RowCount).First(Function(r) f.sprImageChoice.ActiveSheet.GetText(r, 1) = name)
                        f.sprImageChoice.ActiveSheet.Cells(choice("a.jpg"), 0).Value = True
                        f.sprImageChoice.ActiveSheet.Cells(choice("d.png"), 0).Value = True
                        ui.Answer = DialogResult.No
                        f.btnReg.PerformClick()
                        Assert.Equal({"1|a.jpg", "2|b.png", "3|d.png"}, paths("87001"))
                        ' A second bundle stays the one shown when the room list is changed and changed back.
                        f.txtBundleCode.Text = "87002"
                        f.txtBundleName.Text = "K묶음2"
                        f.sprImageChoice.ActiveSheet.Cells(choice("b.png"), 0).Value = True
                        ui.Answer = DialogResult.Yes
                        f.btnReg.PerformClick()
                        f.cmbJinchal.SelectedIndex = 0
                        f.cmbJinchal.SelectedItem = f.cmbDoctor.SelectedItem
                        Assert.Equal({"b.png"}, Enumerable.Range(0, f.sprBundle02.ActiveSheet.RowCount).Select(Function(r) f.sprBundle02.ActiveSheet.GetText(r, f.sprBundle02.ActiveSheet.Columns("BD_img").Index)).ToArray())
                        ' After a room change a listed file that is gone only reports it.
                        Dim item = f.cmbDoctor.SelectedItem
                        f.cmbDoctor.SelectedIndex = -1
                        f.cmbDoctor.SelectedItem = item
                        File.Delete(Path.Combine(root, "87", "d.png"))
                        Raise(f.sprImageChoice, "CellClick", New CellClickEventArgs(Nothing, choice("d.png"), 1, 0, 0, MouseButtons.Left, False, False))
                        Assert.Equal("이미지가 없습니다.!!", ui.Seen.Last())
                        ' A bundle image of a doctor stopped today is deleted and the later ones move up.
                        Raise(f.sprBundle01, "CellClick", New CellClickEventArgs(Nothing, 0, 0, 0, 0, MouseButtons.Left, False, False))
                        My_EXECUTE(myCon, "UPDATE doctor SET doctor_jungji = '20010101' WHERE doctor_code = '87'", WSREC.DBDir)
                        f.삭제ToolStripMenuItem.PerformClick()
                        Assert.Equal({"1|b.png", "2|d.png"}, paths("87001"))
                    Finally
                        f.Dispose()
                        ui.Dispose()
                        My_EXECUTE(myCon, "DELETE FROM imc WHERE imc_jinchal = '87'", WSREC.DBDir)
                    End Try
                End Sub)
        Finally
            WSREC.Setup56 = before
        End Try
    End Sub

    ' With no image folder in the settings the user is asked to set one; declining shows the code's message and
    ' no image list opens.
    <Fact>
    Public Sub ImageListShow_WithoutAFolder_ShowsTheMessage()
        Db.Open()
        Dim before = WSREC.Setup56
        WSREC.Setup56 = ""
        Try
            Sta.Run(
                Sub()
                    Using ui As New Ui With {.Answer = DialogResult.No}
                        Call New welneLor.clsEMRNewViewer().ImageListShow()
                        ' (bundles saved earlier may first report their images missing from no folder)
                        Assert.StartsWith("Client Setup 29번 항목에 이미지경로를 설정해주세요", ui.Seen(ui.Seen.Count - 2))
                        Assert.Equal("환경설정(29번)에서 이미지 경로를 설정해주세요!!", ui.Seen.Last())
                    End Using
                    Assert.Empty(Application.OpenForms.OfType(Of welneLor.frmImage)())
                End Sub)
        Finally
            WSREC.Setup56 = before
        End Try
    End Sub

    ' The image viewer module (pelnodexImage.exe, loaded by file name) shows the image.
    <Fact>
    Public Sub ImgViewer_ShowsTheImage()
        Sta.Run(
            Sub()
                Call New welneLor.clsEMRNewViewer().ImgViewer(White(64, 48))
                Ui.Pump(200)
                Dim v = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.GetType().FullName = "pelnodexImage.viewer")
                Try
                    Dim shown = AllControls(v).OfType(Of PictureBox)().Single()
                    Assert.True(v.Visible AndAlso shown.Visible)
                    Assert.Equal(New Size(64, 48), shown.Image.Size)
                Finally
                    v.Close()
                End Try
            End Sub)
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Raises a spread event as the spread raises it on a user's click.</summary>
    Friend Shared Sub Raise(spr As FpSpread, name As String, e As EventArgs)
        Dim d = CType(GetType(FpSpread).GetField(name & "Event", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(spr), [Delegate])
        d.DynamicInvoke(spr, e)
    End Sub
End Class
