' Stand-in for the spreadsheet control's style objects (FarPoint.Win, FarPoint.Win.Spread): named styles, borders, grid lines, pictures, skins, renderers, key maps.
Namespace FarPoint.Win

    ''' <summary>One side of a cell border: line kind and colour.</summary>
    Public Class ComplexBorderSide
        Public Sub New(style As ComplexBorderSideStyle)
            Me.New(style, Color.Black)
        End Sub
        Public Sub New(style As ComplexBorderSideStyle, color As Color)
            Me.Style = style
            Me.Color = color
        End Sub
        Public Property Style As ComplexBorderSideStyle
        Public Property Color As Color
        Public ReadOnly Property Width As Integer
            Get
                Select Case Style
                    Case ComplexBorderSideStyle.None : Return 0
                    Case ComplexBorderSideStyle.MediumLine, ComplexBorderSideStyle.MediumDashed, ComplexBorderSideStyle.MediumDashDot, ComplexBorderSideStyle.MediumDashDotDot, ComplexBorderSideStyle.SlantedDashDot : Return 2
                    Case ComplexBorderSideStyle.ThickLine, ComplexBorderSideStyle.DoubleLine : Return 3
                    Case Else : Return 1
                End Select
            End Get
        End Property
    End Class

    ''' <summary>Border of a cell: four sides, any of them Nothing for no line.</summary>
    Public Class ComplexBorder
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub
        ''' <summary>
        ''' The diagonal, diagonalUp and diagonalDown arguments are dropped in this stub, so no
        ''' diagonal line is kept, unlike Spread's ComplexBorder, which stores the diagonal side and
        ''' both diagonal flags.
        ''' </summary>
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide, diagonal As ComplexBorderSide, diagonalUp As Boolean, diagonalDown As Boolean)
            Me.New(left, top, right, bottom)
        End Sub
        Public ReadOnly Property Left As ComplexBorderSide
        Public ReadOnly Property Top As ComplexBorderSide
        Public ReadOnly Property Right As ComplexBorderSide
        Public ReadOnly Property Bottom As ComplexBorderSide
    End Class

    ''' <summary>A background picture setting.</summary>
    Public Class Picture
        ''' <summary>
        ''' The transparencyTolerance argument is ignored and no property holds it in this stub,
        ''' unlike Spread's Picture, which keeps the tolerance along with the transparency colour.
        ''' </summary>
        Public Sub New(image As Image, style As RenderStyle, transparencyColor As Color, transparencyTolerance As Integer, alignH As HorizontalAlignment, alignV As VerticalAlignment)
            Me.Image = image
            Me.Style = style
            Me.TransparencyColor = transparencyColor
            Me.AlignHorz = alignH
            Me.AlignVert = alignV
        End Sub
        Public Property Image As Image
        Public Property Style As RenderStyle
        Public Property TransparencyColor As Color
        Public Property AlignHorz As HorizontalAlignment
        Public Property AlignVert As VerticalAlignment
    End Class

    Public Enum CheckBoxPictureIndex
        [True]
        [False]
        TruePressed
        FalsePressed
        TrueDisabled
        FalseDisabled
    End Enum

    ''' <summary>Own images for the states of a check box cell, also by state index.</summary>
    Public Class CheckBoxPicture
        Default Public Property Item(index As CheckBoxPictureIndex) As Image
            Get
                Select Case index
                    Case CheckBoxPictureIndex.True : Return [True]
                    Case CheckBoxPictureIndex.False : Return [False]
                    Case CheckBoxPictureIndex.TruePressed : Return TruePressed
                    Case CheckBoxPictureIndex.FalsePressed : Return FalsePressed
                    Case CheckBoxPictureIndex.TrueDisabled : Return TrueDisabled
                    Case Else : Return FalseDisabled
                End Select
            End Get
            Set(value As Image)
                Select Case index
                    Case CheckBoxPictureIndex.True : [True] = value
                    Case CheckBoxPictureIndex.False : [False] = value
                    Case CheckBoxPictureIndex.TruePressed : TruePressed = value
                    Case CheckBoxPictureIndex.FalsePressed : FalsePressed = value
                    Case CheckBoxPictureIndex.TrueDisabled : TrueDisabled = value
                    Case Else : FalseDisabled = value
                End Select
            End Set
        End Property
        Public Property [True] As Image
        Public Property [False] As Image
        Public Property TrueDisabled As Image
        Public Property FalseDisabled As Image
        Public Property TruePressed As Image
        Public Property FalsePressed As Image
    End Class

End Namespace

Namespace FarPoint.Win.Spread

    ''' <summary>A style: the settings a cell, row, column, header or sheet default can carry; unset values fall through to the parent.</summary>
    Public Class NamedStyle
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property Name As String = ""
        Public Property Parent As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property LockBackColor As Color = Color.Empty
        Public Property NoteIndicatorColor As Color = Color.Red
        Public Property HorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Public Property VerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Public Property Locked As Boolean
        Public Property Font As Font
        Public Property CellType As FarPoint.Win.Spread.CellType.ICellType
        Public Property Renderer As Object
        Public Property VisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Public Property NoteStyle As NoteStyle = NoteStyle.PopupNote
    End Class

    Public Class NamedStyleCollection
        Inherits List(Of NamedStyle)
    End Class

    ''' <summary>Grid line kind and colour.</summary>
    Public Class GridLine
        Public Sub New(type As GridLineType)
            Me.New(type, Color.FromArgb(208, 215, 229))
        End Sub
        Public Sub New(type As GridLineType, color As Color)
            Me.Type = type
            Me.Color = color
        End Sub
        Public ReadOnly Property Type As GridLineType
        Public ReadOnly Property Color As Color
    End Class

    Public Class CellPadding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    ''' <summary>Skin of a whole spread (designer value).</summary>
    Public Class SpreadSkin
        Public Sub New()
        End Sub
        Friend Sub New(name As String, header As Color)
            Me.Name = name
            BackColor = header
        End Sub
        Public Property Name As String = ""
        Public Property BackColor As Color
        Public Property ColumnFooterDefaultStyle As NamedStyle
        Public Property ColumnHeaderDefaultStyle As NamedStyle
        Public Property CornerDefaultStyle As NamedStyle
        Public Property DefaultStyle As NamedStyle
        Public Property FilterBarDefaultStyle As NamedStyle
        Public Property FilterBarHeaderDefaultStyle As NamedStyle
        Public Property RowHeaderDefaultStyle As NamedStyle
        Public Property FocusRenderer As Object
        Public Property InterfaceRenderer As Object
        Public Property ScrollBarRenderer As Object
        Public Property SelectionRenderer As Object
        Public Property StatusBarSkin As StatusBarSkin
    End Class

    ''' <summary>The skins offered by name; header colour is what the stand-in draws with.</summary>
    Public NotInheritable Class DefaultSpreadSkins
        ''' <summary>
        ''' Each skin here carries only a name and one back colour, and every style, renderer and
        ''' status bar property is left Nothing, whereas Spread's built-in skins fill in those
        ''' styles and renderers.
        ''' </summary>
        Public Shared ReadOnly Property Office2007 As New SpreadSkin("Office2007", Color.FromArgb(228, 236, 247))
        Public Shared ReadOnly Property Office2013 As New SpreadSkin("Office2013", Color.FromArgb(243, 243, 243))
        Public Shared ReadOnly Property Office2016White As New SpreadSkin("Office2016White", Color.FromArgb(241, 241, 241))
        Public Shared ReadOnly Property Office2016Colorful As New SpreadSkin("Office2016Colorful", Color.FromArgb(230, 230, 230))
    End Class

    ''' <summary>Skin of one sheet (designer value).</summary>
    Public Class SheetSkin
        Friend Sub New(name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Name As String
    End Class

    Public NotInheritable Class DefaultSkins
        Public Shared ReadOnly Property [Default] As New SheetSkin("Default")
    End Class

    Public Class StatusBarSkin
        Public Property Name As String = ""
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property ZoomButtonHoverColor As Color
        Public Property ZoomSliderColor As Color
        Public Property ZoomSliderHoverColor As Color
        Public Property ZoomSliderTrackColor As Color
    End Class

    Public Class EnhancedFocusIndicatorRenderer
        Public Sub New()
        End Sub
        Public Sub New(thickness As Integer)
            Me.Thickness = thickness
        End Sub
        Public Property Thickness As Integer = 1
        Public Property Color As Color = Color.Black
    End Class

    Public Class FlatFocusIndicatorRenderer
        Inherits EnhancedFocusIndicatorRenderer
        Public Sub New()
        End Sub
        Public Sub New(thickness As Integer, color As Color, secondColor As Color)
            MyBase.New(thickness)
            Me.Color = color
            Me.SecondColor = secondColor
        End Sub
        Public Property SecondColor As Color
    End Class

    Public Class EnhancedScrollBarRenderer
    End Class

    Public Class FlatScrollBarRenderer
        Public Property ArrowColor As Color
        Public Property BackColor As Color
        Public Property BorderActiveColor As Color
        Public Property TrackBarBackColor As Color
    End Class

    Public Class EnhancedInterfaceRenderer
        Public Property ScrollBoxBackgroundColor As Color
        Public Property SheetTabLowerActiveColor As Color
        Public Property SheetTabLowerNormalColor As Color
        Public Property SheetTabUpperActiveColor As Color
        Public Property SheetTabUpperNormalColor As Color
        Public Property TabStripBackgroundColor As Color
    End Class

    Public Class FlatInterfaceRenderer
        Public Property ArrowColorDisabled As Color
        Public Property ArrowColorEnabled As Color
        Public Property SplitBarBackgroundColor As Color
    End Class

    Public Class DefaultSelectionRenderer
    End Class

    Public Class FlatSelectionRenderer
        Inherits DefaultSelectionRenderer
    End Class

    ''' <summary>The button list of a scroll bar, from its comma-separated designer text.</summary>
    Public Class FpScrollBarButtonCollection
        Inherits List(Of String)
        Public Sub New(buttons As String)
            AddRange(buttons.Split(","c).Select(Function(b) b.Trim()))
        End Sub
    End Class

    ''' <summary>Settings of one of the spread's scroll bars.</summary>
    Public Class SpreadScrollBarInfo
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String = ""
        Public Property Renderer As Object
        Public Property TabIndex As Integer
        Public Property Size As Size
    End Class

    Public Class TabStripInfo
        Public Property ButtonPolicy As TabStripButtonPolicy
    End Class

    ''' <summary>A key with its modifiers, or a typed character.</summary>
    Public Class Keystroke
        Public Sub New(keyCode As Keys, modifiers As Keys)
            Me.KeyCode = keyCode
            Me.Modifiers = modifiers
        End Sub
        Public Sub New(keyChar As Char)
            Me.KeyChar = keyChar
        End Sub
        Public ReadOnly Property KeyCode As Keys
        Public ReadOnly Property Modifiers As Keys
        Public ReadOnly Property KeyChar As Char
        Public Overrides Function Equals(obj As Object) As Boolean
            Dim k = TryCast(obj, Keystroke)
            Return k IsNot Nothing AndAlso k.KeyCode = KeyCode AndAlso k.Modifiers = Modifiers AndAlso k.KeyChar = KeyChar
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return (CInt(KeyCode) * 397) Xor CInt(Modifiers) Xor AscW(KeyChar)
        End Function
    End Class

    ''' <summary>Maps keystrokes to spread actions; a key not found is looked up in the parent map.</summary>
    Public Class InputMap
        Private ReadOnly _map As New Dictionary(Of Keystroke, Object)
        Public Property Parent As InputMap
        Public Sub Put(key As Keystroke, action As Object)
            If action Is Nothing Then _map.Remove(key) Else _map(key) = action
        End Sub
        Public Function [Get](key As Keystroke) As Object
            Dim a As Object = Nothing
            If _map.TryGetValue(key, a) Then Return a
            If Parent IsNot Nothing Then Return Parent.Get(key)
            Return Nothing
        End Function
    End Class

End Namespace
