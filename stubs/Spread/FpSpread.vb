' Stand-in for the spreadsheet control (FarPoint.Win.Spread.FpSpread): sheets, scrolling, drawing of the grid, mouse and key handling, in-place editing and its events.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    ''' <summary>The sheets of a spread.</summary>
    Public Class SheetViewCollection
        Inherits System.Collections.ObjectModel.Collection(Of SheetView)
        Private ReadOnly _owner As FpSpread

        Friend Sub New(owner As FpSpread)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As SheetView
            Get
                Return Me.FirstOrDefault(Function(s) s.SheetName = name)
            End Get
        End Property

        ''' <summary>Setting the count drops sheets from the end or adds new ones.</summary>
        Public Overloads Property Count As Integer
            Get
                Return MyBase.Count
            End Get
            Set(value As Integer)
                While MyBase.Count > value
                    RemoveAt(MyBase.Count - 1)
                End While
                While MyBase.Count < value
                    Add(New SheetView("Sheet" & (MyBase.Count + 1)))
                End While
            End Set
        End Property

        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SheetView)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.SheetsChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As SheetView)
            MyBase.SetItem(index, item)
            item.Owner = _owner
            _owner.SheetsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            _owner.SheetsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each s In Me
                s.Owner = Nothing
            Next
            MyBase.ClearItems()
            _owner.SheetsChanged()
        End Sub
    End Class

    Partial Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Public Event CellClick(sender As Object, e As CellClickEventArgs)
        Public Event CellDoubleClick(sender As Object, e As CellClickEventArgs)
        Public Event ButtonClicked(sender As Object, e As EditorNotifyEventArgs)
        Public Event EditChange(sender As Object, e As EditorNotifyEventArgs)
        Public Event ComboSelChange(sender As Object, e As EditorNotifyEventArgs)
        Public Event ComboCloseUp(sender As Object, e As EditorNotifyEventArgs)
        Public Event EditModeStarting(sender As Object, e As EditModeStartingEventArgs)
        Public Event EditModeOn(sender As Object, e As EventArgs)
        Public Event EditModeOff(sender As Object, e As EventArgs)
        Public Event DialogKey(sender As Object, e As DialogKeyEventArgs)
        Public Event ActiveSheetChanged(sender As Object, e As EventArgs)
        Public Event EnterCell(sender As Object, e As EnterCellEventArgs)
        Public Event LeaveCell(sender As Object, e As LeaveCellEventArgs)
        Public Event TopChange(sender As Object, e As TopChangeEventArgs)
        Public Event LeftChange(sender As Object, e As LeftChangeEventArgs)
        Public Event Change(sender As Object, e As ChangeEventArgs)

        Private ReadOnly _vbar As New VScrollBar
        Private ReadOnly _hbar As New HScrollBar
        Private ReadOnly _inputMaps As New Dictionary(Of InputMapMode, InputMap)
        Private _activeIndex As Integer
        Private _top As Integer, _left As Integer
        Private _editor As Control
        Private _editRow As Integer, _editCol As Integer
        Private _dragAnchor As Point = New Point(-1, -1)
        Private _resizeCol As Integer = -1, _resizeRow As Integer = -1, _resizeStart As Integer, _resizeOrig As Single
        Private _scrolling As Boolean
        Private Const TabStripHeight As Integer = 22

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.Selectable Or ControlStyles.SupportsTransparentBackColor, True)
            Sheets = New SheetViewCollection(Me)
            HorizontalScrollBar = New SpreadScrollBarInfo
            VerticalScrollBar = New SpreadScrollBarInfo
            BackColor = SystemColors.Control
            _vbar.Dock = DockStyle.Right
            _hbar.Dock = DockStyle.Bottom
            Controls.Add(_vbar)
            Controls.Add(_hbar)
            AddHandler _vbar.ValueChanged, Sub() If Not _scrolling Then SetViewportTopRow(0, _vbar.Value)
            AddHandler _hbar.ValueChanged, Sub() If Not _scrolling Then SetViewportLeftColumn(0, _hbar.Value)
            _inputMaps(InputMapMode.WhenFocused) = New InputMap
            _inputMaps(InputMapMode.WhenAncestorOfFocused) = New InputMap
        End Sub

        ''' <summary>
        ''' The behaviors argument is ignored in this stub, which always builds the same default
        ''' control; the real FpSpread uses it to choose which legacy behaviors it keeps.
        ''' </summary>
        Public Sub New(behaviors As LegacyBehaviors)
            Me.New()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ModelChanged()
        End Sub

#Region "Settings"
        Public ReadOnly Property Sheets As SheetViewCollection
        Public Property HorizontalScrollBar As SpreadScrollBarInfo
        Public Property VerticalScrollBar As SpreadScrollBarInfo
        Public Property Skin As SpreadSkin
        Public Property FocusRenderer As Object
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property EditModeReplace As Boolean
        Public Property EditModePermanent As Boolean
        Public Property ButtonDrawMode As ButtonDrawModes = ButtonDrawModes.Always
        Public Property TabStripInsertTab As Boolean = True
        Public Property TabStripPolicy As TabStripPolicy = TabStripPolicy.AsNeeded
        Public Property TabStrip As New TabStripInfo
        Public Property TabStripRatio As Double = 0.5
        Public Property AllowCellOverflow As Boolean
        Public Property TextTipPolicy As TextTipPolicy
        Public Property NamedStyles As New NamedStyleCollection
        Public Property BorderStyle As BorderStyle = BorderStyle.Fixed3D

        Public Property ActiveSheetIndex As Integer
            Get
                Return If(Sheets.Count = 0, -1, Math.Min(_activeIndex, Sheets.Count - 1))
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Sheets.Count OrElse value = _activeIndex Then Return
                StopCellEditing()
                _activeIndex = value
                _top = 0 : _left = 0
                ModelChanged()
                RaiseEvent ActiveSheetChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ActiveSheet As SheetView
            Get
                Dim i = ActiveSheetIndex
                Return If(i < 0, Nothing, Sheets(i))
            End Get
            Set(value As SheetView)
                If value Is Nothing Then Return
                Dim i = Sheets.IndexOf(value)
                If i < 0 Then Sheets.Add(value) : i = Sheets.Count - 1
                ActiveSheetIndex = i
            End Set
        End Property

        ''' <summary>True while a cell is being edited; setting it starts or ends the edit.</summary>
        Public Property EditMode As Boolean
            Get
                Return _editor IsNot Nothing
            End Get
            Set(value As Boolean)
                If value Then StartCellEditing() Else StopCellEditing()
            End Set
        End Property

        Public Function GetRootWorkbook() As SpreadView
            Return New SpreadView(Me)
        End Function

        Public Function GetInputMap(mode As InputMapMode) As InputMap
            Return _inputMaps(mode)
        End Function

        ''' <summary>
        ''' The operation mode is ignored here, so only one map is kept for each input map mode; the
        ''' real control keeps separate maps for each operation mode.
        ''' </summary>
        Public Sub SetInputMap(mode As InputMapMode, operationMode As OperationMode, map As InputMap)
            _inputMaps(mode) = If(map, New InputMap)
        End Sub

        Friend Sub SheetsChanged()
            If _activeIndex >= Sheets.Count Then _activeIndex = Math.Max(0, Sheets.Count - 1)
            ModelChanged()
        End Sub

        Private _layoutDirty As Boolean = True
        Private _changes As Integer
        Friend Sub ModelChanged()
            _layoutDirty = True
            _changes += 1
            ' Rows taken away below the top row bring the top row back to the last one left.
            Dim sv = ActiveSheet
            If sv IsNot Nothing AndAlso _top >= sv.RowCount Then _top = Math.Max(0, sv.RowCount - 1)
            Invalidate()
        End Sub

        Friend Sub ActiveCellMoved(sheet As SheetView)
            If sheet Is ActiveSheet AndAlso _editor IsNot Nothing AndAlso (sheet.ActiveRowIndex <> _editRow OrElse sheet.ActiveColumnIndex <> _editCol) Then StopCellEditing()
        End Sub
