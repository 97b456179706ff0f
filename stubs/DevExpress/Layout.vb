' Stand-in for DevExpress panels (XtraEditors' PanelControl, GroupControl, SplitterControl; Utils.Layout's StackPanel; Utils' FlyoutPanel and FlyoutPanelControl), each on the WinForms panel, group box, splitter or flow panel that does the same work.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace Global.DevExpress.XtraEditors

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property CaptionImageOptions As New ImageOptions
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitterControl
        Inherits Splitter
    End Class

End Namespace

Namespace Global.DevExpress.Utils.Layout

    Public Enum StackPanelLayoutDirection
        LeftToRight
        RightToLeft
        TopDown
    End Enum

    ''' <summary>Lays its controls out in a row or column; a stretched control takes the space left over.</summary>
    Public Class StackPanel
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Private mDirection As StackPanelLayoutDirection
        Private ReadOnly mStretched As New HashSet(Of Control)
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Sub New()
            WrapContents = False
        End Sub

        Public Property LayoutDirection As StackPanelLayoutDirection
            Get
                Return mDirection
            End Get
            Set(value As StackPanelLayoutDirection)
                mDirection = value
                FlowDirection = If(value = StackPanelLayoutDirection.TopDown, FlowDirection.TopDown,
                                   If(value = StackPanelLayoutDirection.RightToLeft, FlowDirection.RightToLeft, FlowDirection.LeftToRight))
            End Set
        End Property

        Public Sub SetStretched(control As Control, stretched As Boolean)
            If stretched Then mStretched.Add(control) Else mStretched.Remove(control)
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Dim shown = Controls.Cast(Of Control).Where(Function(c) c.Visible).ToList()
            Dim grow = shown.Where(Function(c) mStretched.Contains(c)).ToList()
            If grow.Count > 0 Then
                Dim vertical = mDirection = StackPanelLayoutDirection.TopDown
                If vertical Then
                    For Each c In grow
                        c.Width = Math.Max(0, ClientSize.Width - Padding.Horizontal - c.Margin.Horizontal)
                    Next
                Else
                    Dim used = shown.Where(Function(c) Not grow.Contains(c)).Sum(Function(c) c.Width + c.Margin.Horizontal)
                    Dim room = ClientSize.Width - Padding.Horizontal - used - grow.Sum(Function(c) c.Margin.Horizontal)
                    For Each c In grow
                        c.Width = Math.Max(0, room \ grow.Count)
                    Next
                End If
            End If
            MyBase.OnLayout(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.Utils

    ''' <summary>A panel that pops up below its owner control when ShowBeakForm is called, over the other controls of
    ''' the form, and hides again when the focus leaves it.</summary>
    Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Property OwnerControl As Control

        ''' <summary>Hidden where the designer placed it until ShowBeakForm pops it up.</summary>
        Public Sub New()
            MyBase.Visible = False
        End Sub

        ''' <summary>
        ''' Real FlyoutPanel.ShowBeakForm shows the panel in a separate callout form with a beak.
        ''' This stub instead moves the panel onto the owner's form, or onto its own form when there
        ''' is no owner, as an ordinary child control. It places the panel just below the owner, or
        ''' at the cursor, and then focuses its first control.
        ''' </summary>
        Public Sub ShowBeakForm()
            Dim form = If(OwnerControl?.FindForm(), FindForm())
            If form IsNot Nothing AndAlso Parent IsNot form Then
                Parent?.Controls.Remove(Me)
                form.Controls.Add(Me)
            End If
            Dim at = If(OwnerControl IsNot Nothing, OwnerControl.PointToScreen(New Point(0, OwnerControl.Height)), Cursor.Position)
            If Parent IsNot Nothing Then Location = Parent.PointToClient(at)
            BorderStyle = BorderStyle.FixedSingle
            Visible = True
            BringToFront()
            SelectNextControl(Me, True, True, True, True)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            Visible = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Property FlyoutPanel As FlyoutPanel
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
