' Stand-in for DevComponents DotNetBar's basic controls (OfficeForm, ButtonX, LabelX, PanelEx, ListBoxAdv and, in .Controls, TextBoxX, ComboBoxEx, CheckBoxX, GroupPanel, ProgressBarX, RichTextBoxEx, Slider, SlidePanel), each on the WinForms control that does the same work.
Imports System.ComponentModel

Namespace Global.DevComponents.DotNetBar

    Public Class OfficeForm
        Inherits Form
        ''' <summary>
        ''' EnableGlass is only stored here and has no effect on drawing; the library's OfficeForm
        ''' uses it to decide whether to draw its own frame with glass.
        ''' </summary>
        Public Property EnableGlass As Boolean = True

        ''' <summary>Under Mono a dialog disposed while its ShowDialog runs leaves the other forms
        ''' disabled: such a dialog is closed instead, which ends ShowDialog as on Windows.</summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Unlike the library's OfficeForm, which frees itself on every Dispose as any Form
            ' does, this stub skips the base Dispose for a dialog that is still showing, so its
            ' handles stay until Dispose is called again after ShowDialog has returned.
            If disposing AndAlso Modal AndAlso Visible Then
                DialogResult = DialogResult.Cancel
                Return
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A button; with sub-items it drops down a menu (whole button when AutoExpandOnClick, else its right edge).</summary>
    Public Class ButtonX
        Inherits Button
        Private Shared ReadOnly Tip As New ToolTip
        Private mTooltip As String = ""
        Private mDownX As Integer = -1
        Public ReadOnly Property SubItems As New SubItemsCollection
        Public Property AutoExpandOnClick As Boolean
        Public Property SubItemsExpandWidth As Integer = 14
        ''' <summary>
        ''' ColorTable, CustomColorName, HoverImage, ImagePosition, Shape, Style and the Symbol
        ''' settings are only stored: this stub paints a plain Button plus a drop-down arrow,
        ''' whereas the library's ButtonX draws its colour table, symbol glyph, shape and hover
        ''' image.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property CustomColorName As String = ""
        Public Property HoverImage As Image
        Public Property ImagePosition As eImagePosition
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property Style As eDotNetBarStyle
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color = Color.Empty
        Public Property SymbolSet As eSymbolSet
        Public Property SymbolSize As Single

        Public Sub New()
            SubItems.Changed = AddressOf Invalidate
        End Sub

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return mTooltip
            End Get
            Set(value As String)
                mTooltip = If(value, "")
                Tip.SetToolTip(Me, mTooltip)
            End Set
        End Property

        Private ReadOnly Property HasMenu As Boolean
            Get
                Return SubItems.Any(Function(i) i.Visible)
            End Get
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            mDownX = e.X
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            Dim onArrow = mDownX >= Width - SubItemsExpandWidth
            mDownX = -1
            If HasMenu AndAlso (AutoExpandOnClick OrElse onArrow) Then
                BaseItem.ShowMenu(Me, New Point(0, Height), SubItems)
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If SubItems.Count = 0 Then Return
            Dim x = Width - SubItemsExpandWidth \ 2 - 4, y = Height \ 2 - 1
            e.Graphics.FillPolygon(SystemBrushes.ControlText, {New Point(x, y), New Point(x + 7, y), New Point(x + 3, y + 4)})
        End Sub
    End Class

    ''' <summary>A label; TextAlignment sets the horizontal alignment, text centred vertically.</summary>
    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property SingleLineColor As Color = Color.Empty
        ''' <summary>
        ''' Symbol and SymbolSize are only stored; the library's LabelX draws the symbol glyph next
        ''' to the text, this stub shows the text alone.
        ''' </summary>
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property TextAlignment As StringAlignment
            Get
                Select Case TextAlign
                    Case ContentAlignment.MiddleCenter, ContentAlignment.TopCenter, ContentAlignment.BottomCenter
                        Return StringAlignment.Center
                    Case ContentAlignment.MiddleRight, ContentAlignment.TopRight, ContentAlignment.BottomRight
                        Return StringAlignment.Far
                End Select
                Return StringAlignment.Near
            End Get
            Set(value As StringAlignment)
                TextAlign = If(value = StringAlignment.Center, ContentAlignment.MiddleCenter,
                               If(value = StringAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            End Set
        End Property

        ''' <summary>Draws the solid borders of BackgroundStyle.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim s = BackgroundStyle
            If s.BorderColor.IsEmpty Then Return
            Using b As New SolidBrush(s.BorderColor)
                If s.BorderTop = eStyleBorderType.Solid Then e.Graphics.FillRectangle(b, 0, 0, Width, s.BorderTopWidth)
                If s.BorderBottom = eStyleBorderType.Solid Then e.Graphics.FillRectangle(b, 0, Height - s.BorderBottomWidth, Width, s.BorderBottomWidth)
                If s.BorderLeft = eStyleBorderType.Solid Then e.Graphics.FillRectangle(b, 0, 0, s.BorderLeftWidth, Height)
                If s.BorderRight = eStyleBorderType.Solid Then e.Graphics.FillRectangle(b, Width - s.BorderRightWidth, 0, s.BorderRightWidth, Height)
            End Using
        End Sub
    End Class

    ''' <summary>A panel painted with its style colours, showing its text.</summary>
    Public Class PanelEx
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        Public Property CanvasColor As Color = Color.Empty
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color = Color.Empty

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Dim c1 = Style.BackColor1.Color, c2 = Style.BackColor2.Color
            If c1.IsEmpty Then
                MyBase.OnPaintBackground(e)
                Return
            End If
            If c2.IsEmpty Then c2 = c1
            If ClientRectangle.Width = 0 OrElse ClientRectangle.Height = 0 Then Return
            Using b As New Drawing2D.LinearGradientBrush(ClientRectangle, c1, c2, Style.GradientAngle)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Style.Border <> eBorderType.None AndAlso Not Style.BorderColor.Color.IsEmpty Then
                Using p As New Pen(Style.BorderColor.Color)
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            If Text = "" Then Return
            Dim fore = If(Style.ForeColor.Color.IsEmpty, ForeColor, Style.ForeColor.Color)
            Using sf As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center},
                  b As New SolidBrush(fore)
                e.Graphics.DrawString(Text, Font, b, ClientRectangle, sf)
            End Using
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

    ''' <summary>A list box whose items can be read as a sequence.</summary>
    Public Class ListBoxAdv
        Inherits ListBox
        Private ReadOnly mItems As ListBoxAdvItems
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property LicenseKey As String = ""
        ''' <summary>The list scrolls by itself; kept as set.</summary>
        Public Property AutoScroll As Boolean

        Public Sub New()
            mItems = New ListBoxAdvItems(MyBase.Items)
        End Sub

        Public Shadows ReadOnly Property Items As ListBoxAdvItems
            Get
                Return mItems
            End Get
        End Property
    End Class

    Public Class ListBoxAdvItems
        Implements IEnumerable(Of Object)
        Private ReadOnly mList As ListBox.ObjectCollection
        Friend Sub New(list As ListBox.ObjectCollection)
            mList = list
        End Sub
        Public Sub Add(item As Object)
            mList.Add(item)
        End Sub
        Public Sub RemoveAt(index As Integer)
            mList.RemoveAt(index)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of Object) Implements IEnumerable(Of Object).GetEnumerator
            Return mList.Cast(Of Object).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace

