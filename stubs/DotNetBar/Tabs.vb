' Stand-in for DevComponents DotNetBar's tabs (TabControl, TabControlPanel, TabItem, TabStrip, SuperTabControl, SuperTabControlPanel, SuperTabItem, SuperTabStrip): a drawn tab header that shows the selected tab's attached panel and raises SelectedTabChanged.
Imports System.ComponentModel

Namespace Global.DevComponents.DotNetBar

    ''' <summary>A tab: its header text and the control it shows when selected.</summary>
    Public Class TabItemBase
        Inherits BaseItem
        Private mAttached As Control
        Friend Owner As TabHostBase
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property AttachedControl As Control
            Get
                Return mAttached
            End Get
            Set(value As Control)
                mAttached = value
                Owner?.UpdatePanels()
            End Set
        End Property
        Public ReadOnly Property IsSelected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
        End Property
    End Class

    Public Class TabItem
        Inherits TabItemBase
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class SuperTabItem
        Inherits TabItemBase
    End Class

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldTab As TabItem
        Public ReadOnly Property NewTab As TabItem
        Public Sub New(oldTab As TabItem, newTab As TabItem)
            Me.OldTab = oldTab : Me.NewTab = newTab
        End Sub
    End Class

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldValue As BaseItem
        Public ReadOnly Property NewValue As BaseItem
        Public Sub New(oldValue As BaseItem, newValue As BaseItem)
            Me.OldValue = oldValue : Me.NewValue = newValue
        End Sub
    End Class

    ''' <summary>Tab header and selection shared by the tab controls and strips. With panels the header
    ''' takes the top of the control and the panels fill the rest; a strip is the header alone.</summary>
    Public MustInherit Class TabHostBase
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly mWithPanels As Boolean
        Private mSelItem As BaseItem
        Private mSelIndex As Integer
        Private mLast As BaseItem
        Private mKnown As New List(Of BaseItem)
        Private mSelectedTabFont As Font
        Public ReadOnly Property Tabs As New SubItemsCollection
        Public Property TabFont As Font

        Protected Sub New(withPanels As Boolean)
            mWithPanels = withPanels
            Tabs.Changed = AddressOf TabsChanged
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Protected Overridable ReadOnly Property HeaderHeight As Integer
            Get
                Return If(mWithPanels, 26, Height)
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                If Not mWithPanels Then Return MyBase.DisplayRectangle
                Return New Rectangle(0, HeaderHeight, Width, Math.Max(0, Height - HeaderHeight))
            End Get
        End Property

        Public Property SelectedTabFont As Font
            Get
                If mSelectedTabFont Is Nothing Then mSelectedTabFont = New Font(Font, FontStyle.Bold)
                Return mSelectedTabFont
            End Get
            Set(value As Font)
                mSelectedTabFont = value
                Invalidate()
            End Set
        End Property

        Public Property SelectedTab As TabItemBase
            Get
                If mSelItem IsNot Nothing AndAlso Tabs.Contains(mSelItem) Then Return TryCast(mSelItem, TabItemBase)
                If mSelIndex >= 0 AndAlso mSelIndex < Tabs.Count Then Return TryCast(Tabs(mSelIndex), TabItemBase)
                Return Nothing
            End Get
            Set(value As TabItemBase)
                Dim old = SelectedTab
                mSelItem = value
                Changed(old)
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Dim t = SelectedTab
                Return If(t Is Nothing, mSelIndex, Tabs.IndexOf(t))
            End Get
            Set(value As Integer)
                Dim old = SelectedTab
                mSelItem = Nothing
                mSelIndex = value
                Changed(old)
            End Set
        End Property

        ''' <summary>Selects the next visible tab; False when there is none.</summary>
        Public Function SelectNextTab() As Boolean
            Return SelectBy(1)
        End Function

        Public Function SelectPreviousTab() As Boolean
            Return SelectBy(-1)
        End Function

        Private Function SelectBy([step] As Integer) As Boolean
            Dim i = SelectedTabIndex + [step]
            While i >= 0 AndAlso i < Tabs.Count
                If Tabs(i).Visible Then
                    SelectedTab = TryCast(Tabs(i), TabItemBase)
                    Return True
                End If
                i += [step]
            End While
            Return False
        End Function

        Private Sub Changed(old As TabItemBase)
            UpdatePanels()
            Dim now = SelectedTab
            If now IsNot old Then OnSelectedTabChanged(old, now)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected MustOverride Sub OnSelectedTabChanged(oldTab As TabItemBase, newTab As TabItemBase)

        Private Sub TabsChanged()
            Dim removed = mKnown.Except(Tabs).ToList()
            For Each t In removed
                Dim ti = TryCast(t, TabItemBase)
                If ti Is Nothing Then Continue For
                ti.Owner = Nothing
                ti.Changed = Nothing
                If mWithPanels AndAlso ti.AttachedControl IsNot Nothing AndAlso ti.AttachedControl.Parent Is Me Then Controls.Remove(ti.AttachedControl)
            Next
            If mLast IsNot Nothing AndAlso removed.Contains(mLast) Then
                mSelIndex = Math.Max(0, Math.Min(mKnown.IndexOf(mLast), Tabs.Count - 1))
                mSelItem = Nothing
            End If
            ' The first tab added to a control with none selected becomes the selected one.
            If mSelItem Is Nothing AndAlso mSelIndex < 0 AndAlso Tabs.Count > 0 Then mSelIndex = 0
            For Each t In Tabs
                Dim ti = TryCast(t, TabItemBase)
                If ti Is Nothing Then Continue For
                ti.Owner = Me
                ti.Changed = AddressOf Invalidate
            Next
            mKnown = Tabs.ToList()
            UpdatePanels()
        End Sub

        ''' <summary>Shows the selected tab's attached control and hides the others.</summary>
        Friend Overridable Sub UpdatePanels()
            Dim sel = SelectedTab
            mLast = sel
            If AutoSelectAttachedControl Then
                For Each t In Tabs.OfType(Of TabItemBase)
                    If t.AttachedControl IsNot Nothing AndAlso t IsNot sel Then t.AttachedControl.Visible = False
                Next
                If sel IsNot Nothing AndAlso sel.AttachedControl IsNot Nothing Then
                    sel.AttachedControl.Visible = True
                    sel.AttachedControl.BringToFront()
                End If
            End If
            Invalidate()
        End Sub

        Public Property AutoSelectAttachedControl As Boolean = True

        Private Iterator Function TabRects() As IEnumerable(Of KeyValuePair(Of BaseItem, Rectangle))
            Dim x = 2, h = HeaderHeight
            For Each t In Tabs
                If Not t.Visible Then Continue For
                Dim f = If(t Is SelectedTab, SelectedTabFont, If(TabFont, Font))
                Dim w = TextRenderer.MeasureText(t.Text, f).Width + 16
                Yield New KeyValuePair(Of BaseItem, Rectangle)(t, New Rectangle(x, 2, w, h - 3))
                x += w + 1
            Next
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.FillRectangle(SystemBrushes.Control, 0, 0, Width, HeaderHeight)
            For Each kv In TabRects()
                Dim sel = kv.Key Is SelectedTab
                Dim r = kv.Value
                g.FillRectangle(If(sel, SystemBrushes.Window, SystemBrushes.ControlLight), r)
                g.DrawRectangle(SystemPens.ControlDark, r)
                TextRenderer.DrawText(g, kv.Key.Text, If(sel, SelectedTabFont, If(TabFont, Font)), r, ForeColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
            Next
            g.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each kv In TabRects()
                If kv.Value.Contains(e.Location) Then
                    SelectedTab = TryCast(kv.Key, TabItemBase)
                    kv.Key.OnClick(EventArgs.Empty)
                    Exit For
                End If
            Next
        End Sub
    End Class

    ''' <summary>Tabs with a panel each.</summary>
    Public Class TabControl
        Inherits TabHostBase
        ''' <summary>
        ''' CanReorderTabs is only stored in this stub and the header takes no drag, so tabs here
        ''' keep their order, whereas in DotNetBar setting it to true lets the user drag tabs to
        ''' reorder them.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public ReadOnly Property ColorScheme As New TabColorScheme
        ''' <summary>
        ''' Style is only stored here and the header is always painted with system colors, unlike
        ''' DotNetBar, which draws the tabs in the chosen style.
        ''' </summary>
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType
        Public Event SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs)

        Public Sub New()
            MyBase.New(True)
        End Sub

        Protected Overrides Sub OnSelectedTabChanged(oldTab As TabItemBase, newTab As TabItemBase)
            RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(TryCast(oldTab, TabItem), TryCast(newTab, TabItem)))
        End Sub

        ''' <summary>Adds a tab with a new empty panel.</summary>
        Public Function CreateTab(text As String) As TabItem
            Dim panel As New TabControlPanel With {.Dock = DockStyle.Fill}
            Dim t As New TabItem With {.Text = text, .Name = text}
            Controls.Add(panel)
            panel.TabItem = t
            t.AttachedControl = panel
            Tabs.Add(t)
            Return t
        End Function
    End Class

    Public Class TabControlPanel
        Inherits PanelEx
        Public Property TabItem As TabItem
    End Class

    ''' <summary>A tab header alone; the attached controls stand elsewhere.</summary>
    Public Class TabStrip
        Inherits TabHostBase
        Public Property AutoHideSystemBox As Boolean
        Public Property CanReorderTabs As Boolean
        ''' <summary>
        ''' CloseButtonVisible is only stored here and no close button is drawn or clicked, unlike
        ''' DotNetBar, where true shows a close button on the strip.
        ''' </summary>
        Public Property CloseButtonVisible As Boolean
        Public Property Style As eTabStripStyle
        ''' <summary>
        ''' TabAlignment is only stored here and the header always lays its tabs out left to right
        ''' along the top, unlike DotNetBar, which places the tabs along the chosen side.
        ''' </summary>
        Public Property TabAlignment As eTabStripAlignment
        Public Property TabLayoutType As eTabLayoutType
        Public Event SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs)

        Public Sub New()
            MyBase.New(False)
        End Sub

        Protected Overrides Sub OnSelectedTabChanged(oldTab As TabItemBase, newTab As TabItemBase)
            RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(TryCast(oldTab, TabItem), TryCast(newTab, TabItem)))
        End Sub
    End Class

    ''' <summary>The close and menu boxes at the end of a super tab header; kept as values.</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem
        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
    End Class

    Public Class SuperTabControl
        Inherits TabHostBase
        ''' <summary>
        ''' The control box is only kept as values here and its close and menu boxes are never drawn
        ''' or clicked, unlike DotNetBar's SuperTabControl, which shows them at the end of the tab
        ''' header.
        ''' </summary>
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        ''' <summary>
        ''' ReorderTabsEnabled is only stored in this stub and tabs cannot be dragged, whereas
        ''' DotNetBar lets the user drag super tabs to reorder them when it is true.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        Public Event SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs)

        Public Sub New()
            MyBase.New(True)
        End Sub

        Protected Overrides Sub OnSelectedTabChanged(oldTab As TabItemBase, newTab As TabItemBase)
            RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(oldTab, newTab))
        End Sub
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel
        Public Property TabItem As SuperTabItem
    End Class

    Public Class SuperTabStrip
        Inherits TabHostBase
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabCloseButtonHot As Image
        Public Event SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs)

        Public Sub New()
            MyBase.New(False)
        End Sub

        Protected Overrides Sub OnSelectedTabChanged(oldTab As TabItemBase, newTab As TabItemBase)
            RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(oldTab, newTab))
        End Sub
    End Class

End Namespace
