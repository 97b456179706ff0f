' Stand-in for DevComponents DotNetBar's style values (enums, element styles, colour tables, style manager): plain values kept as set.
Imports System.ComponentModel

Namespace Global.DevComponents.DotNetBar

    Public Enum eCornerType
        Square
    End Enum

    ''' <summary>
    ''' Only the members this program uses are declared, and they are numbered from 0 in this order,
    ''' so their numbers need not match DotNetBar's enum, which also has OfficeXP and Office2003.
    ''' </summary>
    Public Enum eDotNetBarStyle
        StyleManagerControlled
        Office2007
        Office2010
        Metro
        OfficeMobile2014
        VS2005
        VS2010
        VisualStudio2012Light
    End Enum

    Public Enum eStyle
        Office2010Blue
    End Enum

    Public Enum eButtonColor
        BlueOrb
        BlueWithBackground
        Flat
        MagnifierBackground
        Office2010BlueWithBackground
        Office2010WithBackground
        OrangeWithBackground
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        DoubleLine
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    ''' <summary>
    ''' This stub has no Top side, unlike DotNetBar's eBorderSide, which includes Top.
    ''' </summary>
    <Flags>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Bottom = 8
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eShortcut
        None
        F2
        AltDown
        AltDownArrow
    End Enum

    Public Enum eImagePosition
        Left
        Top
    End Enum

    Public Enum eSymbolSet
        Awesome
        Material
    End Enum

    Public Enum eWatermarkBehavior
        HideOnFocus
        HideNonEmpty
    End Enum

    Public Enum eDockSide
        None
        Document
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
        FitContainer
    End Enum

    Public Enum eTabStripStyle
        Office2007Dock
        Office2010BackstageBack
        Metro
        VS2010
    End Enum

    Public Enum eTabStripAlignment
        Top
        Bottom
    End Enum

    ''' <summary>A colour given directly or by a part of the colour scheme.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Look of a panel (PanelEx, TabControlPanel).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Center
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
    End Class

    ''' <summary>Background and border of a control (BackgroundStyle, Border).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderTop As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
    End Class

    ''' <summary>Tab colours of a TabControl.</summary>
    Public Class TabColorScheme
        Public Property TabBackground As Color = Color.Empty
        Public Property TabBackground2 As Color = Color.Empty
    End Class

    ''' <summary>Shape of a button: rounded corners.</summary>
    Public Class RoundRectangleShapeDescriptor
        Public Property CornerSize As Integer
        Public Sub New()
        End Sub
        Public Sub New(cornerSize As Integer)
            Me.CornerSize = cornerSize
        End Sub
    End Class

    ''' <summary>Sets the style of every control of the application; kept as values.</summary>
    Public Class StyleManager
        Inherits Component
        Public Property ManagerStyle As eStyle
        Public Property ManagerColorTint As Color = Color.Empty
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace

Namespace Global.DevComponents.DotNetBar.Metro.ColorTables
    Public Structure MetroColorGeneratorParameters
        Public Property CanvasColor As Color
        Public Property BaseColor As Color
        Public Sub New(canvasColor As Color, baseColor As Color)
            Me.CanvasColor = canvasColor : Me.BaseColor = baseColor
        End Sub
    End Structure
End Namespace

Namespace Global.DevComponents.DotNetBar.Rendering

    Public Class LinearGradientColorTable
        Public Property Start As Color = Color.Empty
        Public Property [End] As Color = Color.Empty
    End Class

    Public Class Office2007ButtonItemStateColorTable
        Public ReadOnly Property TopBackground As New LinearGradientColorTable
        Public ReadOnly Property BottomBackground As New LinearGradientColorTable
        Public ReadOnly Property BottomBackgroundHighlight As New LinearGradientColorTable
        Public Property Text As Color = Color.Empty
    End Class

    ''' <summary>Named colours of a button; a ButtonX finds it by CustomColorName.</summary>
    Public Class Office2007ButtonItemColorTable
        Public Property Name As String = ""
        Public Property [Default] As Office2007ButtonItemStateColorTable
        Public Property MouseOver As Office2007ButtonItemStateColorTable
        Public Property Pressed As Office2007ButtonItemStateColorTable
    End Class

    Public Class Office2007ColorTable
        ''' <summary>One table for each built-in button colour, then those the program adds.</summary>
        Public ReadOnly Property ButtonItemColors As New List(Of Office2007ButtonItemColorTable)(
            [Enum].GetNames(GetType(eButtonColor)).Select(Function(n) New Office2007ButtonItemColorTable With {.Name = n}))
    End Class

    Public Class Office2007Renderer
        Public ReadOnly Property ColorTable As New Office2007ColorTable
    End Class

    Public NotInheritable Class GlobalManager
        Private Sub New()
        End Sub
        Public Shared Property Renderer As Object = New Office2007Renderer
    End Class

End Namespace
