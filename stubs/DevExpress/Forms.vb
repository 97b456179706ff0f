' Stand-in for DevExpress.XtraEditors' XtraForm and XtraUserControl: a Form and a UserControl with look-and-feel and icon options.
Imports System.ComponentModel

Namespace Global.DevExpress.XtraEditors

    ''' <summary>Icon of a form; an icon set here becomes the form's icon.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FormIconOptions
        Private ReadOnly mForm As Form
        Private mIcon As Icon
        Public Property Image As Image
        Friend Sub New(form As Form)
            mForm = form
        End Sub
        Public Property Icon As Icon
            Get
                Return mIcon
            End Get
            Set(value As Icon)
                mIcon = value
                If value IsNot Nothing Then mForm.Icon = value
            End Set
        End Property
    End Class

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property IconOptions As FormIconOptions
        Public Sub New()
            IconOptions = New FormIconOptions(Me)
        End Sub
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
    End Class

End Namespace
