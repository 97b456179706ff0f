' Stand-in for DevExpress.XtraBars (BarManager, BarDockControl, BarItem, BarCheckItem, PopupMenu, LinkPersistInfo, ItemClickEventArgs): a popup menu shown through a ContextMenuStrip, check items that keep and toggle their state.
Imports System.ComponentModel

Namespace Global.DevExpress.XtraBars

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItem
        Inherits Component
        Public Property Caption As String = ""
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Event ItemClick As ItemClickEventHandler
        Protected Friend Overridable Sub OnItemClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    ''' <summary>A menu entry with a check mark; a click toggles it and raises CheckedChanged.</summary>
    Public Class BarCheckItem
        Inherits BarItem
        Private mChecked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler
        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If value = mChecked Then Return
                mChecked = value
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me))
            End Set
        End Property
        Protected Friend Overrides Sub OnItemClick()
            Checked = Not Checked
            MyBase.OnItemClick()
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class LinksInfo
        Inherits ObjectModel.Collection(Of LinkPersistInfo)
        Public Sub AddRange(links As LinkPersistInfo())
            For Each l In links
                Add(l)
            Next
        End Sub
    End Class

    Public Class BarItems
        Inherits ObjectModel.Collection(Of BarItem)
        Public Sub AddRange(items As BarItem())
            For Each it In items
                Add(it)
            Next
        End Sub
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New BarItems
        ''' <summary>
        ''' Form is only stored in this stub, whereas the DevExpress BarManager docks its bars on
        ''' the form it is given.
        ''' </summary>
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An edge of the form where bars dock; no bars are docked here, so it stays empty.</summary>
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class

    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Private mMenu As ContextMenuStrip
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Property Manager As BarManager
        Public Property Name As String = ""

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Shows the linked items at a screen point.</summary>
        Public Sub ShowPopup(position As Point)
            ' The stub shows a plain ContextMenuStrip, where DevExpress draws its own popup. The
            ' strip is rebuilt on each call, so captions and check marks match the items at that
            ' moment.
            If mMenu Is Nothing Then mMenu = New ContextMenuStrip
            mMenu.Items.Clear()
            For Each link In LinksPersistInfo
                Dim item = link.Item
                Dim mi As New ToolStripMenuItem(item.Caption)
                Dim chk = TryCast(item, BarCheckItem)
                If chk IsNot Nothing Then mi.Checked = chk.Checked
                AddHandler mi.Click, Sub() item.OnItemClick()
                mMenu.Items.Add(mi)
            Next
            mMenu.Show(position)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mMenu?.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
