' Stand-in for the spreadsheet control's cell renderer (FarPoint.Win.Spread): draws cells, spans, borders, check boxes, combo text, buttons and images, on screen and on the printed page.
Imports System.Drawing.Drawing2D
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Friend Class SheetPainter
        Public Sheet As SheetView
        Public Area As SheetArea
        Public Rows As New List(Of Integer)
        Public Cols As New List(Of Integer)
        Public RowY As Func(Of Integer, Integer)
        Public ColX As Func(Of Integer, Integer)
        Public ShowGrid As Boolean = True
        Public ShowBorders As Boolean = True
        Public ShowColor As Boolean = True
        Public Printing As Boolean
        Public ActiveRow As Integer = -1, ActiveCol As Integer = -1
        Public ButtonDrawMode As ButtonDrawModes = ButtonDrawModes.Always
        Public DefaultFont As Font = Control.DefaultFont
        Public HeaderBack As Color = Color.Empty

        Private Function Height(r As Integer) As Integer
            Return CInt(Area.RowHeight(r))
        End Function
        Private Function Width(c As Integer) As Integer
            Return CInt(Area.ColumnWidth(c))
        End Function

        ''' <summary>Every visible cell block with its rectangle; a span is drawn once, from its first visible cell.</summary>
        Public Iterator Function Blocks() As IEnumerable(Of Tuple(Of Integer, Integer, Rectangle))
            If Rows.Count = 0 OrElse Cols.Count = 0 Then Return
            Dim firstR = Rows(0), firstC = Cols(0)
            Dim rowSet = New HashSet(Of Integer)(Rows), colSet = New HashSet(Of Integer)(Cols)
            For Each r In Rows
                If Height(r) <= 0 Then Continue For
                For Each c In Cols
                    If Width(c) <= 0 Then Continue For
                    Dim span = Area.FindSpan(r, c)
                    If span Is Nothing Then
                        Yield Tuple.Create(r, c, New Rectangle(ColX(c), RowY(r), Width(c), Height(r)))
                    Else
                        Dim drawR = span.Row, drawC = span.Column
                        While Not rowSet.Contains(drawR) AndAlso drawR < span.Row + span.RowCount - 1
                            drawR += 1
                        End While
                        While Not colSet.Contains(drawC) AndAlso drawC < span.Column + span.ColumnCount - 1
                            drawC += 1
                        End While
                        If drawR <> r OrElse drawC <> c Then Continue For
                        Dim w = 0, h = 0
                        For i = span.Column To span.Column + span.ColumnCount - 1
                            w += Width(i)
                        Next
                        For i = span.Row To span.Row + span.RowCount - 1
                            h += Height(i)
                        Next
                        Dim x = ColX(c), y = RowY(r)
                        For i = span.Column To c - 1
                            x -= Width(i)
                        Next
                        For i = span.Row To r - 1
                            y -= Height(i)
                        Next
                        Yield Tuple.Create(span.Row, span.Column, New Rectangle(x, y, w, h))
                    End If
                Next
            Next
        End Function

        Private Function Pick(r As Integer, c As Integer, f As Func(Of CellData, Color)) As Color
            Return Area.Resolve(Of Color)(r, c, f, Function(v) v <> Color.Empty, Color.Empty)
        End Function

        Public Sub Paint(g As Graphics)
            Dim blocks = Me.Blocks().ToList()
            Dim gridColor = If(Sheet.HorizontalGridLine IsNot Nothing, Sheet.HorizontalGridLine.Color, Color.LightGray)
            Dim showH = ShowGrid AndAlso Sheet.HorizontalGridLine IsNot Nothing AndAlso Sheet.HorizontalGridLine.Type <> GridLineType.None
            Dim showV = ShowGrid AndAlso Sheet.VerticalGridLine IsNot Nothing AndAlso Sheet.VerticalGridLine.Type <> GridLineType.None
            For Each b In blocks
                Dim r = b.Item1, c = b.Item2, rect = b.Item3
                Dim back = Pick(r, c, Function(d) d.BackColor)
                If back = Color.Empty Then back = Sheet.DefaultStyle.BackColor
                If back = Color.Empty Then back = If(HeaderBack <> Color.Empty, HeaderBack, Color.White)
                If Not ShowColor Then back = Color.White
                Using br As New SolidBrush(back)
                    g.FillRectangle(br, rect)
                End Using
                If showH Then
                    Using p As New Pen(gridColor)
                        g.DrawLine(p, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
                    End Using
                End If
                If showV Then
                    Using p As New Pen(If(Sheet.VerticalGridLine.Color = Color.Empty, gridColor, Sheet.VerticalGridLine.Color))
                        g.DrawLine(p, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
                    End Using
                End If
                PaintContent(g, r, c, rect)
            Next
            If ShowBorders Then
                For Each b In blocks
                    Dim d = Area.GetCell(b.Item1, b.Item2)
                    Dim border = If(d IsNot Nothing AndAlso d.Border IsNot Nothing, d.Border, Nothing)
                    If border Is Nothing Then
                        Dim rd = Area.GetRow(b.Item1), cd = Area.GetCol(b.Item2)
                        border = If(rd IsNot Nothing AndAlso rd.Border IsNot Nothing, rd.Border, If(cd IsNot Nothing, cd.Border, Nothing))
                    End If
                    If border IsNot Nothing Then DrawBorder(g, border, b.Item3)
                Next
            End If
        End Sub

        Private Shared Function SidePen(side As FarPoint.Win.ComplexBorderSide) As Pen
            Dim p As New Pen(If(side.Color = Color.Empty, Color.Black, side.Color), side.Width)
            Select Case side.Style
                Case FarPoint.Win.ComplexBorderSideStyle.DashedLine, FarPoint.Win.ComplexBorderSideStyle.MediumDashed : p.DashStyle = DashStyle.Dash
                Case FarPoint.Win.ComplexBorderSideStyle.DottedLine, FarPoint.Win.ComplexBorderSideStyle.HairLine, FarPoint.Win.ComplexBorderSideStyle.OneDot : p.DashStyle = DashStyle.Dot
                Case FarPoint.Win.ComplexBorderSideStyle.DashDot, FarPoint.Win.ComplexBorderSideStyle.MediumDashDot, FarPoint.Win.ComplexBorderSideStyle.SlantedDashDot : p.DashStyle = DashStyle.DashDot
                Case FarPoint.Win.ComplexBorderSideStyle.DashDotDot, FarPoint.Win.ComplexBorderSideStyle.MediumDashDotDot : p.DashStyle = DashStyle.DashDotDot
                Case FarPoint.Win.ComplexBorderSideStyle.DoubleLine : p.CompoundArray = New Single() {0, 0.34F, 0.66F, 1}
            End Select
            Return p
        End Function

        Private Shared Sub DrawBorder(g As Graphics, border As FarPoint.Win.ComplexBorder, rect As Rectangle)
            Dim sides = {border.Left, border.Top, border.Right, border.Bottom}
            Dim pts = {
                ({New Point(rect.Left, rect.Top), New Point(rect.Left, rect.Bottom - 1)}),
                ({New Point(rect.Left, rect.Top), New Point(rect.Right - 1, rect.Top)}),
                ({New Point(rect.Right - 1, rect.Top), New Point(rect.Right - 1, rect.Bottom - 1)}),
                ({New Point(rect.Left, rect.Bottom - 1), New Point(rect.Right - 1, rect.Bottom - 1)})}
            For i = 0 To 3
                Dim s = sides(i)
                If s Is Nothing OrElse s.Style = FarPoint.Win.ComplexBorderSideStyle.None Then Continue For
                Using p = SidePen(s)
                    g.DrawLine(p, pts(i)(0), pts(i)(1))
                End Using
            Next
        End Sub

        Private Sub PaintContent(g As Graphics, r As Integer, c As Integer, rect As Rectangle)
            Dim d = Area.GetCell(r, c)
            Dim value = If(d Is Nothing, Nothing, d.Value)
            Dim ct = Area.CellTypeAt(r, c)
            Dim fore = Pick(r, c, Function(x) x.ForeColor)
            If fore = Color.Empty Then fore = Sheet.DefaultStyle.ForeColor
            If fore = Color.Empty OrElse Not ShowColor Then fore = Color.Black
            Dim font = Area.Resolve(Of Font)(r, c, Function(x) x.Font, Function(v) v IsNot Nothing, If(Sheet.DefaultStyle.Font, DefaultFont))
            Dim ha = Area.Resolve(Of CellHorizontalAlignment?)(r, c, Function(x) x.HAlign, Function(v) v.HasValue AndAlso v.Value <> CellHorizontalAlignment.General, Sheet.DefaultStyle.HorizontalAlignment).Value
            Dim va = Area.Resolve(Of CellVerticalAlignment?)(r, c, Function(x) x.VAlign, Function(v) v.HasValue AndAlso v.Value <> CellVerticalAlignment.General, Sheet.DefaultStyle.VerticalAlignment).Value
            Dim pad = If(d IsNot Nothing AndAlso d.Padding IsNot Nothing, d.Padding, Nothing)
            Dim inner = Rectangle.Inflate(rect, -2, -1)
            If pad IsNot Nothing Then inner = New Rectangle(rect.X + pad.Left, rect.Y + pad.Top, rect.Width - pad.Left - pad.Right, rect.Height - pad.Top - pad.Bottom)
            Dim state = g.Save()
            g.SetClip(rect, CombineMode.Intersect)
            Try
                Dim bgPic = If(TypeOf ct Is EmptyCellType, DirectCast(ct, EmptyCellType).BackgroundImage, If(TypeOf ct Is GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType, DirectCast(ct, GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType).BackgroundImage, Nothing))
                If bgPic IsNot Nothing AndAlso bgPic.Image IsNot Nothing Then DrawImage(g, bgPic.Image, rect, bgPic.Style, ha, va)
                If TypeOf ct Is ImageCellType OrElse (ct Is Nothing AndAlso TypeOf value Is Image) Then
                    Dim img = TryCast(value, Image)
                    If img IsNot Nothing Then DrawImage(g, img, rect, If(TypeOf ct Is ImageCellType, DirectCast(ct, ImageCellType).Style, FarPoint.Win.RenderStyle.Normal), ha, va)
                ElseIf TypeOf ct Is CheckBoxCellType Then
                    DrawCheck(g, DirectCast(ct, CheckBoxCellType), value, inner, font, fore, ha, va)
                ElseIf TypeOf ct Is ButtonCellType Then
                    Dim bt = DirectCast(ct, ButtonCellType)
                    Dim br = Rectangle.Inflate(rect, -1, -1)
                    Using b As New SolidBrush(bt.ButtonColor)
                        g.FillRectangle(b, br)
                    End Using
                    ControlPaint.DrawBorder3D(g, br, Border3DStyle.Raised)
                    DrawText(g, bt.Text, font, fore, br, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False, False)
                ElseIf TypeOf ct Is ColorPickerCellType AndAlso TypeOf value Is Color Then
                    Using b As New SolidBrush(CType(value, Color))
                        g.FillRectangle(b, Rectangle.Inflate(inner, -2, -2))
                    End Using
                Else
                    Dim text = (If(ct, SheetView.General)).FormatValue(value)
                    If TypeOf ct Is NumberCellType AndAlso ha = CellHorizontalAlignment.General Then ha = CellHorizontalAlignment.Right
                    If ha = CellHorizontalAlignment.General AndAlso ct Is Nothing AndAlso (TypeOf value Is Double OrElse TypeOf value Is Integer OrElse TypeOf value Is Decimal) Then ha = CellHorizontalAlignment.Right
                    Dim tct = TryCast(ct, TextCellType)
                    Dim wrap = tct IsNot Nothing AndAlso (tct.Multiline OrElse tct.WordWrap)
                    Dim shrink = tct IsNot Nothing AndAlso tct.ShrinkToFit
                    Dim textRect = inner
                    If TypeOf ct Is ComboBoxCellType AndAlso Not Printing AndAlso (ButtonDrawMode = ButtonDrawModes.Always OrElse (r = ActiveRow AndAlso c = ActiveCol)) Then
                        Dim btn = New Rectangle(rect.Right - 17, rect.Top + 1, 16, rect.Height - 2)
                        ControlPaint.DrawComboButton(g, btn, ButtonState.Normal)
                        textRect.Width -= 17
                    End If
                    DrawText(g, text, font, fore, textRect, ha, va, wrap, shrink)
                End If
                If d IsNot Nothing AndAlso Not String.IsNullOrEmpty(d.Note) AndAlso Not Printing Then
                    g.FillPolygon(Brushes.Red, {New Point(rect.Right - 6, rect.Top), New Point(rect.Right, rect.Top), New Point(rect.Right, rect.Top + 6)})
                End If
            Finally
                g.Restore(state)
            End Try
        End Sub

        Friend Shared Sub DrawText(g As Graphics, text As String, font As Font, fore As Color, rect As Rectangle, ha As CellHorizontalAlignment, va As CellVerticalAlignment, wrap As Boolean, shrink As Boolean)
            If String.IsNullOrEmpty(text) Then Return
            Using sf As New StringFormat
                sf.Alignment = If(ha = CellHorizontalAlignment.Center, StringAlignment.Center, If(ha = CellHorizontalAlignment.Right, StringAlignment.Far, StringAlignment.Near))
                sf.LineAlignment = If(va = CellVerticalAlignment.Top, StringAlignment.Near, If(va = CellVerticalAlignment.Bottom, StringAlignment.Far, StringAlignment.Center))
                If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                sf.Trimming = StringTrimming.None
                Dim f = font
                Dim made As Font = Nothing
                If shrink Then
                    Dim sz = g.MeasureString(text, font, If(wrap, rect.Width, 100000), sf)
                    Dim scale = Math.Min(If(sz.Width > rect.Width AndAlso Not wrap, rect.Width / sz.Width, 1.0F), If(sz.Height > rect.Height, rect.Height / sz.Height, 1.0F))
                    If scale < 1 Then
                        made = New Font(font.FontFamily, Math.Max(4.0F, font.Size * CSng(scale)), font.Style, font.Unit)
                        f = made
                    End If
                End If
                Using b As New SolidBrush(fore)
                    g.DrawString(text, f, b, rect, sf)
                End Using
                made?.Dispose()
            End Using
        End Sub

        Private Shared Sub DrawCheck(g As Graphics, ct As CheckBoxCellType, value As Object, rect As Rectangle, font As Font, fore As Color, ha As CellHorizontalAlignment, va As CellVerticalAlignment)
            Dim isOn = CheckBoxCellType.IsChecked(value)
            Dim size = 13
            Dim caption = If(isOn AndAlso ct.TextTrue <> "", ct.TextTrue, If(Not isOn AndAlso ct.TextFalse <> "", ct.TextFalse, ct.Caption))
            Dim captionW = If(String.IsNullOrEmpty(caption), 0, CInt(g.MeasureString(caption, font).Width) + 2)
            Dim total = size + captionW
            Dim x = If(ha = CellHorizontalAlignment.Center OrElse (ha = CellHorizontalAlignment.General AndAlso captionW = 0), rect.X + (rect.Width - total) \ 2, If(ha = CellHorizontalAlignment.Right, rect.Right - total, rect.X + 1))
            Dim y = If(va = CellVerticalAlignment.Top, rect.Y + 1, If(va = CellVerticalAlignment.Bottom, rect.Bottom - size - 1, rect.Y + (rect.Height - size) \ 2))
            Dim box = New Rectangle(x, y, size, size)
            Dim pic = ct.Picture
            Dim img = If(pic Is Nothing, Nothing, If(isOn, If(pic.True, pic.TrueDisabled), If(pic.False, pic.FalseDisabled)))
            If img IsNot Nothing AndAlso img.Width > 1 Then
                g.DrawImage(img, box)
            Else
                g.FillRectangle(Brushes.White, box)
                g.DrawRectangle(Pens.DimGray, box)
                If isOn Then
                    Using p As New Pen(Color.Black, 2)
                        g.DrawLines(p, {New Point(box.X + 3, box.Y + 6), New Point(box.X + 5, box.Y + 9), New Point(box.X + 10, box.Y + 3)})
                    End Using
                End If
            End If
            If captionW > 0 Then
                DrawText(g, caption, font, fore, New Rectangle(box.Right + 2, rect.Y, Math.Max(1, rect.Right - box.Right - 2), rect.Height), CellHorizontalAlignment.Left, va, False, False)
            End If
        End Sub

        Private Shared Sub DrawImage(g As Graphics, img As Image, rect As Rectangle, style As FarPoint.Win.RenderStyle, ha As CellHorizontalAlignment, va As CellVerticalAlignment)
            Select Case style
                Case FarPoint.Win.RenderStyle.Stretch
                    g.DrawImage(img, rect)
                Case FarPoint.Win.RenderStyle.StretchAndScale
                    Dim s = Math.Min(rect.Width / img.Width, rect.Height / img.Height)
                    Dim w = CInt(img.Width * s), h = CInt(img.Height * s)
                    g.DrawImage(img, New Rectangle(rect.X + (rect.Width - w) \ 2, rect.Y + (rect.Height - h) \ 2, w, h))
                Case FarPoint.Win.RenderStyle.Tile
                    For y = rect.Y To rect.Bottom - 1 Step Math.Max(1, img.Height)
                        For x = rect.X To rect.Right - 1 Step Math.Max(1, img.Width)
                            g.DrawImage(img, New Rectangle(x, y, img.Width, img.Height))
                        Next
                    Next
                Case Else
                    Dim x = If(ha = CellHorizontalAlignment.Center, rect.X + (rect.Width - img.Width) \ 2, If(ha = CellHorizontalAlignment.Right, rect.Right - img.Width, rect.X))
                    Dim y = If(va = CellVerticalAlignment.Center, rect.Y + (rect.Height - img.Height) \ 2, If(va = CellVerticalAlignment.Bottom, rect.Bottom - img.Height, rect.Y))
                    g.DrawImage(img, New Rectangle(x, y, img.Width, img.Height))
            End Select
        End Sub
    End Class

End Namespace
