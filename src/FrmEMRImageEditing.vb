''' <summary>
''' 이미지 편집: shows a copy of an image on a canvas, lets the user draw on it with the mouse and
''' returns the result through RetImage (Nothing when cancelled). The caller's image is never drawn on.
''' </summary>
Public Class FrmEMRImageEditing

    ''' <summary>The edited image after 적용; Nothing until then.</summary>
    Public ReadOnly Property RetImage As Image

    ''' <summary>
    ''' Sent back as the first argument on 적용, but only when the callback takes two or more
    ''' parameters.
    ''' </summary>
    Private _callbackIndex As Integer
    Private _callback As [Delegate]

    ''' <summary>
    ''' The callback runs on 적용 with the edited image: with two parameters it gets (index, image),
    ''' with one just the image.
    ''' </summary>
    Public Sub SetCallback(index As Integer, callback As [Delegate])
        _callbackIndex = index
        _callback = callback
    End Sub

    ''' <summary>Fits the window to the canvas, within the working area of the screen.</summary>
    Public Sub SizeModeSetting()
        ' The window is sized from the client area the canvas needs. For example, a 800x500 canvas
        ' with a 40-pixel tool panel and a frame of 16x39 gives 820x583: width Max(804, 600) + 16,
        ' height 500 + 4 + 40 + 39. Each side is then limited to the screen's working area.
        Dim area = Screen.FromControl(Me).WorkingArea
        Dim extra = Me.Size - Me.ClientSize
        Dim w = Math.Max(DrawCtr.Width + 4, 600) + extra.Width
        Dim h = DrawCtr.Height + 4 + pnlTool.Height + extra.Height
        Me.Size = New Size(Math.Min(w, area.Width), Math.Min(h, area.Height))
        CenterCanvas()
    End Sub

    ''' <summary>Used after the image was replaced while the dialog is open: drops the undo steps and refits.</summary>
    Public Sub SpreadImageSetting()
        DrawCtr.ClearHistory()
        SizeModeSetting()
    End Sub

    Private Sub CenterCanvas()
        ' Max(0) keeps a canvas larger than the panel at the top left so it can be scrolled.
        ' AutoScrollPosition is added because Location is measured in scrolled coordinates.
        Dim x = Math.Max(0, (pnlCanvas.ClientSize.Width - DrawCtr.Width) \ 2)
        Dim y = Math.Max(0, (pnlCanvas.ClientSize.Height - DrawCtr.Height) \ 2)
        DrawCtr.Location = New Point(x + pnlCanvas.AutoScrollPosition.X, y + pnlCanvas.AutoScrollPosition.Y)
    End Sub

    Private Sub pnlCanvas_Resize(sender As Object, e As EventArgs) Handles pnlCanvas.Resize
        CenterCanvas()
    End Sub

    Private Sub btnColor_Click(sender As Object, e As EventArgs) Handles btnColor.Click
        Using dlg As New ColorDialog With {.Color = btnColor.BackColor}
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                btnColor.BackColor = dlg.Color
                DrawCtr.PenColor = dlg.Color
            End If
        End Using
    End Sub

    Private Sub nudWidth_ValueChanged(sender As Object, e As EventArgs) Handles nudWidth.ValueChanged
        DrawCtr.PenWidth = CSng(nudWidth.Value)
    End Sub

    Private Sub chkEraser_CheckedChanged(sender As Object, e As EventArgs) Handles chkEraser.CheckedChanged
        DrawCtr.Eraser = chkEraser.Checked
    End Sub

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        DrawCtr.Undo()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        DrawCtr.Reset()
    End Sub

    Private Sub FrmEMRImageEditing_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            DrawCtr.Undo()
            e.Handled = True
        End If
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ' GetImage returns a separate bitmap, so RetImage stays usable after the canvas is
        ' disposed with the form.
        _RetImage = DrawCtr.GetImage()
        If _callback IsNot Nothing Then
            ' DynamicInvoke passes arguments by position, so a two-parameter callback must take
            ' the index first.
            If _callback.Method.GetParameters.Length >= 2 Then
                _callback.DynamicInvoke(_callbackIndex, _RetImage)
            Else
                _callback.DynamicInvoke(_RetImage)
            End If
        End If
        ' ShowDialog then returns OK; any other way of closing leaves RetImage Nothing.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FrmEMRImageEditing_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Copies the toolbar's starting colour and width over the canvas defaults of red and 3.
        DrawCtr.PenColor = btnColor.BackColor
        DrawCtr.PenWidth = CSng(nudWidth.Value)
    End Sub

    ''' <summary>
    ''' The drawing surface. It keeps its own bitmap, the starting image and the undo steps.
    ''' </summary>
    Public Class DrawCanvas
        Inherits Control

        ''' <summary>
        ''' _bitmap is shown and drawn on; _original is kept for Reset; _history holds snapshots for
        ''' Undo. The canvas owns and disposes all of them.
        ''' </summary>
        Private _bitmap As Bitmap
        Private _original As Bitmap
        Private ReadOnly _history As New Stack(Of Bitmap)
        Private _last As Point
        Private _drawing As Boolean

        Public Property PenColor As Color = Color.Red
        Public Property PenWidth As Single = 3
        Public Property Eraser As Boolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            Cursor = Cursors.Cross
            ' Starts from a blank canvas, so _bitmap is set before any painting or drawing.
            SetClear(True, New Size(100, 100))
        End Sub

        ''' <summary>Starts editing a copy of image.</summary>
        Public Sub SetImage(image As Image)
            If image Is Nothing Then
                SetClear(True, New Size(100, 100))
                Return
            End If
            ' Copies the image, so the caller's image is neither drawn on nor disposed here.
            Start(New Bitmap(image))
        End Sub

        ''' <summary>With clear True, starts from a blank white canvas of the given size.</summary>
        Public Sub SetClear(clear As Boolean, size As Size)
            If Not clear Then Return
            ' Each side is at least 1, so a zero or negative size still gives a valid bitmap.
            Dim bmp As New Bitmap(Math.Max(1, size.Width), Math.Max(1, size.Height))
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
            End Using
            Start(bmp)
        End Sub

        Private Sub Start(bmp As Bitmap)
            _original?.Dispose()
            _bitmap?.Dispose()
            ' bmp becomes the restore point, and drawing goes onto a separate copy, so Reset can
            ' always return to it.
            _original = bmp
            _bitmap = New Bitmap(bmp)
            ClearHistory()
            ' Sizes the control to the image; SizeModeSetting and CenterCanvas work from this
            ' size.
            Size = _bitmap.Size
            Invalidate()
        End Sub

        Public Sub ClearHistory()
            For Each b In _history
                b.Dispose()
            Next
            _history.Clear()
        End Sub

        Public Sub Undo()
            If _history.Count = 0 Then Return
            ' The bitmap being replaced is disposed, and the snapshot taken before the last stroke
            ' or reset becomes current.
            _bitmap.Dispose()
            _bitmap = _history.Pop()
            Invalidate()
        End Sub

        ''' <summary>Back to the starting image; the step can be undone.</summary>
        Public Sub Reset()
            ' The current bitmap itself goes onto the stack with no copy, because a fresh copy of
            ' _original replaces it.
            _history.Push(_bitmap)
            _bitmap = New Bitmap(_original)
            Invalidate()
        End Sub

        ''' <summary>A copy of the current drawing.</summary>
        Public Function GetImage() As Image
            Return New Bitmap(_bitmap)
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            ' One snapshot per press, so a single Undo removes the whole stroke up to release.
            _history.Push(New Bitmap(_bitmap))
            _drawing = True
            _last = e.Location
            ' Draws a dot, so a click without moving still leaves a mark.
            DrawSegment(e.Location, e.Location)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Not _drawing Then Return
            DrawSegment(_last, e.Location)
            _last = e.Location
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _drawing = False
        End Sub

        Private Sub DrawSegment(a As Point, b As Point)
            Using g = Graphics.FromImage(_bitmap)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                ' The eraser paints white at three times the width, e.g. width 3 erases 9 wide.
                Dim w = If(Eraser, PenWidth * 3, PenWidth)
                Using p As New Pen(If(Eraser, Color.White, PenColor), w)
                    p.StartCap = Drawing2D.LineCap.Round
                    p.EndCap = Drawing2D.LineCap.Round
                    ' A single point is drawn as a filled circle of diameter w centred on it.
                    If a = b Then
                        Using br As New SolidBrush(p.Color)
                            g.FillEllipse(br, a.X - w / 2, a.Y - w / 2, w, w)
                        End Using
                    Else
                        g.DrawLine(p, a, b)
                    End If
                End Using
            End Using
            ' Only the segment's bounds are repainted, grown by PenWidth*3+2 on each side to cover
            ' the eraser's width (3 gives 11).
            Dim r = Rectangle.FromLTRB(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y), Math.Max(a.X, b.X), Math.Max(a.Y, b.Y))
            r.Inflate(CInt(PenWidth * 3) + 2, CInt(PenWidth * 3) + 2)
            Invalidate(r)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' Drawn unscaled at the origin because the control is exactly the bitmap's size.
            If _bitmap IsNot Nothing Then e.Graphics.DrawImageUnscaled(_bitmap, 0, 0)
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                ClearHistory()
                _bitmap?.Dispose()
                _original?.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Class
