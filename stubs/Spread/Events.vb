' Stand-in for the spreadsheet control's event argument classes (FarPoint.Win.Spread).
Namespace FarPoint.Win.Spread

    ''' <summary>The view of a spread that an event comes from.</summary>
    Public Class SpreadView
        ''' <summary>
        ''' In the library a SpreadView is itself a control with its own sheets and scrolling. This
        ''' stub holds only the spread that owns it.
        ''' </summary>
        Friend Sub New(owner As FpSpread)
            Me.Owner = owner
        End Sub
        Public ReadOnly Property Owner As FpSpread
    End Class

    Public Class CellClickEventArgs
        Inherits EventArgs
        Public Sub New(view As SpreadView, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.New(view, row, column, x, y, button, columnHeader, rowHeader, False)
        End Sub
        Public Sub New(view As SpreadView, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean, columnFooter As Boolean)
            Me.View = view
            Me.Row = row
            Me.Column = column
            Me.X = x
            Me.Y = y
            Me.Button = button
            Me.ColumnHeader = columnHeader
            Me.RowHeader = rowHeader
            Me.ColumnFooter = columnFooter
        End Sub
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public ReadOnly Property ColumnFooter As Boolean
        Public Property Cancel As Boolean
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public Sub New(view As SpreadView, editingControl As Control, row As Integer, column As Integer)
            Me.View = view
            Me.EditingControl = editingControl
            Me.Row = row
            Me.Column = column
        End Sub
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property EditingControl As Control
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

    Public Class EditModeStartingEventArgs
        Inherits EventArgs
        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            Me.View = view
            Me.Row = row
            Me.Column = column
        End Sub
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Property Cancel As Boolean
    End Class

    ''' <summary>A key pressed on the spread (Tab, Enter, arrows, Delete …), before its own action; Handled stops that action.</summary>
    Public Class DialogKeyEventArgs
        Inherits KeyEventArgs
        Public Sub New(keyData As Keys)
            MyBase.New(keyData)
        End Sub
    End Class

    Public Class EnterCellEventArgs
        Inherits EventArgs
        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            Me.View = view
            Me.Row = row
            Me.Column = column
        End Sub
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

    Public Class LeaveCellEventArgs
        Inherits EventArgs
        Public Sub New(view As SpreadView, row As Integer, column As Integer, newRow As Integer, newColumn As Integer)
            Me.View = view
            Me.Row = row
            Me.Column = column
            Me.NewRow = newRow
            Me.NewColumn = newColumn
        End Sub
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property NewRow As Integer
        Public ReadOnly Property NewColumn As Integer
        Public Property Cancel As Boolean
    End Class

    Public Class TopChangeEventArgs
        Inherits EventArgs
        Public Sub New(oldTop As Integer, newTop As Integer)
            Me.OldTop = oldTop
            Me.NewTop = newTop
        End Sub
        Public ReadOnly Property OldTop As Integer
        Public ReadOnly Property NewTop As Integer
    End Class

    Public Class LeftChangeEventArgs
        Inherits EventArgs
        Public Sub New(oldLeft As Integer, newLeft As Integer)
            Me.OldLeft = oldLeft
            Me.NewLeft = newLeft
        End Sub
        Public ReadOnly Property OldLeft As Integer
        Public ReadOnly Property NewLeft As Integer
    End Class

    Public Class ChangeEventArgs
        Inherits EventArgs
        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            Me.View = view
            Me.Row = row
            Me.Column = column
        End Sub
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

End Namespace
