' Stand-in for DevExpress.XtraEditors' editors (LabelControl, SimpleButton, CheckEdit, CheckButton, TextEdit, DateEdit, ComboBoxEdit, RadioGroup) with their Properties objects and editor buttons, each on the WinForms control that does the same work.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors

    Public Enum ImageAlignToText
        None
        LeftCenter
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        None
    End Enum

    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject With {.Changed = Sub(f) Font = f}
        Public ReadOnly Property ImageOptions As New ImageOptions With {.Changed = Sub(i) Image = i}
        ''' <summary>
        ''' ImageAlignToText and AutoSizeMode are only stored in this stub. Unlike in DevExpress,
        ''' they neither place the image nor size the label.
        ''' </summary>
        Public Property ImageAlignToText As ImageAlignToText
        Public Property AutoSizeMode As LabelAutoSizeMode
        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        ''' <summary>Text taller than the label is drawn clipped to it, as the real control does, instead of being left out.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If TextRenderer.MeasureText(Text, Font).Height <= ClientSize.Height Then MyBase.OnPaint(e) : Return
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoClipping Or TextFormatFlags.NoPadding)
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject With {.Changed = Sub(f) Font = f}
        Public ReadOnly Property ImageOptions As New ImageOptions With {.Changed = Sub(i) Image = i}
        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class

    ''' <summary>A check box; boxes of one parent with the same RadioGroupIndex (0 or more) act as radio buttons.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As RepositoryItemCheckEdit
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties = New RepositoryItemCheckEdit With {.CaptionChanged = Sub(c) Text = c}
        End Sub

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = If(value Is Nothing OrElse TypeOf value Is DBNull, False, CBool(value))
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            ' A checked box of a radio group stays checked when clicked again.
            Dim keep = Properties.RadioGroupIndex >= 0 AndAlso Checked
            If keep Then AutoCheck = False
            MyBase.OnClick(e)
            If keep Then AutoCheck = True
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso Properties.RadioGroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each other In Parent.Controls.OfType(Of CheckEdit)()
                    If other IsNot Me AndAlso other.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then other.Checked = False
                Next
            End If
            If Properties.IsLoading Then Return
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    Public Class CheckButton
        Inherits CheckBox
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Sub New()
            Appearance = System.Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
        End Sub
    End Class

    Public Class TextEdit
        Inherits TextBox
        Public ReadOnly Property Properties As New RepositoryItemTextEdit
    End Class

    ''' <summary>A date editor: EditValue is Nothing (shown blank) or a date; its glyph buttons raise ButtonClick.</summary>
    Public Class DateEdit
        Inherits DateTimePicker
        Implements ISupportInitialize
        Private mValue As Object
        Private mSetting As Boolean
        Private ReadOnly mButtons As New List(Of Label)
        Public ReadOnly Property Properties As RepositoryItemDateEdit
        Public Event EditValueChanged As EventHandler
        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Properties = New RepositoryItemDateEdit
            Properties.Appearance.Changed = Sub(f) Font = f
            Properties.Buttons.Changed = AddressOf MakeButtons
            Format = DateTimePickerFormat.Custom
            ShowValue()
        End Sub

        Public Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                If TypeOf value Is DBNull Then value = Nothing
                If value IsNot Nothing AndAlso Not TypeOf value Is Date Then value = CDate(value)
                Dim changed = Not Object.Equals(value, mValue)
                mValue = value
                mSetting = True
                Try
                    If value IsNot Nothing Then
                        Dim d = CDate(value)
                        MyBase.Value = If(d < MinDate, MinDate, If(d > MaxDate, MaxDate, d))
                    End If
                    ShowValue()
                Finally
                    mSetting = False
                End Try
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The date; Date.MinValue while the editor is empty.</summary>
        Public Property DateTime As Date
            Get
                Return If(mValue Is Nothing, Date.MinValue, CDate(mValue))
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Private Sub ShowValue()
            If mValue Is Nothing OrElse CDate(mValue) < MinDate Then
                CustomFormat = " "
            ElseIf CDate(mValue) > MaxDate Then
                CustomFormat = "'" & CDate(mValue).ToString("yyyy-MM-dd") & "'"
            Else
                CustomFormat = "yyyy-MM-dd"
            End If
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If Not mSetting Then EditValue = MyBase.Value
        End Sub

        ''' <summary>A small clickable box inside the right edge, left of the drop-down arrow, for each glyph button
        ''' (a label, since a button this small shows no text).</summary>
        Private Sub MakeButtons()
            For Each b In mButtons
                Controls.Remove(b)
                b.Dispose()
            Next
            mButtons.Clear()
            ' Only visible Glyph buttons get a box here. A Close button, which DevExpress draws on
            ' the editor, is left out, and the picker's own arrow stands in for the Combo button.
            For Each eb In Properties.Buttons.Where(Function(x) x.Kind = ButtonPredefines.Glyph AndAlso x.Visible)
                Dim btn As New Label With {.Text = eb.Caption, .Enabled = eb.Enabled, .Cursor = Cursors.Default, .BackColor = SystemColors.Control,
                                           .BorderStyle = BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleCenter, .Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom}
                Dim target = eb
                AddHandler btn.Click, Sub() RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(target))
                mButtons.Add(btn)
                Controls.Add(btn)
            Next
            LayoutButtons()
        End Sub

        Private Sub LayoutButtons()
            Dim x = ClientSize.Width - SystemInformation.VerticalScrollBarWidth
            For Each b In mButtons
                b.Width = Math.Max(36, TextRenderer.MeasureText(b.Text, b.Font).Width + 8)
                x -= b.Width
                b.SetBounds(x, 1, b.Width, Math.Max(1, ClientSize.Height - 2))
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutButtons()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A combo box; Properties.Items is its list.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Public ReadOnly Property Properties As RepositoryItemComboBox
        Public Sub New()
            Properties = New RepositoryItemComboBox(Items)
        End Sub
    End Class

    ''' <summary>A group of radio buttons, one per item; EditValue is the value of the checked item.</summary>
    Public Class RadioGroup
        Inherits Panel
        Private mValue As Object
        Private mBuilding As Boolean
        Public ReadOnly Property Properties As New RepositoryItemRadioGroup
        Public Event SelectedIndexChanged As EventHandler
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties.Items.Changed = AddressOf Rebuild
        End Sub

        Public Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                Dim oldIndex = SelectedIndex
                Dim changed = Not Object.Equals(value, mValue)
                mValue = value
                CheckSelected()
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                If SelectedIndex <> oldIndex Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                For i = 0 To Properties.Items.Count - 1
                    If Object.Equals(Properties.Items(i).Value, mValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property

        Private Sub Rebuild()
            mBuilding = True
            Controls.Clear()
            Dim n = Properties.Items.Count
            For i = 0 To n - 1
                Dim it = Properties.Items(i)
                ' The stub always puts the items in one row of equal widths and has no Columns
                ' setting, which DevExpress uses to arrange them.
                Dim rb As New RadioButton With {.Text = it.Description, .Tag = it, .AutoSize = False,
                                                .Bounds = New Rectangle(i * Width \ n, 0, Width \ n, Height),
                                                .Anchor = AnchorStyles.Top Or AnchorStyles.Left}
                AddHandler rb.CheckedChanged, AddressOf RadioChanged
                Controls.Add(rb)
            Next
            mBuilding = False
            CheckSelected()
        End Sub

        ''' <summary>The buttons share the width as it is now (the designer sets the size after the items).</summary>
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Dim n = Controls.Count
            For i = 0 To n - 1
                Controls(i).Bounds = New Rectangle(i * Width \ n, 0, Width \ n, Height)
            Next
        End Sub

        Private Sub CheckSelected()
            mBuilding = True
            For Each rb In Controls.OfType(Of RadioButton)()
                rb.Checked = Object.Equals(DirectCast(rb.Tag, RadioGroupItem).Value, mValue)
            Next
            mBuilding = False
        End Sub

        Private Sub RadioChanged(sender As Object, e As EventArgs)
            Dim rb = DirectCast(sender, RadioButton)
            If mBuilding OrElse Not rb.Checked Then Return
            EditValue = DirectCast(rb.Tag, RadioGroupItem).Value
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Combo
        Close
    End Enum

    Public Class EditorButtonImageOptions
        Inherits ImageOptions
    End Class

    ''' <summary>A button of an editor, told apart by its kind and caption.</summary>
    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>Width, side, image, shortcut, appearances and tips only style the button here.</summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As SerializableAppearanceObject, appearanceHovered As SerializableAppearanceObject,
                       appearancePressed As SerializableAppearanceObject, appearanceDisabled As SerializableAppearanceObject,
                       toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            ' The tag is dropped as well, because this EditorButton has no Tag property, unlike
            ' the DevExpress one.
            Me.Kind = kind : Me.Caption = If(caption, "") : Me.Enabled = enabled : Me.Visible = visible
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits ObjectModel.Collection(Of EditorButton)
        Friend Changed As Action
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        ''' <summary>
        ''' Only adding a button rebuilds the editor's boxes. Removing or clearing raises nothing
        ''' here, so a removed button stays shown, whereas DevExpress takes it off the editor.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String = ""
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = If(description, "")
        End Sub
    End Class

    Public Class RadioGroupItemCollection
        Inherits ObjectModel.Collection(Of RadioGroupItem)
        Friend Changed As Action
        Public Sub AddRange(items As RadioGroupItem())
            For Each it In items
                MyBase.Items.Add(it)
            Next
            Changed?.Invoke()
        End Sub
        ''' <summary>
        ''' Removing a single item raises no Changed here, so its radio button stays until the next
        ''' add or clear, unlike DevExpress, which updates the group.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraEditors.Repository

    ''' <summary>Settings of an editor; BeginInit/EndInit bracket the designer's assignments.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>True between BeginInit and EndInit: the editor raises no change events meanwhile.</summary>
        Public ReadOnly Property IsLoading As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _IsLoading = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _IsLoading = False
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
    End Class

    ''' <summary>Named mask options, kept as set.</summary>
    Public Class MaskSettings
        Private ReadOnly mValues As New Dictionary(Of String, Object)
        ''' <summary>
        ''' The mask options are kept but nothing reads them, so no input mask is applied here,
        ''' unlike DevExpress, where these settings set the editor's mask.
        ''' </summary>
        Public Sub [Set](name As String, value As Object)
            mValues(name) = value
        End Sub
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public Property ActionButtonIndex As Integer
        ''' <summary>
        ''' AllowNullInput is only stored in this stub. The picker offers no way to clear the date
        ''' to Nothing, which DevExpress allows when null input is on.
        ''' </summary>
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
        Public ReadOnly Property MaskSettings As New MaskSettings
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private mCaption As String = ""
        Friend CaptionChanged As Action(Of String)
        Public Property AutoWidth As Boolean
        Public Property RadioGroupIndex As Integer = -1
        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = If(value, "")
                CaptionChanged?.Invoke(mCaption)
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As ComboBox.ObjectCollection
        Friend Sub New(items As ComboBox.ObjectCollection)
            Me.Items = items
        End Sub
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
    End Class

End Namespace