#End Region

#Region "Viewport"
        ''' <summary>
        ''' The viewport index is ignored here and in the other viewport methods below, because this
        ''' stub has a single viewport; the real control tracks the top row and left column for each
        ''' of its viewports.
        ''' </summary>
        Public Function GetViewportTopRow(viewportIndex As Integer) As Integer
            Return _top
        End Function
        Public Function GetViewportBottomRow(viewportIndex As Integer) As Integer
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return -1
            Dim h = DataRect.Height, y = 0, r = _top
            While r < sv.RowCount
                y += CInt(sv.DataArea.RowHeight(r))
                If y >= h Then Exit While
                r += 1
            End While
            Return Math.Min(r, sv.RowCount - 1)
        End Function

        Public Sub SetViewportTopRow(viewportIndex As Integer, row As Integer)
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            row = Math.Max(0, Math.Min(row, Math.Max(0, sv.RowCount - 1)))
            If row = _top Then Return
            Dim old = _top
            _top = row
            SyncBars()
            If _editor IsNot Nothing Then PlaceEditor()
            Invalidate()
            RaiseEvent TopChange(Me, New TopChangeEventArgs(old, row))
        End Sub

        Public Sub SetViewportLeftColumn(viewportIndex As Integer, column As Integer)
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            column = Math.Max(0, Math.Min(column, Math.Max(0, sv.ColumnCount - 1)))
            If column = _left Then Return
            Dim old = _left
            _left = column
            SyncBars()
            If _editor IsNot Nothing Then PlaceEditor()
            Invalidate()
            RaiseEvent LeftChange(Me, New LeftChangeEventArgs(old, column))
        End Sub

        ''' <summary>
        ''' Empty in this stub, so the call changes nothing; the real control makes the given
        ''' viewport of the given sheet active.
        ''' </summary>
        Public Sub SetActiveViewport(sheetIndex As Integer, rowViewport As Integer, columnViewport As Integer)
        End Sub

        Private Sub EnsureVisible()
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            Dim r = sv.ActiveRowIndex, c = sv.ActiveColumnIndex
            If r < _top Then
                SetViewportTopRow(0, r)
            ElseIf r > GetViewportBottomRow(0) OrElse RowBottom(sv, r) > DataRect.Height Then
                Dim h = 0, t = r
                While t > 0 AndAlso h + sv.DataArea.RowHeight(t) <= DataRect.Height
                    h += CInt(sv.DataArea.RowHeight(t))
                    t -= 1
                End While
                SetViewportTopRow(0, If(h + sv.DataArea.RowHeight(t) > DataRect.Height, t + 1, t))
            End If
            If c < _left Then
                SetViewportLeftColumn(0, c)
            ElseIf ColRight(sv, c) > DataRect.Width Then
                Dim w = 0, l = c
                While l > 0 AndAlso w + sv.DataArea.ColumnWidth(l) <= DataRect.Width
                    w += CInt(sv.DataArea.ColumnWidth(l))
                    l -= 1
                End While
                SetViewportLeftColumn(0, If(w + sv.DataArea.ColumnWidth(l) > DataRect.Width, l + 1, l))
            End If
        End Sub

        Private Function RowBottom(sv As SheetView, r As Integer) As Integer
            Return RowTop(sv, r) + CInt(sv.DataArea.RowHeight(r))
        End Function
        Private Function ColRight(sv As SheetView, c As Integer) As Integer
            Return ColLeft(sv, c) + CInt(sv.DataArea.ColumnWidth(c))
        End Function

        ''' <summary>Top of a row relative to the data area (negative above the viewport).</summary>
        Friend Function RowTop(sv As SheetView, r As Integer) As Integer
            Dim y = 0
            If r >= _top Then
                For i = _top To r - 1
                    y += CInt(sv.DataArea.RowHeight(i))
                Next
            Else
                For i = r To _top - 1
                    y -= CInt(sv.DataArea.RowHeight(i))
                Next
            End If
            Return y
        End Function

        Friend Function ColLeft(sv As SheetView, c As Integer) As Integer
            Dim x = 0
            If c >= _left Then
                For i = _left To c - 1
                    x += CInt(sv.DataArea.ColumnWidth(i))
                Next
            Else
                For i = c To _left - 1
                    x -= CInt(sv.DataArea.ColumnWidth(i))
                Next
            End If
            Return x
        End Function