Namespace Global.DevComponents.DotNetBar.Controls

    Public Enum eSlideSide
        Left
        Top
    End Enum

    ''' <summary>A text box with up to two buttons of its own inside its right edge.</summary>
    Public Class TextBoxX
        Inherits TextBox
        Private ReadOnly mButton1 As Label = MakeButton(30)
        Private ReadOnly mButton2 As Label = MakeButton(22)
        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As New Editors.InputButtonSettings
        Public ReadOnly Property ButtonCustom2 As New Editors.InputButtonSettings
        Public Property PreventEnterBeep As Boolean
        ''' <summary>
        ''' WatermarkText and WatermarkBehavior are kept but never drawn: an empty box in this stub
        ''' stays blank, unlike the library's TextBoxX, which shows the watermark text while the box
        ''' is empty.
        ''' </summary>
        Public Property WatermarkText As String = ""
        Public Property WatermarkBehavior As eWatermarkBehavior
        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        Public Sub New()
            Controls.Add(mButton2)
            Controls.Add(mButton1)
            ButtonCustom.Changed = Sub() ShowButton(mButton1, ButtonCustom)
            ButtonCustom2.Changed = Sub() ShowButton(mButton2, ButtonCustom2)
            AddHandler mButton1.Click, Sub() RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
            AddHandler mButton2.Click, Sub() RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
        End Sub

        ''' <summary>A small clickable box; a label, since a button this small shows no text.</summary>
        Private Shared Function MakeButton(width As Integer) As Label
            Return New Label With {.Visible = False, .Dock = DockStyle.Right, .Width = width, .Cursor = Cursors.Default,
                                   .BorderStyle = BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleCenter, .BackColor = SystemColors.Control}
        End Function

        Private Shared Sub ShowButton(b As Label, s As Editors.InputButtonSettings)
            b.Text = If(s.Text <> "", s.Text, "…")
            b.Visible = s.Visible
            b.Enabled = s.Enabled
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If PreventEnterBeep AndAlso e.KeyChar = ChrW(13) AndAlso Not Multiline Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    ''' <summary>A combo box; owner-drawn lists are drawn with the items' text.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

        Private mChosen As Boolean

        ''' <summary>A choice from the list shows in the edit part, also when a SelectedIndexChanged handler has cleared the text meanwhile.</summary>
        Protected Overrides Sub OnSelectionChangeCommitted(e As EventArgs)
            mChosen = True
            MyBase.OnSelectionChangeCommitted(e)
            If SelectedIndex >= 0 AndAlso DropDownStyle <> ComboBoxStyle.DropDownList Then Text = GetItemText(SelectedItem)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If DroppedDown Then mChosen = True
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>A click outside the open list closes it and gives the focus to the control under the mouse.</summary>
        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            MyBase.OnDropDownClosed(e)
            Dim byClickOutside = Not mChosen
            mChosen = False
            If Not byClickOutside Then Return
            Dim c As Control = Nothing, child As Control = FindForm()
            While child IsNot Nothing
                c = child
                child = c.GetChildAtPoint(c.PointToClient(Cursor.Position), GetChildAtPointSkip.Invisible Or GetChildAtPointSkip.Disabled)
            End While
            While c IsNot Nothing AndAlso Not c.CanSelect
                c = c.Parent
            End While
            If c IsNot Nothing AndAlso c IsNot Me AndAlso Not Contains(c) Then c.Select()
        End Sub
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property
    End Class

    Public Class GroupPanel
        Inherits GroupBox
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' ChunkColor and ChunkColor2 are ignored, so the bar keeps the system colour; the
        ''' library's ProgressBarX fills its chunks with these colours.
        ''' </summary>
        Public Property ChunkColor As Color = Color.Empty
        Public Property ChunkColor2 As Color = Color.Empty
        Public Shadows Property Style As eDotNetBarStyle
        Public Property TextVisible As Boolean

        ''' <summary>With TextVisible the text is drawn over the bar.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If TextVisible AndAlso Text <> "" Then
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

    Public Class Slider
        Inherits TrackBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property LabelWidth As Integer
        Public Property Style As eDotNetBarStyle
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                If Not value.IsEmpty Then ForeColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The text is drawn at the left, LabelWidth wide.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Text <> "" Then
                TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(0, 0, Math.Max(LabelWidth, 1), Height), ForeColor, TextFormatFlags.VerticalCenter)
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

    ''' <summary>A panel that is shown at OpenBounds when opened and hidden when closed.</summary>
    Public Class SlidePanel
        Inherits Panel
        Private mIsOpen As Boolean = True
        Public Property OpenBounds As Rectangle = Rectangle.Empty
        Public Property SlideOutButtonVisible As Boolean = True
        Public Property SlideSide As eSlideSide
        ''' <summary>
        ''' UsesBlockingAnimation and SlideSide are only stored: the IsOpen setter below moves and
        ''' shows or hides the panel at once, whereas the library's SlidePanel animates the slide
        ''' from that side.
        ''' </summary>
        Public Property UsesBlockingAnimation As Boolean

        Public Property IsOpen As Boolean
            Get
                Return mIsOpen
            End Get
            Set(value As Boolean)
                mIsOpen = value
                If value Then
                    If OpenBounds.Width > 0 AndAlso OpenBounds.Height > 0 Then Bounds = OpenBounds
                    Visible = True
                    BringToFront()
                Else
                    Visible = False
                End If
            End Set
        End Property
    End Class

End Namespace

Namespace Global.DevComponents.Editors

    Public Enum eHorizontalAlignment
        Left
        Center
        Far
    End Enum

    ''' <summary>Settings of a button inside an input control.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class InputButtonSettings
        Private mVisible As Boolean, mText As String = "", mEnabled As Boolean = True
        Friend Changed As Action
        Public Property Symbol As String = ""
        Public Property Shortcut As DotNetBar.eShortcut
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, "")
                Changed?.Invoke()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    ''' <summary>An entry of a combo box list; shows its text.</summary>
    Public Class ComboItem
        Inherits Component
        Public Property Text As String = ""
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
