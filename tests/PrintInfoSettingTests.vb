Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

<Collection("FormListData")>
Public Class PrintInfoSettingTests

    ''' <summary>A wide saved form (two pages wide at full size) with page breaks before rows 10 and 20.</summary>
    Private Shared Function SavedForm(code As String, notSmartPrint As String) As FpSpread
        Dim t = FormListData.Sheet(30, "첫째 쪽", "둘째 쪽", "셋째 쪽")
        With t.Sheets(0)
            .ColumnCount = 8
            For c = 0 To 7
                .Columns(c).Width = 190
            Next
            .Cells(0, 7).Value = "오른쪽 끝"
            .Rows(10).PageBreak = True
            .Rows(20).PageBreak = True
        End With
        FormListData.Template(code, "J 인쇄서식", "", t, notSmartPrint)
        Dim fp As New FpSpread
        fp.Open(EMRFormData.FssFileCreate(MRFormData.GetModel(code, "mrf_file", Nothing).file, code, "2"))
        Return fp
    End Function

    Private Shared Function PdfPages(code As String, fp As FpSpread) As Integer
        Dim pdf = IO.Path.Combine(IO.Path.GetTempPath(), code & ".pdf")
        If IO.File.Exists(pdf) Then IO.File.Delete(pdf)
        Dim v As New welneLor.clsEMRNewViewer
        v.PrintInfoSetting(fp, 0, code, False, False, pdf, False)
        fp.SafePrint(fp, 0)
        Return Pages(pdf)
    End Function

    Private Shared Function Pages(pdf As String) As Integer
        Return Text.RegularExpressions.Regex.Matches(IO.File.ReadAllText(pdf), "/Type\s*/Page[^s]").Count
    End Function

    ' Smart print fits the form one page wide, one page per page break section; a form whose stored
    ' setting turns smart print off prints at full size, still breaking where the sheet says.
    <Fact>
    Public Sub PrintInfoSetting_PrintsToPdfByTheStoredSetting()
        Sta.Run(Sub()
                    Db.Open()
                    Dim smart = SavedForm("J24P", "0")
                    Assert.Equal(3, PdfPages("J24P", smart))
                    Assert.True(smart.Sheets(0).PrintInfo.UseSmartPrint)

                    Dim own = SavedForm("J24N", "1")
                    Assert.Equal(6, PdfPages("J24N", own))
                    Assert.False(own.Sheets(0).PrintInfo.UseSmartPrint)
                End Sub)
    End Sub

    ' The example host does the caller's part: it opens the stored form in its spread, makes the
    ' call, then prints the sheet to the PDF file given (smart print: 3 pages) and ends.
    <Fact>
    Public Sub Host_PrintsTheStoredFormToThePdfFile()
        Sta.Run(Sub() SavedForm("J29H", "0").Dispose())
        Dim pdf = IO.Path.Combine(IO.Path.GetTempPath(), "J29H-host.pdf")
        If IO.File.Exists(pdf) Then IO.File.Delete(pdf)
        Using p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", $"Host.exe PrintInfoSetting 0 J29H False False ""{pdf}""") With {
                                                .UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
            Dim ended = p.WaitForExit(60000)
            If Not ended Then p.Kill()
            Assert.True(ended)
        End Using
        Assert.Equal(3, Pages(pdf))
    End Sub
    ' The printer gets the wide form on landscape pages, every text on them, the last cell's too when
    ' texts are not shrunk; the preview shows it on landscape pages.
    <Fact>
    Public Sub PrintInfoSetting_PrintsAWideFormOnLandscapePages()
        Dim previewPages As New List(Of Drawing.Size)
        Dim printed = Ui.Printed(
            Sub() Sta.Run(
                Sub()
                    Db.Open()
                    Dim fp = SavedForm("J34L", "0")
                    fp.Sheets(0).Cells(29, 7).Value = "마지막칸"
                    Dim v As New welneLor.clsEMRNewViewer
                    v.PrintInfoSetting(fp, 0, "J34L", False, False, "", True)
                    fp.SafePrint(fp, 0)
                    v.PrintInfoSetting(fp, 0, "J34L", True)
                    Using New WhenOpen(Of PrintPreviewDialog)(
                        Sub(dlg)
                            Dim pc As New Drawing.Printing.PreviewPrintController
                            dlg.Document.PrintController = pc
                            dlg.Document.Print()
                            previewPages.AddRange(pc.GetPreviewPageInfo().Select(Function(p) p.Image.Size))
                            dlg.Close()
                        End Sub)
                        fp.SafePrint(fp, 0)
                    End Using
                End Sub))
        Assert.Equal(3, previewPages.Count)
        Assert.All(previewPages, Sub(s) Assert.True(s.Width > s.Height))
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(printed.Info, "size:\s+841(\.\d+)? x 595").Count)
        Assert.DoesNotMatch("rot:\s+[1-9]", printed.Info)
        For Each w In {"첫째 쪽", "둘째 쪽", "셋째 쪽", "오른쪽 끝", "마지막칸"}
            Assert.Contains(w, printed.Text)
        Next
    End Sub
End Class
