' Stand-in for the spreadsheet control's print settings (FarPoint.Win.Spread.PrintInfo and its parts).
Namespace FarPoint.Win.Spread

    Public Enum Centering
        None
        Horizontal
        Vertical
        Both
    End Enum

    Public Enum ResetOption
        None
        Current
        All
    End Enum

    ''' <summary>Page margins in hundredths of an inch.</summary>
    Public Class PrintMargin
        Public Property Left As Integer = 50
        Public Property Right As Integer = 50
        Public Property Top As Integer = 50
        Public Property Bottom As Integer = 50
    End Class

    ''' <summary>A smart-print rule: try scale factors from StartFactor down to EndFactor by Interval until the sheet fits.</summary>
    Public Class ScaleRule
        Public Sub New(resetOption As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            Me.ResetOption = resetOption
            Me.StartFactor = startFactor
            Me.EndFactor = endFactor
            Me.Interval = interval
        End Sub
        Public ReadOnly Property ResetOption As ResetOption
        Public ReadOnly Property StartFactor As Single
        Public ReadOnly Property EndFactor As Single
        Public ReadOnly Property Interval As Single
    End Class

    Public Class SmartPrintRulesCollection
        Inherits List(Of Object)
    End Class

    Public Class PrintInfo
        Public Property ShowBorder As Boolean = True
        Public Property ShowColor As Boolean = True
        Public Property ShowGrid As Boolean = False
        Public Property ShowShadows As Boolean
        ''' <summary>
        ''' These header settings are not read when printing in this stub, so row and column headers
        ''' never appear on the page, whereas Spread prints them as these settings say.
        ''' </summary>
        Public Property ShowColumnHeader As PrintHeader = PrintHeader.Inherit
        Public Property ShowRowHeader As PrintHeader = PrintHeader.Inherit
        Public Property Orientation As PrintOrientation = PrintOrientation.Auto
        Public Property Margin As New PrintMargin
        Public Property Centering As Centering = Centering.None
        Public Property UseSmartPrint As Boolean
        Public Property SmartPrintPagesWide As Integer = 1
        Public Property SmartPrintPagesTall As Integer = 1
        Public Property SmartPrintRules As New SmartPrintRulesCollection
        Public Property Preview As Boolean
        Public Property PrintToPdf As Boolean
        Public Property PdfFileName As String = ""
        Public Property ZoomFactor As Single = 1.0F
        Public Property JobName As String = ""
        Public Property Printer As String = ""
        ''' <summary>
        ''' Header and Footer are kept but never drawn in this stub, while Spread prints them above
        ''' and below each page.
        ''' </summary>
        Public Property Header As String = ""
        Public Property Footer As String = ""
    End Class

End Namespace
