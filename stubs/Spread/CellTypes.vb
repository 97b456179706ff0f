' Stand-in for the spreadsheet control's cell types (FarPoint.Win.Spread.CellType, GrapeCity.Win.Spread.InputMan.CellType): settings, text formatting and parsing.
Imports System.Globalization

Namespace FarPoint.Win.Spread.CellType

    Public Interface ICellType
        Function FormatValue(value As Object) As String
        Function ParseText(text As String) As Object
    End Interface

    ''' <summary>Base of every cell type: turns a value into its display text and typed text back into a value.</summary>
    Public MustInherit Class CellTypeBase
        Implements ICellType

        Public Overridable Function FormatValue(value As Object) As String Implements ICellType.FormatValue
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Image Then Return ""
            If TypeOf value Is Double OrElse TypeOf value Is Single OrElse TypeOf value Is Decimal Then
                Return Convert.ToDouble(value).ToString(CultureInfo.CurrentCulture)
            End If
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        Public Overridable Function ParseText(text As String) As Object Implements ICellType.ParseText
            Return text
        End Function

        Public Overrides Function ToString() As String
            Return Me.GetType().Name
        End Function
    End Class

    ''' <summary>Plain text, the default when a cell has no type of its own.</summary>
    Public Class GeneralCellType
        Inherits CellTypeBase
        Public Overrides Function ParseText(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim d As Double
            If Double.TryParse(text, NumberStyles.Float, CultureInfo.CurrentCulture, d) AndAlso Not text.StartsWith("0") Then Return d
            Return text
        End Function
    End Class

    Public Class TextCellType
        Inherits CellTypeBase
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property MaxLength As Integer = 255
        Public Property ShrinkToFit As Boolean
        Public Property NullDisplay As String = ""
        Public Property CharacterSet As CharacterSet = CharacterSet.Ascii
        Public Property ScrollBars As System.Windows.Forms.ScrollBars = System.Windows.Forms.ScrollBars.None
        ''' <summary>A read-only text cell shows its text but opens no editor.</summary>
        Public Property [ReadOnly] As Boolean

        Public Overrides Function FormatValue(value As Object) As String
            Dim s = MyBase.FormatValue(value)
            If s = "" AndAlso NullDisplay <> "" Then Return NullDisplay
            Return s
        End Function
    End Class

    Public Class NumberCellType
        Inherits CellTypeBase
        Public Property FixedPoint As Boolean = True
        Public Property DecimalPlaces As Integer = 2
        Public Property ShowSeparator As Boolean

        Public Overrides Function FormatValue(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim d As Double
            If Not Double.TryParse(Convert.ToString(value, CultureInfo.CurrentCulture), NumberStyles.Float, CultureInfo.CurrentCulture, d) Then Return Convert.ToString(value)
            Dim fmt = If(ShowSeparator, "N", "F")
            If FixedPoint Then Return d.ToString(fmt & DecimalPlaces, CultureInfo.CurrentCulture)
            Return If(ShowSeparator, d.ToString("#,##0.##########", CultureInfo.CurrentCulture), d.ToString(CultureInfo.CurrentCulture))
        End Function

        Public Overrides Function ParseText(text As String) As Object
            Dim d As Double
            If Double.TryParse(text, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, d) Then Return d
            Return Nothing
        End Function
    End Class

    Public Class DateTimeCellType
        Inherits CellTypeBase
        Public Property DateTimeFormat As DateTimeFormat = DateTimeFormat.ShortDate
        Public Property UserDefinedFormat As String = ""

        ''' <summary>
        ''' ShortDate and the other fixed formats give a culture-independent pattern here (ShortDate
        ''' gives yyyy-MM-dd), unlike the real control, which follows the current culture's short
        ''' date pattern; only LongDate ("D") and a user-defined format take their layout from
        ''' elsewhere.
        ''' </summary>
        Private Function Pattern() As String
            Select Case DateTimeFormat
                Case DateTimeFormat.LongDate : Return "D"
                Case DateTimeFormat.ShortDateWithTime, DateTimeFormat.ShortDateTime : Return "yyyy-MM-dd HH:mm"
                Case DateTimeFormat.TimeOnly : Return "HH:mm:ss"
                Case DateTimeFormat.UserDefined : Return If(UserDefinedFormat = "", "yyyy-MM-dd", UserDefinedFormat)
                Case Else : Return "yyyy-MM-dd"
            End Select
        End Function

        Public Overrides Function FormatValue(value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToString(Pattern(), CultureInfo.CurrentCulture)
            Return MyBase.FormatValue(value)
        End Function

        Public Overrides Function ParseText(text As String) As Object
            Dim d As Date
            If Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Return If(text = "", Nothing, text)
        End Function
    End Class

    Public Class ComboBoxCellType
        Inherits CellTypeBase
        Public Property Items As String() = New String() {}
        Public Property Editable As Boolean
        Public Property ListWidth As Integer
        Public Property MaxDrop As Integer = 8
        Public Property ButtonAlign As FarPoint.Win.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Public Property AllowEditorVerticalAlign As Boolean
    End Class

    Public Class CheckBoxCellType
        Inherits CellTypeBase
        Public Property Caption As String = ""
        Public Property TextTrue As String = ""
        Public Property TextFalse As String = ""
        Public Property Picture As New FarPoint.Win.CheckBoxPicture
        Public Property FocusRectangle As FarPoint.Win.FocusRectangle

        ''' <summary>True when a cell value reads as checked (True, 1, "1", "True").</summary>
        Public Shared Function IsChecked(value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim s = Convert.ToString(value).Trim()
            Return s = "1" OrElse String.Equals(s, "True", StringComparison.OrdinalIgnoreCase)
        End Function

        Public Overrides Function FormatValue(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return If(IsChecked(value), "True", "False")
        End Function

        Public Overrides Function ParseText(text As String) As Object
            If text = "" Then Return Nothing
            Return IsChecked(text)
        End Function
    End Class

    Public Class ButtonCellType
        Inherits CellTypeBase
        Public Property Text As String = ""
        Public Property ButtonColor As Color = SystemColors.Control
        Public Property ButtonColor2 As Color = SystemColors.Control
    End Class

    ''' <summary>Shows the Image held in the cell value.</summary>
    Public Class ImageCellType
        Inherits CellTypeBase
        Public Property Style As FarPoint.Win.RenderStyle = FarPoint.Win.RenderStyle.Normal
    End Class

    ''' <summary>A cell with no content of its own.</summary>
    Public Class EmptyCellType
        Inherits CellTypeBase
        ''' <summary>Picture drawn in the otherwise empty cell.</summary>
        Public Property BackgroundImage As FarPoint.Win.Picture
        Public Overrides Function FormatValue(value As Object) As String
            Return ""
        End Function
    End Class

    Public Class ColorPickerCellType
        Inherits CellTypeBase
        Public Property BoxWidth As Integer = -1
        Public Property Caption As String = ""
        Public Property Style As ColorPickerStyle
        Public Property UnknownText As String = ""

        Public Overrides Function FormatValue(value As Object) As String
            If TypeOf value Is Color Then Return CType(value, Color).Name
            Return MyBase.FormatValue(value)
        End Function
    End Class

    Public Class FilterBarCellType
        Inherits CellTypeBase
        Public Property FormatString As String = ""
    End Class

    ''' <summary>Header renderers: style values the designer sets.</summary>
    Public Class EnhancedRowHeaderRenderer
        ''' <summary>
        ''' In this stub the renderers only store these style values and draw nothing, unlike the
        ''' real header renderers, which paint the header cells with them.
        ''' </summary>
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property DarkColor As Color
        Public Property LightColor As Color
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Name As String = ""
        Public Property TextRotationAngle As Double
        Public Property PictureZoomEffect As Boolean
        Public Property RightToLeft As RightToLeft
        Public Property ZoomFactor As Single = 1.0F
    End Class

    Public Class EnhancedColumnHeaderRenderer
        Inherits EnhancedRowHeaderRenderer
    End Class

    Public Class EnhancedCornerRenderer
        Inherits EnhancedRowHeaderRenderer
        Public Sub New()
        End Sub
    End Class

    Public Class FlatCornerHeaderRenderer
        Inherits EnhancedRowHeaderRenderer
    End Class

End Namespace

Namespace GrapeCity.Win.Spread.InputMan.CellType

    Public Class ShortcutDictionaryEntry
        Public Sub New(key As Keys, action As String)
            Me.Key = key
            Me.Action = action
        End Sub
        Public Property Key As Keys
        Public Property Action As String
    End Class

    Public Class ShortcutDictionary
        Inherits List(Of ShortcutDictionaryEntry)
    End Class

    ''' <summary>Text box cell; the "ShortcutClear" shortcut empties the cell while editing.</summary>
    Public Class GcTextBoxCellType
        Inherits FarPoint.Win.Spread.CellType.TextCellType
        Public Property BackgroundImage As FarPoint.Win.Picture
        Public Property ClearCollection As Boolean
        Public ReadOnly Property ShortcutKeys As New ShortcutDictionary
        Public Property WrapMode As WrapMode
    End Class

    Public Class GcNumberCellType
        Inherits FarPoint.Win.Spread.CellType.NumberCellType
        Public Property ClearCollection As Boolean
        Public Sub New()
            FixedPoint = False
        End Sub
    End Class

End Namespace

Namespace GrapeCity.Win.PluginInputMan
    Friend Class PluginMarker
    End Class
End Namespace
