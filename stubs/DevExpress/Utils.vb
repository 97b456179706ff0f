' Stand-in for DevExpress.Utils values (appearance, image options, SVG image, shortcuts, DefaultBoolean) and DevExpress.LookAndFeel's UserLookAndFeel: kept as set; a font or image set here goes to its control.
Imports System.ComponentModel

Namespace Global.DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum ToolTipAnchor
        [Default]
    End Enum

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
    End Class

    ''' <summary>Font of a control; a font set here is given to the control.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearanceObject
        Private mFont As Font
        Friend Changed As Action(Of Font)
        Public ReadOnly Property Options As New AppearanceOptions
        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(value As Font)
                mFont = value
                If value IsNot Nothing Then Changed?.Invoke(value)
            End Set
        End Property
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>Image of a control; an image set here is given to the control.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ImageOptions
        Private mImage As Image
        Friend Changed As Action(Of Image)
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size
        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                Changed?.Invoke(value)
            End Set
        End Property
    End Class

End Namespace

Namespace Global.DevExpress.Utils.Svg

    ''' <summary>An SVG picture; not drawn here.</summary>
    Public Class SvgImage
    End Class

End Namespace

Namespace Global.DevExpress.LookAndFeel

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

End Namespace
