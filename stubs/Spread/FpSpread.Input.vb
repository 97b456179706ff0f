' Stand-in for the spreadsheet control (FarPoint.Win.Spread.FpSpread), part two: drawing of headers and tabs, mouse and keys, the in-place editor.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Partial Public Class FpSpread

#Region "Drawing"
        Private Function HeaderColor() As Color
            Return If(Skin IsNot Nothing AndAlso Skin.BackColor <> Color.Empty, Skin.BackColor, SystemColors.Control)
        End Function

        Friend Shared Function ColumnLetters(c As Integer) As String
            Dim s = ""
            c += 1
            While c > 0
                Dim m = (c - 1) Mod 26
                s = ChrW(65 + m) & s
                c = (c - 1) \ 26
            End While
            Return s
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim sv = ActiveSheet
            If _layoutDirty Then
                _layoutDirty = False
                SyncBars()
                PerformLayout()
            End If
            Dim g = e.Graphics
            Dim dr = DataRect
            Using b As New SolidBrush(If(sv Is Nothing, BackColor, sv.GrayAreaBackColor))
                g.FillRectangle(b, ClientRectangle)
            End Using
            If sv Is Nothing Then Return
            Dim hh = HeaderHeight(sv), hw = HeaderWidth(sv)
            Dim rows As New List(Of Integer), cols As New List(Of Integer)
            Dim y = 0
            For r = _top To sv.RowCount - 1
                If y > dr.Height Then Exit For
                rows.Add(r)
                y += CInt(sv.DataArea.RowHeight(r))
            Next
            Dim x = 0
            For c = _left To sv.ColumnCount - 1
                If x > dr.Width Then Exit For
                cols.Add(c)
                x += CInt(sv.DataArea.ColumnWidth(c))
            Next
            Dim state = g.Save()
            g.SetClip(dr)
            Dim p As New SheetPainter With {
                .Sheet = sv, .Area = sv.DataArea, .Rows = rows, .Cols = cols,
                .RowY = Function(r) dr.Y + RowTop(sv, r), .ColX = Function(c) dr.X + ColLeft(sv, c),
                .ActiveRow = sv.ActiveRowIndex, .ActiveCol = sv.ActiveColumnIndex, .ButtonDrawMode = ButtonDrawMode, .DefaultFont = Font, .AllowOverflow = AllowCellOverflow}
            p.Paint(g)
            ' selection and active cell
            Using sel As New SolidBrush(Color.FromArgb(60, 51, 153, 255))
                Dim activeBlock = CellBounds(sv, sv.ActiveRowIndex, sv.ActiveColumnIndex)
                For i = 0 To sv.SelectionCount - 1
                    Dim s = sv.GetSelection(i)
                    Dim rc = Rectangle.FromLTRB(dr.X + ColLeft(sv, s.Column), dr.Y + RowTop(sv, s.Row), dr.X + ColLeft(sv, s.Column + s.ColumnCount), dr.Y + RowTop(sv, s.Row + s.RowCount))
                    If rc <> activeBlock Then g.FillRectangle(sel, rc)
                Next
            End Using
            If sv.RowCount > 0 AndAlso sv.ColumnCount > 0 Then
                Dim ac = CellBounds(sv, sv.ActiveRowIndex, sv.ActiveColumnIndex)
                Using pen As New Pen(Color.FromArgb(33, 115, 70), 2)
                    g.DrawRectangle(pen, ac.X + 1, ac.Y + 1, ac.Width - 2, ac.Height - 2)
                End Using
            End If
            g.Restore(state)
            ' headers
            If hh > 0 Then
                state = g.Save()
                g.SetClip(New Rectangle(hw, 0, dr.Width, hh))
                Dim hrows = Enumerable.Range(0, sv.ColumnHeaderArea.RowCount).ToList()
                Dim hp As New SheetPainter With {
                    .Sheet = sv, .Area = sv.ColumnHeaderArea, .Rows = hrows, .Cols = cols, .HeaderBack = HeaderColor(), .ShowBorders = False,
                    .RowY = Function(r) Enumerable.Range(0, r).Sum(Function(i) CInt(sv.ColumnHeaderArea.RowHeight(i))), .ColX = Function(c) dr.X + ColLeft(sv, c), .DefaultFont = Font}
                PaintHeader(g, hp, True)
                g.Restore(state)
            End If
            If hw > 0 Then
                state = g.Save()
                g.SetClip(New Rectangle(0, hh, hw, dr.Height))
                Dim hcols = Enumerable.Range(0, sv.RowHeaderArea.ColumnCount).ToList()
                Dim hp As New SheetPainter With {
                    .Sheet = sv, .Area = sv.RowHeaderArea, .Rows = rows, .Cols = hcols, .HeaderBack = HeaderColor(), .ShowBorders = False,
                    .RowY = Function(r) dr.Y + RowTop(sv, r), .ColX = Function(c) Enumerable.Range(0, c).Sum(Function(i) CInt(sv.RowHeaderArea.ColumnWidth(i))), .DefaultFont = Font}
                PaintHeader(g, hp, False)
                g.Restore(state)
            End If
            If hh > 0 AndAlso hw > 0 Then
                Using b As New SolidBrush(HeaderColor())
                    g.FillRectangle(b, 0, 0, hw, hh)
                End Using
                g.DrawRectangle(SystemPens.ControlDark, 0, 0, hw - 1, hh - 1)
            End If
            If ShowTabs Then PaintTabs(g)
            If BorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        ''' <summary>Header cells: their own text (labels live there), else the automatic letter or number.</summary>
        Private Sub PaintHeader(g As Graphics, hp As SheetPainter, isColumnHeader As Boolean)
            Dim sv = hp.Sheet
            For Each b In hp.Blocks()
                Dim r = b.Item1, c = b.Item2, rect = b.Item3
                Using br As New SolidBrush(HeaderColor())
                    g.FillRectangle(br, rect)
                End Using
                ControlPaint.DrawBorder(g, rect, SystemColors.ControlDark, ButtonBorderStyle.Solid)
                Dim text = hp.Area.TextAt(r, c)
                If text = "" Then
                    If isColumnHeader Then
                        If r = If(sv.ColumnHeader.AutoTextIndex < 0, hp.Area.RowCount - 1, sv.ColumnHeader.AutoTextIndex) Then
                            Select Case sv.ColumnHeader.AutoText
                                Case HeaderAutoText.Letters : text = If(sv.ReferenceStyle = ReferenceStyle.R1C1, CStr(c + 1), ColumnLetters(c))
                                Case HeaderAutoText.Numbers : text = CStr(c + 1)
                            End Select
                        End If
                    ElseIf c = If(sv.RowHeader.AutoTextIndex < 0, hp.Area.ColumnCount - 1, sv.RowHeader.AutoTextIndex) AndAlso sv.RowHeader.AutoText <> HeaderAutoText.Blank Then
                        text = CStr(r + 1)
                    End If
                End If
                Dim d = hp.Area.GetCell(r, c)
                Dim font = If(d IsNot Nothing AndAlso d.Font IsNot Nothing, d.Font, Me.Font)
                Dim fore = If(d IsNot Nothing AndAlso d.ForeColor <> Color.Empty, d.ForeColor, If(sv.ColumnHeader.DefaultStyle.ForeColor <> Color.Empty AndAlso isColumnHeader, sv.ColumnHeader.DefaultStyle.ForeColor, SystemColors.ControlText))
                SheetPainter.DrawText(g, text, font, fore, Rectangle.Inflate(rect, -2, -1), CellHorizontalAlignment.Center, CellVerticalAlignment.Center, True, False)
            Next
        End Sub

        Private Sub PaintTabs(g As Graphics)
            Dim y = ClientSize.Height - TabStripHeight
            g.FillRectangle(SystemBrushes.Control, 0, y, ClientSize.Width, TabStripHeight)
            Dim x = 2
            For i = 0 To Sheets.Count - 1
                Dim w = TabWidth(i)
                If w = 0 Then Continue For
                Dim rc = New Rectangle(x, y, w, TabStripHeight - 2)
                g.FillRectangle(If(i = ActiveSheetIndex, Brushes.White, SystemBrushes.ControlLight), rc)
                g.DrawRectangle(SystemPens.ControlDark, rc)
                TextRenderer.DrawText(g, Sheets(i).SheetName, Font, rc, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                x += w
            Next
        End Sub
#End Region

#Region "Mouse"
        Private Function EditAllowedMode(sv As SheetView) As Boolean
            Return sv.OperationMode = OperationMode.Normal OrElse sv.OperationMode = OperationMode.RowMode
        End Function

        Private Function IsLocked(sv As SheetView, r As Integer, c As Integer) As Boolean
            Return sv.Protect AndAlso sv.Cells(r, c).Locked
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Not Focused Then Focus()
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            Dim r, c As Integer
            Dim kind = HitTest(e.Location, r, c)
            ' resizing a column or row by its header edge
            If e.Button = MouseButtons.Left AndAlso kind = 2 Then
                Dim edgeCol = ColumnEdgeAt(sv, e.X)
                If edgeCol >= 0 AndAlso sv.Columns(edgeCol).Resizable Then
                    _resizeCol = edgeCol : _resizeStart = e.X : _resizeOrig = sv.DataArea.ColumnWidth(edgeCol)
                    Capture = True
                    Return
                End If
            ElseIf e.Button = MouseButtons.Left AndAlso kind = 3 Then
                Dim edgeRow = RowEdgeAt(sv, e.Y)
                If edgeRow >= 0 AndAlso sv.Rows(edgeRow).Resizable Then
                    _resizeRow = edgeRow : _resizeStart = e.Y : _resizeOrig = sv.DataArea.RowHeight(edgeRow)
                    Capture = True
                    Return
                End If
            End If
            Select Case kind
                Case 5
                    ActiveSheetIndex = c
                Case 1
                    Dim span = sv.DataArea.FindSpan(r, c)
                    If span IsNot Nothing Then r = span.Row : c = span.Column
                    If _editor IsNot Nothing AndAlso (r <> _editRow OrElse c <> _editCol) Then StopCellEditing()
                    If e.Button = MouseButtons.Left AndAlso (ModifierKeys And Keys.Shift) = Keys.Shift AndAlso sv.OperationMode <> OperationMode.SingleSelect Then
                        ExtendSelection(sv, r, c)
                    Else
                        Dim adding = (ModifierKeys And Keys.Control) = Keys.Control AndAlso sv.SelectionPolicy = SelectionPolicy.MultiRange AndAlso sv.OperationMode <> OperationMode.SingleSelect
                        MoveActive(sv, r, c, Not adding)
                        If adding Then SelectAt(sv, r, c)
                        If e.Button = MouseButtons.Left Then _dragAnchor = New Point(c, r)
                    End If
                    Dim args = New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, False, False)
                    RaiseEvent CellClick(Me, args)
                    If args.Cancel OrElse e.Button <> MouseButtons.Left Then Return
                    ClickCellType(sv, r, c, e.Location)
                Case 2
                    If e.Button = MouseButtons.Left AndAlso sv.OperationMode <> OperationMode.ReadOnly AndAlso sv.SelectionUnit <> SelectionUnit.Row Then
                        StopCellEditing()
                        sv.SetActiveCell(_top, c)
                        sv.AddSelection(0, c, sv.RowCount, 1)
                    End If
                    RaiseEvent CellClick(Me, New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, True, False))
                Case 3
                    If e.Button = MouseButtons.Left AndAlso sv.OperationMode <> OperationMode.ReadOnly Then
                        StopCellEditing()
                        sv.SetActiveCell(r, _left)
                        sv.AddSelection(r, 0, 1, sv.ColumnCount)
                    End If
                    RaiseEvent CellClick(Me, New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, False, True))
                Case 4
                    RaiseEvent CellClick(Me, New CellClickEventArgs(GetRootWorkbook(), -1, -1, e.X, e.Y, e.Button, True, True))
            End Select
        End Sub

        Private Function ColumnEdgeAt(sv As SheetView, x As Integer) As Integer
            Dim dr = DataRect
            Dim pos = dr.X
            For c = _left To sv.ColumnCount - 1
                pos += CInt(sv.DataArea.ColumnWidth(c))
                If Math.Abs(x - pos) <= 3 Then Return c
                If pos > dr.Right Then Exit For
            Next
            Return -1
        End Function

        Private Function RowEdgeAt(sv As SheetView, y As Integer) As Integer
            Dim dr = DataRect
            Dim pos = dr.Y
            For r = _top To sv.RowCount - 1
                pos += CInt(sv.DataArea.RowHeight(r))
                If Math.Abs(y - pos) <= 2 Then Return r
                If pos > dr.Bottom Then Exit For
            Next
            Return -1
        End Function

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            If _resizeCol >= 0 Then
                sv.Columns(_resizeCol).Width = Math.Max(0, _resizeOrig + e.X - _resizeStart)
                Return
            End If
            If _resizeRow >= 0 Then
                sv.Rows(_resizeRow).Height = Math.Max(0, _resizeOrig + e.Y - _resizeStart)
                Return
            End If
            Dim r, c As Integer
            Dim kind = HitTest(e.Location, r, c)
            Cursor = If((kind = 2 AndAlso ColumnEdgeAt(sv, e.X) >= 0) OrElse (kind = 3 AndAlso RowEdgeAt(sv, e.Y) >= 0), If(kind = 2, Cursors.VSplit, Cursors.HSplit), Cursors.Default)
            If e.Button = MouseButtons.Left AndAlso _dragAnchor.X >= 0 AndAlso kind = 1 AndAlso sv.OperationMode <> OperationMode.SingleSelect AndAlso sv.OperationMode <> OperationMode.RowMode AndAlso sv.OperationMode <> OperationMode.ReadOnly Then
                If r <> _dragAnchor.Y OrElse c <> _dragAnchor.X Then
                    Dim r1 = Math.Min(r, _dragAnchor.Y), r2 = Math.Max(r, _dragAnchor.Y)
                    Dim c1 = Math.Min(c, _dragAnchor.X), c2 = Math.Max(c, _dragAnchor.X)
                    sv.ClearSelection()
                    If sv.SelectionUnit = SelectionUnit.Row Then sv.AddSelection(r1, 0, r2 - r1 + 1, sv.ColumnCount) Else sv.AddSelection(r1, c1, r2 - r1 + 1, c2 - c1 + 1)
                End If
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _dragAnchor = New Point(-1, -1)
            If _resizeCol >= 0 OrElse _resizeRow >= 0 Then
                _resizeCol = -1 : _resizeRow = -1
                Capture = False
            End If
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            SetViewportTopRow(0, _top - Math.Sign(e.Delta) * 3)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            Dim r, c As Integer
            Dim kind = HitTest(e.Location, r, c)
            If kind = 1 Then
                Dim span = sv.DataArea.FindSpan(r, c)
                If span IsNot Nothing Then r = span.Row : c = span.Column
                Dim args = New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, False, False)
                RaiseEvent CellDoubleClick(Me, args)
                If Not args.Cancel AndAlso e.Button = MouseButtons.Left AndAlso _editor Is Nothing AndAlso sv.ActiveRowIndex = r AndAlso sv.ActiveColumnIndex = c Then
                    Dim ct = sv.DataArea.CellTypeAt(r, c)
                    If Not (TypeOf ct Is CheckBoxCellType OrElse TypeOf ct Is ButtonCellType OrElse TypeOf ct Is ImageCellType) Then StartCellEditing()
                End If
            ElseIf kind = 2 OrElse kind = 3 OrElse kind = 4 Then
                RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, kind = 2 OrElse kind = 4, kind = 3 OrElse kind = 4))
            End If
        End Sub

        ''' <summary>A click on a check box toggles it, on a button presses it, on a combo opens its list.</summary>
        Private Sub ClickCellType(sv As SheetView, r As Integer, c As Integer, p As Point)
            Dim ct = sv.DataArea.CellTypeAt(r, c)
            If ct Is Nothing OrElse Not EditAllowedMode(sv) Then Return
            If TypeOf ct Is CheckBoxCellType Then
                If IsLocked(sv, r, c) Then Return
                Dim starting = New EditModeStartingEventArgs(GetRootWorkbook(), r, c)
                RaiseEvent EditModeStarting(Me, starting)
                If starting.Cancel Then Return
                Dim cell = sv.Cells(r, c)
                cell.Value = Not CheckBoxCellType.IsChecked(cell.Value)
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(GetRootWorkbook(), Nothing, r, c))
                RaiseEvent Change(Me, New ChangeEventArgs(GetRootWorkbook(), r, c))
            ElseIf TypeOf ct Is ButtonCellType Then
                If IsLocked(sv, r, c) Then Return
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(GetRootWorkbook(), Nothing, r, c))
            ElseIf TypeOf ct Is ComboBoxCellType Then
                Dim b = CellBounds(sv, r, c)
                If p.X >= b.Right - 17 Then
                    StartCellEditing()
                    Dim cb = TryCast(_editor, ComboBox)
                    If cb IsNot Nothing Then cb.DroppedDown = True
                End If
            End If
        End Sub
