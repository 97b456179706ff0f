' Stand-in for the spreadsheet control's printing (FpSpread.PrintSheet): pages through System.Drawing.Printing, preview with PrintPreviewDialog, PDF files through PDFsharp.
Imports System.Drawing.Printing
Imports System.IO

Namespace FarPoint.Win.Spread

    ''' <summary>Lays a sheet out on pages and draws them.</summary>
    Friend Class SheetPrinter
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _info As PrintInfo
        Private ReadOnly _font As Font
        Private _pages As New List(Of Tuple(Of Integer, Integer, Integer, Integer))
        Private _scale As Single = 1
        Private _pageIndex As Integer

        Private ReadOnly _overflow As Boolean

        Public Sub New(sheet As SheetView, font As Font, allowOverflow As Boolean)
            _overflow = allowOverflow
            _sheet = sheet
            _info = If(sheet.PrintInfo, New PrintInfo)
            _font = font
        End Sub

        Public ReadOnly Property Landscape As Boolean
            Get
                If _info.Orientation = PrintOrientation.Landscape Then Return True
                If _info.Orientation = PrintOrientation.Portrait Then Return False
                Dim w = Enumerable.Range(0, LastCol + 1).Sum(Function(c) _sheet.DataArea.ColumnWidth(c))
                Return w > 8.27 * 96 * 1.1
            End Get
        End Property

        Private ReadOnly Property Flags As NonEmptyItemFlag
            Get
                Return NonEmptyItemFlag.Data Or NonEmptyItemFlag.Style
            End Get
        End Property

        Private ReadOnly Property LastRow As Integer
            Get
                Dim r = _sheet.GetLastNonEmptyRow(Flags)
                For Each s In _sheet.DataArea.Spans
                    r = Math.Max(r, Math.Min(_sheet.RowCount - 1, s.Row + s.RowCount - 1))
                Next
                Return r
            End Get
        End Property

        Private ReadOnly Property LastCol As Integer
            Get
                Dim c = _sheet.GetLastNonEmptyColumn(Flags)
                For Each s In _sheet.DataArea.Spans
                    c = Math.Max(c, Math.Min(_sheet.ColumnCount - 1, s.Column + s.ColumnCount - 1))
                Next
                Return c
            End Get
        End Property

        ''' <summary>Splits the used part of the sheet into pages for a printable area given in hundredths of an inch.</summary>
        Public Sub Layout(area As SizeF)
            _pages.Clear()
            Dim lr = LastRow, lc = LastCol
            If lr < 0 OrElse lc < 0 Then Return
            Dim pxW = area.Width * 96 / 100, pxH = area.Height * 96 / 100
            Dim totalW = Enumerable.Range(0, lc + 1).Sum(Function(c) _sheet.DataArea.ColumnWidth(c))
            Dim totalH = Enumerable.Range(0, lr + 1).Sum(Function(r) _sheet.DataArea.RowHeight(r))
            _scale = Math.Max(0.01F, _info.ZoomFactor)
            If _info.UseSmartPrint Then
                Dim minFactor = 0.1F
                ' Only the EndFactor of the last ScaleRule in SmartPrintRules counts here, as the
                ' lowest scale allowed for one fitted scale. Other rule kinds are skipped, and
                ' StartFactor and Interval are never read. Spread instead works through the rules
                ' it is given, stepping a ScaleRule down from its start factor.
                For Each rule In _info.SmartPrintRules.OfType(Of ScaleRule)()
                    minFactor = rule.EndFactor
                Next
                Dim wide = Math.Max(1, _info.SmartPrintPagesWide), tall = Math.Max(1, _info.SmartPrintPagesTall)
                Dim fit = Math.Min(1.0F, Math.Min(CSng(pxW * wide / Math.Max(1, totalW)), CSng(pxH * tall / Math.Max(1, totalH))))
                _scale = Math.Max(minFactor, fit)
            End If
            ' Half a pixel of slack: a scale fitted to the page must not spill its last column or row by rounding.
            Dim colRuns As New List(Of Tuple(Of Integer, Integer))
            Dim start = 0, w As Single = 0
            For c = 0 To lc
                Dim cw = _sheet.DataArea.ColumnWidth(c) * _scale
                ' Only rows carry page breaks in this stub (see the row loop below). A page break
                ' set on a column is not honoured, while Spread breaks pages at both.
                If w + cw > pxW + 0.5F AndAlso c > start Then
                    colRuns.Add(Tuple.Create(start, c - 1))
                    start = c : w = 0
                End If
                w += cw
            Next
            colRuns.Add(Tuple.Create(start, lc))
            Dim rowRuns As New List(Of Tuple(Of Integer, Integer))
            start = 0 : Dim h As Single = 0
            For r = 0 To lr
                Dim rh = _sheet.DataArea.RowHeight(r) * _scale
                If r > start AndAlso (h + rh > pxH + 0.5F OrElse _sheet.Rows(r).PageBreak) Then
                    rowRuns.Add(Tuple.Create(start, r - 1))
                    start = r : h = 0
                End If
                h += rh
            Next
            rowRuns.Add(Tuple.Create(start, lr))
            For Each cr In colRuns
                For Each rr In rowRuns
                    _pages.Add(Tuple.Create(rr.Item1, rr.Item2, cr.Item1, cr.Item2))
                Next
            Next
        End Sub

        Public ReadOnly Property PageCount As Integer
            Get
                Return _pages.Count
            End Get
        End Property

        ''' <summary>Draws one page; g measures in hundredths of an inch from the page corner.</summary>
        Public Sub DrawPage(g As Graphics, index As Integer, bounds As RectangleF)
            If index >= _pages.Count Then Return
            Dim p = _pages(index)
            Dim rows = Enumerable.Range(p.Item1, p.Item2 - p.Item1 + 1).ToList()
            Dim cols = Enumerable.Range(p.Item3, p.Item4 - p.Item3 + 1).ToList()
            Dim wPx = cols.Sum(Function(c) _sheet.DataArea.ColumnWidth(c))
            Dim hPx = rows.Sum(Function(r) _sheet.DataArea.RowHeight(r))
            Dim unit = 100.0F / 96.0F * _scale
            Dim ox = bounds.X, oy = bounds.Y
            If _info.Centering = Centering.Horizontal OrElse _info.Centering = Centering.Both Then ox += Math.Max(0, (bounds.Width - wPx * unit) / 2)
            If _info.Centering = Centering.Vertical OrElse _info.Centering = Centering.Both Then oy += Math.Max(0, (bounds.Height - hPx * unit) / 2)
            Dim state = g.Save()
            g.TranslateTransform(ox, oy)
            g.ScaleTransform(unit, unit)
            Dim rowY As New Dictionary(Of Integer, Integer), colX As New Dictionary(Of Integer, Integer)
            Dim y = 0
            For Each r In rows
                rowY(r) = y : y += CInt(_sheet.DataArea.RowHeight(r))
            Next
            Dim x = 0
            For Each c In cols
                colX(c) = x : x += CInt(_sheet.DataArea.ColumnWidth(c))
            Next
            Dim painter As New SheetPainter With {
                .Sheet = _sheet, .Area = _sheet.DataArea, .Rows = rows, .Cols = cols, .Printing = True,
                .ShowGrid = _info.ShowGrid, .ShowColor = _info.ShowColor, .DefaultFont = _font, .AllowOverflow = _overflow,
                .RowY = Function(r) If(rowY.ContainsKey(r), rowY(r), RelY(rows(0), r)),
                .ColX = Function(c) If(colX.ContainsKey(c), colX(c), RelX(cols(0), c))}
            g.SetClip(New Rectangle(0, 0, x, y))
            painter.Paint(g)
            g.ResetClip()
            If _info.ShowBorder Then g.DrawRectangle(Pens.Black, 0, 0, x - 1, y - 1)
            g.Restore(state)
        End Sub

        Private Function RelY(first As Integer, r As Integer) As Integer
            Dim y = 0
            For i = r To first - 1
                y -= CInt(_sheet.DataArea.RowHeight(i))
            Next
            For i = first To r - 1
                y += CInt(_sheet.DataArea.RowHeight(i))
            Next
            Return y
        End Function

        Private Function RelX(first As Integer, c As Integer) As Integer
            Dim x = 0
            For i = c To first - 1
                x -= CInt(_sheet.DataArea.ColumnWidth(i))
            Next
            For i = first To c - 1
                x += CInt(_sheet.DataArea.ColumnWidth(i))
            Next
            Return x
        End Function

        Private Function Margins() As Margins
            Dim m = _info.Margin
            Return New Margins(m.Left, m.Right, m.Top, m.Bottom)
        End Function

        Public Function CreateDocument() As PrintDocument
            Dim doc As New PrintDocument
            doc.DocumentName = If(_info.JobName <> "", _info.JobName, _sheet.SheetName)
            If _info.Printer <> "" Then doc.PrinterSettings.PrinterName = _info.Printer
            If Landscape Then MonoPrinting.TurnPaper(doc.DefaultPageSettings)
            doc.DefaultPageSettings.Margins = Margins()
            AddHandler doc.BeginPrint, Sub() _pageIndex = 0
            AddHandler doc.PrintPage, Sub(s, e)
                                          ' The preview draws on a bitmap of a pixel a hundredth of an inch; the printer's graphics is kept from page to page.
                                          e.Graphics.ResetTransform()
                                          If doc.PrintController.IsPreview Then
                                              e.Graphics.PageUnit = GraphicsUnit.Display
                                          Else
                                              MonoPrinting.DrawInUnitsOf(e.Graphics, 100)
                                          End If
                                          ' Laid out on the page the printer gives.
                                          If _pageIndex = 0 Then Layout(New SizeF(e.MarginBounds.Width, e.MarginBounds.Height))
                                          DrawPage(e.Graphics, _pageIndex, e.MarginBounds)
                                          _pageIndex += 1
                                          e.HasMorePages = _pageIndex < PageCount
                                      End Sub
            Return doc
        End Function

        ''' <summary>Writes the pages to a PDF file (A4), each page drawn at 150 dpi and stored as JPEG; streams stay uncompressed, since the deflate output is not read cleanly everywhere under Mono.</summary>
        Public Sub WritePdf(fileName As String)
            Dim land = Landscape
            Dim pageW = If(land, 1169.0F, 827.0F), pageH = If(land, 827.0F, 1169.0F)
            Dim m = _info.Margin
            Layout(New SizeF(pageW - m.Left - m.Right, pageH - m.Top - m.Bottom))
            Const dpi As Single = 150
            Dim jpeg = Imaging.ImageCodecInfo.GetImageEncoders().First(Function(e) e.FormatID = Imaging.ImageFormat.Jpeg.Guid)
            Dim quality As New Imaging.EncoderParameters(1)
            quality.Param(0) = New Imaging.EncoderParameter(Imaging.Encoder.Quality, 92L)
            Using pdf As New PdfSharp.Pdf.PdfDocument
                pdf.Options.NoCompression = True
                pdf.Options.CompressContentStreams = False
                For i = 0 To Math.Max(1, PageCount) - 1
                    Using bmp As New Bitmap(CInt(pageW * dpi / 100), CInt(pageH * dpi / 100))
                        bmp.SetResolution(dpi, dpi)
                        Using g = Graphics.FromImage(bmp)
                            g.Clear(Color.White)
                            g.ScaleTransform(dpi / 100, dpi / 100)
                            DrawPage(g, i, New RectangleF(m.Left, m.Top, pageW - m.Left - m.Right, pageH - m.Top - m.Bottom))
                        End Using
                        Dim page = pdf.AddPage()
                        page.Width = PdfSharp.Drawing.XUnit.FromPoint(pageW * 72 / 100)
                        page.Height = PdfSharp.Drawing.XUnit.FromPoint(pageH * 72 / 100)
                        Using ms As New MemoryStream
                            bmp.Save(ms, jpeg, quality)
                            ms.Position = 0
                            Using xg = PdfSharp.Drawing.XGraphics.FromPdfPage(page), img = PdfSharp.Drawing.XImage.FromStream(ms)
                                xg.DrawImage(img, 0, 0, page.Width.Point, page.Height.Point)
                            End Using
                        End Using
                    End Using
                Next
                pdf.Save(fileName)
            End Using
        End Sub
    End Class

    ''' <summary>Printing under Mono, for both spread stand-ins.</summary>
    Friend Module MonoPrinting
        ''' <summary>Asks for a landscape page as the paper turned on its side: Mono's printing turns only the first page of a
        ''' landscape document, and its preview draws every page on paper of the portrait size.</summary>
        Sub TurnPaper(ps As PageSettings)
            Dim paper = ps.PaperSize
            ps.PaperSize = New PaperSize(paper.PaperName, Math.Max(paper.Width, paper.Height), Math.Min(paper.Width, paper.Height))
        End Sub

        ''' <summary>Draws on the printer's graphics in units of 1/<paramref name="perInch"/> inch, as points scaled: Mono's printer
        ''' graphics places text laid out in a rectangle wrongly in display and pixel units.</summary>
        Sub DrawInUnitsOf(g As Graphics, perInch As Single)
            g.PageUnit = GraphicsUnit.Point
            g.ScaleTransform(72 / perInch, 72 / perInch)
        End Sub
    End Module

    Partial Public Class FpSpread
        ''' <summary>Prints a sheet (or every sheet for -1) as its PrintInfo says: to a PDF file, to a preview, or to the printer.</summary>
        Public Sub PrintSheet(sheetIndex As Integer)
            StopCellEditing()
            Dim targets = If(sheetIndex < 0, Sheets.ToList(), New List(Of SheetView) From {Sheets(sheetIndex)})
            For Each sv In targets
                Dim printer As New SheetPrinter(sv, Font, AllowCellOverflow)
                Dim info = If(sv.PrintInfo, New PrintInfo)
                If info.PrintToPdf AndAlso info.PdfFileName <> "" Then
                    printer.WritePdf(info.PdfFileName)
                    Continue For
                End If
                Using doc = printer.CreateDocument()
                    If info.Preview Then
                        Using dlg As New PrintPreviewDialog With {.Document = doc, .UseAntiAlias = True}
                            dlg.ShowDialog(FindForm())
                        End Using
                    Else
                        doc.Print()
                    End If
                End Using
            Next
        End Sub

        ''' <summary>Prints a sheet of the given spread, reporting a print failure in a message instead of throwing.</summary>
        Public Sub SafePrint(spread As FpSpread, sheetIndex As Integer)
            Try
                spread.PrintSheet(sheetIndex)
            Catch ex As Exception When TypeOf ex Is InvalidPrinterException OrElse TypeOf ex Is ComponentModel.Win32Exception OrElse TypeOf ex Is IOException
                MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub
    End Class

End Namespace
