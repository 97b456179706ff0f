Imports System.IO

''' <summary>Forms saved by the old spread (clsEMRNewViewer.axSpreadConvert, axSpread_GetImage,
''' axSpread_PrintPreview).</summary>
Public Class AxSpreadTests
    ''' <summary>Writes a grid file of the old spread's format (records of tab-separated fields).</summary>
    Private Shared Function GridFile(name As String, ParamArray records As String()) As String
        Dim file = Path.Combine(Path.GetTempPath(), name)
        IO.File.WriteAllLines(file, {"AXGRID" & vbTab & "1"}.Concat(records.Select(Function(r) r.Replace("|", vbTab))))
        Return file
    End Function

    ' A grid of a few cells becomes a sheet with the same texts, tag, check box, sizes (a width unit is 8.6
    ' pixels, a height unit 1/0.7) and span; a file that is not there gives Nothing.
    <Fact>
    Public Sub AxSpreadConvert_CopiesCellsSizesAndSpans_MissingFileGivesNothing()
        Db.Open()
        Dim file = GridFile("k23convert.axg", "MAXROWS|3", "MAXCOLS|2", "COLWIDTH|1|10", "COLWIDTH|2|20", "ROWHEIGHT|2|14",
                            "SPAN|1|1|2|1", "CELL|1|1|Text|K 동의서", "CELL|1|2|Text|환자명", "CELL|2|2|Text|홍길동", "CELL|2|2|Tag|suname",
                            "CELL|1|3|Type|CheckBox", "CELL|1|3|Text|1")
        Sta.Run(
            Sub()
                Dim sv = New welneLor.clsEMRNewViewer().axSpreadConvert(file)
                Assert.Equal(3, sv.RowCount)
                Assert.Equal(2, sv.ColumnCount)
                Assert.Equal({"K 동의서", "환자명", "홍길동"}, {sv.Cells(0, 0).Text, sv.Cells(1, 0).Text, sv.Cells(1, 1).Text})
                Assert.Equal("suname", sv.Cells(1, 1).Tag)
                Assert.Equal(True, sv.Cells(2, 0).Value)
                Assert.Equal({86.0!, 172.0!}, {sv.Columns(0).Width, sv.Columns(1).Width})
                Assert.Equal(20.0!, sv.Rows(1).Height, 2)
                Dim span = sv.GetSpanCell(0, 0)
                Assert.Equal(2, span.ColumnCount)
                Assert.Equal(1, span.RowCount)

                Assert.Null(New welneLor.clsEMRNewViewer().axSpreadConvert(Path.Combine(Path.GetTempPath(), "k23none.axg")))
            End Sub)
    End Sub

    ' The picture of a grid has the size the grid is laid out to (two columns of 10, ten rows of 12) and shows
    ' all its cells: the first blue, the last red to the picture's far corner.
    <Fact>
    Public Sub AxSpreadGetImage_IsThePictureOfTheGrid()
        Dim file = GridFile("k23image.axg", "MAXROWS|10", "MAXCOLS|2", "COLWIDTH|1|10", "COLWIDTH|2|10",
                            "CELL|1|1|BackColor|#0000FF", "CELL|2|10|BackColor|#FF0000")
        Sta.Run(
            Sub()
                Dim img As Image
                Using ui As New Ui
                    img = New welneLor.clsEMRNewViewer().axSpread_GetImage(file)
                    Assert.Empty(ui.Seen)
                End Using
                Assert.Equal(New Size(189, 159), img.Size)
                Dim bmp = CType(img, Bitmap)
                Assert.Equal(Color.Blue.ToArgb(), bmp.GetPixel(5, 5).ToArgb())
                Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(100, 146).ToArgb())
                Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(186, 157).ToArgb())
            End Sub)
    End Sub

    ' The preview shows the spread's margins and knows its page count (80 rows of 12 make two A4 pages): a
    ' larger page number goes back to the last page; landscape is handed to the spread; the zoom button enlarges.
    <Fact>
    Public Sub AxSpreadPrintPreview_ShowsMarginsAndPages()
        Dim file = GridFile("k23preview.axg", {"MAXROWS|80", "MAXCOLS|2"}.Concat(Enumerable.Range(1, 80).Select(Function(r) "CELL|1|" & r & "|Text|줄 " & r)).ToArray())
        Sta.Run(
            Sub()
                Dim ax As New AxFPSpreadADO.AxfpSpread
                Assert.True(ax.LoadFromFile(file))
                ax.PrintMarginLeft = 70
                Dim seen As String = ""
                Using New WhenOpen(Of welneLor.frmEMRHtmlPreview)(
                    Sub(f)
                        seen = f.iiLeft.Value & " " & f.iiPage.Tag
                        f.iiPage.Value = 5
                        seen &= " " & f.iiPage.Value & " " & f.asprPrev.PageCurrent
                        f.optL.Checked = True
                        f.btnZoom.PerformClick()
                        seen &= " " & f.asprPrev.PageViewPercentage
                        f.Close()
                    End Sub)
                    Call New welneLor.clsEMRNewViewer().axSpread_PrintPreview(ax)
                End Using
                Assert.Equal("70 2 2 2 150", seen)
                Assert.Equal(FPSpreadADO.PrintOrientationConstants.PrintOrientationLandscape, ax.PrintOrientation)
            End Sub)
    End Sub
    ' 출력 in the preview sends the grid to the printer, every text at its place, on a landscape page
    ' when 가로 is chosen.
    <Fact>
    Public Sub AxSpreadPrintPreview_PrintsTheGrid()
        Dim file = GridFile("k34print.axg", "MAXROWS|30", "MAXCOLS|4", "CELL|1|1|Text|AAA", "CELL|4|1|Text|BBB", "CELL|4|16|Text|CCC", "CELL|1|30|Text|DDD")
        Dim printed = Ui.Printed(
            Sub() Sta.Run(
                Sub()
                    Dim ax As New AxFPSpreadADO.AxfpSpread
                    Assert.True(ax.LoadFromFile(file))
                    Using New WhenOpen(Of welneLor.frmEMRHtmlPreview)(
                        Sub(f)
                            f.optL.Checked = True
                            f.btnPrint.PerformClick()
                        End Sub)
                        Call New welneLor.clsEMRNewViewer().axSpread_PrintPreview(ax)
                    End Using
                End Sub))
        Assert.Matches("Page +1 size: +841(\.\d+)? x 595", printed.Info)
        Assert.DoesNotMatch("rot:\s+[1-9]", printed.Info)
        Assert.Matches("AAA +BBB\s+CCC\s+DDD", printed.Text)
    End Sub
End Class
