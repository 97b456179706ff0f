' Stand-in for DevComponents DotNetBar's items (BaseItem, ButtonItem, ComboBoxItem) and ContextMenuBar: menu items shown through a ContextMenuStrip.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Global.DevComponents.DotNetBar

    ''' <summary>A list of items that tells its owner when it changes.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Friend Changed As Action
        Public Sub AddRange(items As BaseItem())
            For Each it In items
                Add(it)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            MyBase.SetItem(index, item)
            Changed?.Invoke()
        End Sub
    End Class

    ''' <summary>An item of a menu, button or tab strip.</summary>
    Public Class BaseItem
        Inherits Component
        Private mText As String = ""
        Private mVisible As Boolean = True
        Friend Changed As Action
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property GlobalItem As Boolean = True
        Public ReadOnly Property SubItems As New SubItemsCollection
        Public Event Click As EventHandler

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, "")
                Changed?.Invoke()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed?.Invoke()
            End Set
        End Property

        Protected Friend Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Public Overrides Function ToString() As String
            Return mText
        End Function

        ''' <summary>Menu entries for the sub-items, built anew so they show the items' current state.</summary>
        Friend Shared Sub FillMenu(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem))
            target.Clear()
            For Each it In items
                If Not it.Visible Then Continue For
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                target.Add(it.CreateMenuEntry())
            Next
        End Sub

        Protected Overridable Function CreateMenuEntry() As ToolStripItem
            Dim mi As New ToolStripMenuItem(Text) With {.Enabled = Enabled, .Name = Name}
            Dim b = TryCast(Me, ButtonItem)
            If b IsNot Nothing Then mi.Checked = b.Checked
            If SubItems.Count > 0 Then
                FillMenu(mi.DropDownItems, SubItems)
            Else
                AddHandler mi.Click, Sub() OnClick(EventArgs.Empty)
            End If
            Return mi
        End Function

        ''' <summary>Shows items as a drop-down menu at a point of a control.</summary>
        Friend Shared Sub ShowMenu(owner As Control, location As Point, items As IEnumerable(Of BaseItem))
            ' The menu is a WinForms ContextMenuStrip that is rebuilt from the items and disposed
            ' once it closes, unlike DotNetBar, which draws its own popup.
            Dim menu As New ContextMenuStrip
            FillMenu(menu.Items, items)
            AddHandler menu.Closed, Sub() owner.BeginInvoke(New Action(AddressOf menu.Dispose))
            menu.Show(owner, location)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Private mChecked As Boolean
        ''' <summary>
        ''' This is kept but never read here, so a click does not open the sub-items; in DotNetBar,
        ''' setting it makes the item expand its popup when clicked.
        ''' </summary>
        Public Property AutoExpandOnClick As Boolean
        ''' <summary>A click turns Checked over.</summary>
        Public Property AutoCheckOnClick As Boolean
        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If value = mChecked Then Return
                mChecked = value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Friend Overrides Sub OnClick(e As EventArgs)
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>A combo box on a bar: its list and selection.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem
        Private ReadOnly mCombo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return mCombo.Items
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return mCombo.SelectedIndex
            End Get
            Set(value As Integer)
                mCombo.SelectedIndex = value
            End Set
        End Property

        ''' <summary>In a menu the item is a drop-down list whose choice becomes the item's selection.</summary>
        Protected Overrides Function CreateMenuEntry() As ToolStripItem
            Dim entry As New ToolStripComboBox(Name) With {.DropDownStyle = ComboBoxStyle.DropDownList, .ToolTipText = Text}
            For Each it In mCombo.Items
                entry.Items.Add(it)
            Next
            entry.SelectedIndex = mCombo.SelectedIndex
            AddHandler entry.SelectedIndexChanged, Sub() mCombo.SelectedIndex = entry.SelectedIndex
            Return entry
        End Function
    End Class

    ''' <summary>Holds popup items and shows them as the context menu of other controls; hidden itself.</summary>
    Public Class ContextMenuBar
        Inherits Control
        Implements ISupportInitialize
        Public ReadOnly Property Items As New SubItemsCollection
        Public Property AntiAlias As Boolean
        Public Property DockSide As eDockSide
        Public Property IsMaximized As Boolean
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle
        Private ReadOnly mMenus As New Dictionary(Of Control, ContextMenuStrip)

        Public Sub New()
            MyBase.Visible = False
        End Sub

        ''' <summary>Makes the sub-items of item the context menu of control.</summary>
        Public Sub SetContextMenuEx(control As Object, item As BaseItem)
            Dim c = TryCast(control, Control)
            If c Is Nothing Then Return
            Dim menu As ContextMenuStrip = Nothing
            If Not mMenus.TryGetValue(c, menu) Then
                menu = New ContextMenuStrip
                mMenus(c) = menu
            End If
            menu.Tag = item
            If item IsNot Nothing Then BaseItem.FillMenu(menu.Items, item.SubItems)
            RemoveHandler menu.Opening, AddressOf MenuOpening
            AddHandler menu.Opening, AddressOf MenuOpening
            ' The control's WinForms ContextMenuStrip is replaced, or set to Nothing when item is
            ' Nothing, unlike DotNetBar's ContextMenuBar, which shows its own drawn popup.
            c.ContextMenuStrip = If(item Is Nothing, Nothing, menu)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub MenuOpening(sender As Object, e As CancelEventArgs)
            Dim menu = DirectCast(sender, ContextMenuStrip)
            Dim item = DirectCast(menu.Tag, BaseItem)
            BaseItem.FillMenu(menu.Items, item.SubItems)
            e.Cancel = menu.Items.Count = 0
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each m In mMenus.Values
                    m.Dispose()
                Next
                mMenus.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A panel of items; here an empty area.</summary>
    Public Class ItemPanel
        Inherits Panel
    End Class

End Namespace