#End Region

#Region "Layout"
        Private ReadOnly Property ShowTabs As Boolean
            Get
                Return TabStripPolicy = TabStripPolicy.Always OrElse (TabStripPolicy = TabStripPolicy.AsNeeded AndAlso Sheets.Count > 1)
            End Get
        End Property

        Friend Function HeaderHeight(sv As SheetView) As Integer
            If Not sv.ColumnHeader.Visible Then Return 0
            Dim h = 0
            For r = 0 To sv.ColumnHeaderArea.RowCount - 1
                h += CInt(sv.ColumnHeaderArea.RowHeight(r))
            Next
            Return h
        End Function

        Friend Function HeaderWidth(sv As SheetView) As Integer
            If Not sv.RowHeader.Visible Then Return 0
            Dim w = 0
            For c = 0 To sv.RowHeaderArea.ColumnCount - 1
                w += CInt(sv.RowHeaderArea.ColumnWidth(c))
            Next
            Return w
        End Function

        ''' <summary>The area where data cells are drawn, in control coordinates.</summary>
        Friend ReadOnly Property DataRect As Rectangle
            Get
                Dim sv = ActiveSheet
                If sv Is Nothing Then Return Rectangle.Empty
                Dim x = HeaderWidth(sv), y = HeaderHeight(sv)
                Dim w = ClientSize.Width - x - If(_vbar.Visible, _vbar.Width, 0)
                Dim h = ClientSize.Height - y - If(_hbar.Visible, _hbar.Height, 0) - If(ShowTabs, TabStripHeight, 0)
                Return New Rectangle(x, y, Math.Max(0, w), Math.Max(0, h))
            End Get
        End Property

        Private Sub SyncBars()
            Dim sv = ActiveSheet
            _scrolling = True
            Try
                If sv Is Nothing Then
                    _vbar.Visible = False : _hbar.Visible = False
                    Return
                End If
                Dim totalH = 0, totalW = 0
                For r = 0 To sv.RowCount - 1
                    totalH += CInt(sv.DataArea.RowHeight(r))
                    If totalH > 100000 Then Exit For
                Next
                For c = 0 To sv.ColumnCount - 1
                    totalW += CInt(sv.DataArea.ColumnWidth(c))
                Next
                Dim availH = ClientSize.Height - HeaderHeight(sv) - If(ShowTabs, TabStripHeight, 0)
                Dim availW = ClientSize.Width - HeaderWidth(sv)
                Dim needV = VerticalScrollBarPolicy = ScrollBarPolicy.Always OrElse (VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso (totalH > availH OrElse _top > 0))
                Dim needH = HorizontalScrollBarPolicy = ScrollBarPolicy.Always OrElse (HorizontalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso (totalW > availW - If(needV, _vbar.Width, 0) OrElse _left > 0))
                If Not needV AndAlso needH AndAlso VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso totalH > availH - _hbar.Height Then needV = True
                _vbar.Visible = needV
                _hbar.Visible = needH
                _vbar.Minimum = 0 : _vbar.Maximum = Math.Max(0, sv.RowCount - 1) : _vbar.LargeChange = 1
                _vbar.Value = Math.Min(_top, _vbar.Maximum)
                _hbar.Minimum = 0 : _hbar.Maximum = Math.Max(0, sv.ColumnCount - 1) : _hbar.LargeChange = 1
                _hbar.Value = Math.Min(_left, _hbar.Maximum)
                _hbar.Width = ClientSize.Width - If(needV, _vbar.Width, 0)
            Finally
                _scrolling = False
            End Try
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            _hbar.Dock = DockStyle.None
            _vbar.Dock = DockStyle.None
            Dim tabs = If(ShowTabs, TabStripHeight, 0)
            _vbar.SetBounds(ClientSize.Width - _vbar.Width, 0, _vbar.Width, ClientSize.Height - If(_hbar.Visible, _hbar.Height, 0) - tabs)
            _hbar.SetBounds(0, ClientSize.Height - _hbar.Height - tabs, ClientSize.Width - If(_vbar.Visible, _vbar.Width, 0), _hbar.Height)
        End Sub

        ''' <summary>Finds what is under a point: area kind (0 none, 1 data, 2 column header, 3 row header, 4 corner, 5 tab) and row/column.</summary>
        Friend Function HitTest(p As Point, ByRef row As Integer, ByRef col As Integer) As Integer
            row = -1 : col = -1
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return 0
            If ShowTabs AndAlso p.Y >= ClientSize.Height - TabStripHeight Then
                Dim x = 2
                For i = 0 To Sheets.Count - 1
                    Dim w = TabWidth(i)
                    If p.X >= x AndAlso p.X < x + w Then col = i : Return 5
                    x += w
                Next
                Return 0
            End If
            Dim dr = DataRect
            Dim hh = HeaderHeight(sv), hw = HeaderWidth(sv)
            If p.X >= dr.Right OrElse p.Y >= dr.Bottom Then Return 0
            If p.Y < hh Then
                Dim y = 0
                For r = 0 To sv.ColumnHeaderArea.RowCount - 1
                    y += CInt(sv.ColumnHeaderArea.RowHeight(r))
                    If p.Y < y Then row = r : Exit For
                Next
            Else
                Dim y = hh
                For r = _top To sv.RowCount - 1
                    y += CInt(sv.DataArea.RowHeight(r))
                    If p.Y < y Then row = r : Exit For
                    If y > dr.Bottom Then Exit For
                Next
            End If
            If p.X < hw Then
                Dim x = 0
                For c = 0 To sv.RowHeaderArea.ColumnCount - 1
                    x += CInt(sv.RowHeaderArea.ColumnWidth(c))
                    If p.X < x Then col = c : Exit For
                Next
            Else
                Dim x = hw
                For c = _left To sv.ColumnCount - 1
                    x += CInt(sv.DataArea.ColumnWidth(c))
                    If p.X < x Then col = c : Exit For
                    If x > dr.Right Then Exit For
                Next
            End If
            If p.Y < hh AndAlso p.X < hw Then Return 4
            If p.Y < hh Then Return If(col >= 0, 2, 0)
            If p.X < hw Then Return If(row >= 0, 3, 0)
            Return If(row >= 0 AndAlso col >= 0, 1, 0)
        End Function

        ''' <summary>Rectangle of a data cell (its whole span) in control coordinates.</summary>
        Friend Function CellBounds(sv As SheetView, r As Integer, c As Integer) As Rectangle
            Dim dr = DataRect
            Dim rc = 1, cc = 1
            Dim span = sv.DataArea.FindSpan(r, c)
            If span IsNot Nothing Then r = span.Row : c = span.Column : rc = span.RowCount : cc = span.ColumnCount
            Dim w = 0, h = 0
            For i = c To c + cc - 1
                w += CInt(sv.DataArea.ColumnWidth(i))
            Next
            For i = r To r + rc - 1
                h += CInt(sv.DataArea.RowHeight(i))
            Next
            Return New Rectangle(dr.X + ColLeft(sv, c), dr.Y + RowTop(sv, r), w, h)
        End Function

        Private Function TabWidth(i As Integer) As Integer
            If Not Sheets(i).Visible Then Return 0
            Return TextRenderer.MeasureText(Sheets(i).SheetName, Font).Width + 16
        End Function

        Friend Sub SheetVisibilityChanged(sheet As SheetView)
            Dim i = Sheets.IndexOf(sheet)
            If sheet.Visible AndAlso Not ActiveSheet.Visible Then
                ActiveSheetIndex = i
            ElseIf Not sheet.Visible AndAlso i = ActiveSheetIndex Then
                For k = 0 To Sheets.Count - 1
                    If Sheets(k).Visible Then ActiveSheetIndex = k : Exit For
                Next
            End If
            Invalidate()
        End Sub
#End Region

    End Class

End Namespace