#End Region

#Region "Keys"
        Private Sub MoveActive(sv As SheetView, r As Integer, c As Integer, clearSelection As Boolean)
            If r < 0 OrElse c < 0 OrElse r >= sv.RowCount OrElse c >= sv.ColumnCount Then Return
            Dim oldR = sv.ActiveRowIndex, oldC = sv.ActiveColumnIndex
            If r = oldR AndAlso c = oldC Then
                If clearSelection Then
                    sv.ClearSelection()
                    SelectAt(sv, r, c)
                End If
                Return
            End If
            Dim leave = New LeaveCellEventArgs(GetRootWorkbook(), oldR, oldC, r, c)
            RaiseEvent LeaveCell(Me, leave)
            If leave.Cancel Then Return
            StopCellEditing()
            sv.SetActiveCell(r, c, clearSelection)
            If clearSelection Then SelectAt(sv, r, c)
            EnsureVisible()
            RaiseEvent EnterCell(Me, New EnterCellEventArgs(GetRootWorkbook(), r, c))
        End Sub

        ''' <summary>Selects the cell (its span) or, for row-wise sheets, its whole row.</summary>
        Private Sub SelectAt(sv As SheetView, r As Integer, c As Integer)
            If sv.OperationMode = OperationMode.ReadOnly Then Return
            If sv.SelectionUnit = SelectionUnit.Row OrElse sv.OperationMode = OperationMode.RowMode OrElse sv.OperationMode = OperationMode.SingleSelect OrElse sv.OperationMode = OperationMode.ExtendedSelect OrElse sv.OperationMode = OperationMode.MultiSelect Then
                sv.AddSelection(r, 0, 1, sv.ColumnCount)
            Else
                Dim span = sv.DataArea.FindSpan(r, c)
                If span IsNot Nothing Then sv.AddSelection(span.Row, span.Column, span.RowCount, span.ColumnCount) Else sv.AddSelection(r, c, 1, 1)
            End If
        End Sub

        Private Sub ExtendSelection(sv As SheetView, r As Integer, c As Integer)
            Dim ar = sv.ActiveRowIndex, ac = sv.ActiveColumnIndex
            sv.ClearSelection()
            sv.AddSelection(Math.Min(r, ar), Math.Min(c, ac), Math.Abs(r - ar) + 1, Math.Abs(c - ac) + 1)
        End Sub

        ''' <summary>Next cell from the active one, skipping hidden lines and the inside of spans.</summary>
        Private Function StepCell(sv As SheetView, dr As Integer, dc As Integer, ByRef r As Integer, ByRef c As Integer) As Boolean
            r = sv.ActiveRowIndex : c = sv.ActiveColumnIndex
            Dim span = sv.DataArea.FindSpan(r, c)
            If span IsNot Nothing Then
                If dr > 0 Then r = span.Row + span.RowCount - 1
                If dc > 0 Then c = span.Column + span.ColumnCount - 1
            End If
            Do
                r += dr : c += dc
                If r < 0 OrElse c < 0 OrElse r >= sv.RowCount OrElse c >= sv.ColumnCount Then Return False
            Loop While sv.DataArea.RowHeight(r) <= 0 OrElse sv.DataArea.ColumnWidth(c) <= 0
            Dim s2 = sv.DataArea.FindSpan(r, c)
            If s2 IsNot Nothing Then r = s2.Row : c = s2.Column
            Return True
        End Function

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Tab, Keys.Enter, Keys.Escape, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>A typed character starts editing the active cell; it is never taken as a button's mnemonic.</summary>
        Protected Overrides Function IsInputChar(charCode As Char) As Boolean
            Return True
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Dim sv = ActiveSheet
            If sv Is Nothing Then MyBase.OnKeyDown(e) : Return
            Dim r0 = sv.ActiveRowIndex, c0 = sv.ActiveColumnIndex, n0 = _changes
            Dim dk = New DialogKeyEventArgs(e.KeyData)
            RaiseEvent DialogKey(Me, dk)
            If dk.Handled Then e.Handled = True : Return
            Dim sheetChanged = _changes <> n0
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            Dim action = GetInputMap(InputMapMode.WhenFocused).Get(New Keystroke(e.KeyCode, e.Modifiers))
            If action Is Nothing Then action = GetInputMap(InputMapMode.WhenAncestorOfFocused).Get(New Keystroke(e.KeyCode, e.Modifiers))
            ' Where a handler has already moved the active cell, or a DialogKey handler changed the sheet (a row removed on
            ' Delete), the default action does not follow; the cell is brought into view.
            If action Is Nothing AndAlso (sheetChanged OrElse sv.ActiveRowIndex <> r0 OrElse sv.ActiveColumnIndex <> c0) Then EnsureVisible() : e.Handled = True : Return
            If action Is Nothing Then action = DefaultAction(e)
            If action IsNot Nothing AndAlso TypeOf action Is SpreadActions Then
                If DoAction(sv, CType(action, SpreadActions)) Then e.Handled = True
            End If
        End Sub

        Private Shared Function DefaultAction(e As KeyEventArgs) As Object
            Dim sh = e.Shift, ct = e.Control
            Select Case e.KeyCode
                Case Keys.Up : Return If(sh, SpreadActions.ExtendToPreviousRow, SpreadActions.MoveToPreviousRow)
                Case Keys.Down : Return If(sh, SpreadActions.ExtendToNextRow, SpreadActions.MoveToNextRow)
                Case Keys.Left : Return If(sh, SpreadActions.ExtendToPreviousColumnVisual, SpreadActions.MoveToPreviousColumnVisual)
                Case Keys.Right : Return If(sh, SpreadActions.ExtendToNextColumnVisual, SpreadActions.MoveToNextColumnVisual)
                Case Keys.Tab : Return If(sh, SpreadActions.MoveToPreviousColumnWrap, SpreadActions.MoveToNextColumnWrap)
                Case Keys.Enter : Return SpreadActions.MoveToNextRow
                Case Keys.PageUp : Return SpreadActions.MoveToPreviousPageOfRows
                Case Keys.PageDown : Return SpreadActions.MoveToNextPageOfRows
                Case Keys.Home : Return If(ct, SpreadActions.MoveToFirstCell, SpreadActions.MoveToFirstColumn)
                Case Keys.End : Return If(ct, SpreadActions.MoveToLastCell, SpreadActions.MoveToLastColumn)
                Case Keys.F2 : Return SpreadActions.StartEditing
                Case Keys.Delete : Return SpreadActions.ClearSelectedCellsData
                Case Keys.C : If ct Then Return SpreadActions.ClipboardCopy
                Case Keys.X : If ct Then Return SpreadActions.ClipboardCut
                Case Keys.V : If ct Then Return SpreadActions.ClipboardPasteAll
            End Select
            Return Nothing
        End Function

        ''' <summary>Carries out a key-bound action; False when the action does nothing here.</summary>
        Friend Function DoAction(sv As SheetView, action As SpreadActions) As Boolean
            Dim r, c As Integer
            Dim rows = Math.Max(1, GetViewportBottomRow(0) - _top)
            Select Case action
                Case SpreadActions.MoveToPreviousRow : If StepCell(sv, -1, 0, r, c) Then MoveActive(sv, r, c, True)
                Case SpreadActions.MoveToNextRow : If StepCell(sv, 1, 0, r, c) Then MoveActive(sv, r, c, True)
                Case SpreadActions.MoveToPreviousColumnVisual : If StepCell(sv, 0, -1, r, c) Then MoveActive(sv, r, c, True)
                Case SpreadActions.MoveToNextColumnVisual : If StepCell(sv, 0, 1, r, c) Then MoveActive(sv, r, c, True)
                Case SpreadActions.MoveToNextColumnWrap
                    If StepCell(sv, 0, 1, r, c) Then
                        MoveActive(sv, r, c, True)
                    ElseIf sv.ActiveRowIndex < sv.RowCount - 1 Then
                        MoveActive(sv, sv.ActiveRowIndex + 1, 0, True)
                    End If
                Case SpreadActions.MoveToPreviousColumnWrap
                    If StepCell(sv, 0, -1, r, c) Then
                        MoveActive(sv, r, c, True)
                    ElseIf sv.ActiveRowIndex > 0 Then
                        MoveActive(sv, sv.ActiveRowIndex - 1, sv.ColumnCount - 1, True)
                    End If
                Case SpreadActions.ExtendToPreviousRow, SpreadActions.ExtendToNextRow, SpreadActions.ExtendToPreviousColumnVisual, SpreadActions.ExtendToNextColumnVisual
                    Dim s = If(sv.SelectionCount > 0, sv.GetSelection(sv.SelectionCount - 1), sv.SelectionOrActive())
                    Dim r1 = s.Row, c1 = s.Column, r2 = s.Row + s.RowCount - 1, c2 = s.Column + s.ColumnCount - 1
                    Dim ar = sv.ActiveRowIndex, ac = sv.ActiveColumnIndex
                    Select Case action
                        Case SpreadActions.ExtendToPreviousRow : If r2 > ar Then r2 -= 1 Else r1 = Math.Max(0, r1 - 1)
                        Case SpreadActions.ExtendToNextRow : If r1 < ar Then r1 += 1 Else r2 = Math.Min(sv.RowCount - 1, r2 + 1)
                        Case SpreadActions.ExtendToPreviousColumnVisual : If c2 > ac Then c2 -= 1 Else c1 = Math.Max(0, c1 - 1)
                        Case SpreadActions.ExtendToNextColumnVisual : If c1 < ac Then c1 += 1 Else c2 = Math.Min(sv.ColumnCount - 1, c2 + 1)
                    End Select
                    sv.ClearSelection()
                    sv.AddSelection(r1, c1, r2 - r1 + 1, c2 - c1 + 1)
                Case SpreadActions.MoveToPreviousPageOfRows : MoveActive(sv, Math.Max(0, sv.ActiveRowIndex - rows), sv.ActiveColumnIndex, True)
                Case SpreadActions.MoveToNextPageOfRows : MoveActive(sv, Math.Min(sv.RowCount - 1, sv.ActiveRowIndex + rows), sv.ActiveColumnIndex, True)
                Case SpreadActions.MoveToFirstColumn : MoveActive(sv, sv.ActiveRowIndex, 0, True)
                Case SpreadActions.MoveToLastColumn : MoveActive(sv, sv.ActiveRowIndex, sv.ColumnCount - 1, True)
                Case SpreadActions.MoveToFirstCell : MoveActive(sv, 0, 0, True)
                Case SpreadActions.MoveToLastCell : MoveActive(sv, sv.RowCount - 1, sv.ColumnCount - 1, True)
                Case SpreadActions.StartEditing, SpreadActions.StartEditingFormula : StartCellEditing()
                Case SpreadActions.StopEditing : StopCellEditing()
                Case SpreadActions.CancelEditing : CancelCellEditing()
                Case SpreadActions.ClipboardCopy : sv.ClipboardCopy()
                Case SpreadActions.ClipboardCut : If EditAllowedMode(sv) Then sv.ClipboardCut()
                Case SpreadActions.ClipboardPasteAll : If EditAllowedMode(sv) Then sv.ClipboardPaste()
                Case SpreadActions.ClearSelectedCellsData, SpreadActions.ClearCell
                    If Not EditAllowedMode(sv) Then Return False
                    Dim s = sv.SelectionOrActive()
                    For rr = s.Row To s.Row + s.RowCount - 1
                        For cc = s.Column To s.Column + s.ColumnCount - 1
                            If Not IsLocked(sv, rr, cc) Then sv.Cells(rr, cc).Value = Nothing
                        Next
                    Next
                Case SpreadActions.DateTimeNow
                    If EditAllowedMode(sv) AndAlso Not IsLocked(sv, sv.ActiveRowIndex, sv.ActiveColumnIndex) Then sv.Cells(sv.ActiveRowIndex, sv.ActiveColumnIndex).Value = Now
                Case SpreadActions.SelectRow : sv.AddSelection(sv.ActiveRowIndex, 0, 1, sv.ColumnCount)
                Case SpreadActions.SelectColumn : sv.AddSelection(0, sv.ActiveColumnIndex, sv.RowCount, 1)
                Case SpreadActions.SelectSheet : sv.AddSelection(0, 0, sv.RowCount, sv.ColumnCount)
                Case SpreadActions.None : Return False
                Case Else : Return False
            End Select
            Return True
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse _editor IsNot Nothing OrElse Char.IsControl(e.KeyChar) Then Return
            ' An Alt shortcut (not AltGr, which is Ctrl+Alt) is a command of the form, not typing.
            If (ModifierKeys And (Keys.Alt Or Keys.Control)) = Keys.Alt Then Return
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            Dim ct = sv.DataArea.CellTypeAt(sv.ActiveRowIndex, sv.ActiveColumnIndex)
            If TypeOf ct Is CheckBoxCellType Then
                If e.KeyChar = " "c Then ClickCellType(sv, sv.ActiveRowIndex, sv.ActiveColumnIndex, Point.Empty)
                Return
            End If
            If StartCellEditing() Then
                Dim tb = TryCast(_editor, TextBoxBase)
                If tb IsNot Nothing Then
                    tb.Text = e.KeyChar.ToString()
                    tb.SelectionStart = tb.TextLength
                ElseIf TypeOf _editor Is ComboBox AndAlso DirectCast(_editor, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                    _editor.Text = e.KeyChar.ToString()
                    DirectCast(_editor, ComboBox).SelectionStart = 1
                End If
                e.Handled = True
            End If
        End Sub
#End Region

#Region "Editing"
        ''' <summary>Opens the in-place editor on the active cell; False when the cell cannot be edited.</summary>
        Public Function StartCellEditing() As Boolean
            Dim sv = ActiveSheet
            If sv Is Nothing OrElse _editor IsNot Nothing OrElse sv.RowCount = 0 OrElse sv.ColumnCount = 0 Then Return _editor IsNot Nothing
            Dim r = sv.ActiveRowIndex, c = sv.ActiveColumnIndex
            If Not EditAllowedMode(sv) OrElse IsLocked(sv, r, c) Then Return False
            Dim ct = sv.DataArea.CellTypeAt(r, c)
            If TypeOf ct Is CheckBoxCellType OrElse TypeOf ct Is ButtonCellType OrElse TypeOf ct Is ImageCellType OrElse TypeOf ct Is EmptyCellType OrElse (TypeOf ct Is TextCellType AndAlso DirectCast(ct, TextCellType).ReadOnly) Then Return False
            Dim starting = New EditModeStartingEventArgs(GetRootWorkbook(), r, c)
            RaiseEvent EditModeStarting(Me, starting)
            If starting.Cancel Then Return False
            Dim cell = sv.Cells(r, c)
            Dim ed As Control
            If TypeOf ct Is ComboBoxCellType Then
                Dim cct = DirectCast(ct, ComboBoxCellType)
                Dim cb As New ComboBox With {.DropDownStyle = If(cct.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)}
                If cct.Items IsNot Nothing Then cb.Items.AddRange(cct.Items.Cast(Of Object).Select(Function(x) If(x, "")).ToArray())
                If cct.ListWidth > 0 Then cb.DropDownWidth = cct.ListWidth
                cb.MaxDropDownItems = Math.Max(1, cct.MaxDrop)
                Dim cur = cell.Text
                Dim idx = cb.Items.IndexOf(cur)
                If idx >= 0 Then cb.SelectedIndex = idx Else If cct.Editable Then cb.Text = cur
                AddHandler cb.SelectionChangeCommitted, Sub() RaiseEvent ComboSelChange(Me, New EditorNotifyEventArgs(GetRootWorkbook(), cb, r, c))
                AddHandler cb.DropDownClosed, Sub() RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(GetRootWorkbook(), cb, r, c))
                ed = cb
            Else
                Dim tct = TryCast(ct, TextCellType)
                Dim tb As New TextBox With {.BorderStyle = BorderStyle.None}
                If tct IsNot Nothing Then
                    tb.Multiline = tct.Multiline
                    tb.WordWrap = tct.WordWrap OrElse tct.Multiline
                    If tct.MaxLength > 0 Then tb.MaxLength = tct.MaxLength
                End If
                tb.Text = If(cell.Formula <> "", "=" & cell.Formula, cell.Text)
                If EditModeReplace Then tb.SelectAll() Else tb.SelectionStart = tb.TextLength
                ed = tb
            End If
            ed.Font = If(cell.Font, Font)
            _editRow = r : _editCol = c
            _editor = ed
            AddHandler ed.KeyDown, AddressOf EditorKeyDown
            AddHandler ed.TextChanged, Sub() RaiseEvent EditChange(Me, New EditorNotifyEventArgs(GetRootWorkbook(), ed, r, c))
            PlaceEditor()
            Controls.Add(ed)
            ed.BringToFront()
            ed.Focus()
            RaiseEvent EditModeOn(Me, EventArgs.Empty)
            Return True
        End Function

        Private Sub PlaceEditor()
            Dim sv = ActiveSheet
            If _editor Is Nothing OrElse sv Is Nothing Then Return
            Dim b = CellBounds(sv, _editRow, _editCol)
            b.Intersect(DataRect)
            If TypeOf _editor Is TextBox Then b.Inflate(-2, -2)
            _editor.Bounds = b
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            Dim sv = ActiveSheet
            Select Case e.KeyCode
                Case Keys.Escape
                    CancelCellEditing()
                    e.Handled = True : e.SuppressKeyPress = True
                Case Keys.Enter
                    Dim tb = TryCast(_editor, TextBox)
                    If tb IsNot Nothing AndAlso tb.Multiline AndAlso e.Alt Then
                        tb.SelectedText = vbCrLf
                        e.Handled = True : e.SuppressKeyPress = True
                        Return
                    End If
                    e.Handled = True : e.SuppressKeyPress = True
                    StopCellEditing()
                    OnKeyDown(New KeyEventArgs(e.KeyData))
                Case Keys.Tab
                    e.Handled = True : e.SuppressKeyPress = True
                    StopCellEditing()
                    OnKeyDown(New KeyEventArgs(e.KeyData))
                Case Keys.Up, Keys.Down
                    If TypeOf _editor Is ComboBox Then Return
                    Dim tb = TryCast(_editor, TextBox)
                    If tb IsNot Nothing AndAlso tb.Multiline Then Return
                    e.Handled = True
                    StopCellEditing()
                    OnKeyDown(New KeyEventArgs(e.KeyData))
                Case Else
                    Dim gc = TryCast(sv?.DataArea.CellTypeAt(_editRow, _editCol), GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType)
                    If gc IsNot Nothing AndAlso gc.ShortcutKeys.Any(Function(k) k.Key = e.KeyData AndAlso k.Action = "ShortcutClear") Then
                        _editor.Text = ""
                        e.Handled = True
                    End If
            End Select
        End Sub

        ''' <summary>Ends the edit and writes the editor's text into the cell.</summary>
        Public Sub StopCellEditing()
            FinishEdit(True)
        End Sub

        Public Sub CancelCellEditing()
            FinishEdit(False)
        End Sub

        ''' <summary>Focus going to a control outside the spread ends the edit and keeps its text.</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            If _editor IsNot Nothing Then FinishEdit(True, False)
            MyBase.OnLeave(e)
        End Sub

        Private Sub FinishEdit(commit As Boolean, Optional refocus As Boolean = True)
            Dim ed = _editor
            If ed Is Nothing Then Return
            _editor = Nothing
            Dim sv = ActiveSheet
            If commit AndAlso sv IsNot Nothing Then
                Dim text = ed.Text
                Dim cell = sv.Cells(_editRow, _editCol)
                If text.StartsWith("=") AndAlso text.Length > 1 AndAlso TypeOf ed Is TextBox Then
                    cell.Formula = text.Substring(1)
                Else
                    Dim old = cell.Text
                    cell.Text = text
                    If old <> text Then RaiseEvent Change(Me, New ChangeEventArgs(GetRootWorkbook(), _editRow, _editCol))
                End If
            End If
            RemoveHandler ed.KeyDown, AddressOf EditorKeyDown
            Controls.Remove(ed)
            ed.Dispose()
            If refocus AndAlso Not Focused AndAlso Visible Then Focus()
            Invalidate()
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
        End Sub
#End Region

    End Class

End Namespace
