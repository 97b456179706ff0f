' Stand-in for the spreadsheet control's enumerations (FarPoint.Win, FarPoint.Win.Spread, .Model, .CellType).
Namespace FarPoint.Win
    Public Enum VisualStyles
        Auto
        [On]
        Off
    End Enum
    Public Enum HorizontalAlignment
        General
        Left
        Center
        Right
    End Enum
    Public Enum VerticalAlignment
        General
        Top
        Center
        Bottom
    End Enum
    Public Enum ButtonAlign
        Left
        Right
    End Enum
    Public Enum RenderStyle
        Normal
        Stretch
        Tile
        StretchAndScale
    End Enum
    Public Enum FocusRectangle
        None
        Overlay
    End Enum
    ''' <summary>Line kinds of a border side; the designer's border combo passes the numbers.</summary>
    Public Enum ComplexBorderSideStyle
        None = 0
        ThinLine = 1
        MediumLine = 2
        ThickLine = 3
        DoubleLine = 4
        HairLine = 5
        DashedLine = 6
        DottedLine = 7
        DashDot = 8
        DashDotDot = 9
        MediumDashed = 10
        MediumDashDot = 11
        MediumDashDotDot = 12
        SlantedDashDot = 13
        OneDot = 14
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum
    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
    End Enum
    Public Enum OperationMode
        Normal
        [ReadOnly]
        RowMode
        SingleSelect
        MultiSelect
        ExtendedSelect
    End Enum
    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum
    <Flags>
    Public Enum NonEmptyItemFlag
        Data = 1
        Style = 2
        Tag = 4
    End Enum
    Public Enum ButtonDrawModes
        Always
        CurrentCell
        CurrentRow
        CurrentColumn
    End Enum
    Public Enum TabStripPolicy
        AsNeeded
        Always
        Never
    End Enum
    Public Enum TabStripButtonPolicy
        AsNeeded
        Always
        Never
        AutoScroll
    End Enum
    Public Enum PrintOrientation
        Auto
        Portrait
        Landscape
    End Enum
    Public Enum NoteStyle
        NotAllowed
        PopupNote
        CellNotes
        StickyNote
    End Enum
    Public Enum TextTipPolicy
        Off
        Floating
        Fixed
    End Enum
    Public Enum InputMapMode
        WhenFocused
        WhenAncestorOfFocused
    End Enum
    Public Enum PrintHeader
        Inherit
        Show
        Hide
    End Enum
    Public Enum HeaderAutoText
        Blank
        Numbers
        Letters
    End Enum
    Public Enum GridLineType
        None
        Flat
        Raised
        Lowered
    End Enum
    Public Enum LegacyBehaviors
        None = 0
    End Enum
    ''' <summary>Actions a keystroke can be bound to in an input map.</summary>
    Public Enum SpreadActions
        ''' <summary>
        ''' Here the actions are members of an enum; in the real control SpreadActions is a class
        ''' whose shared members return the action objects that an input map stores.
        ''' </summary>
        None
        ClipboardCopy
        ClipboardCut
        ClipboardPasteAll
        StartEditing
        StartEditingFormula
        StopEditing
        CancelEditing
        CSEStopEditing
        RotateReference
        MoveToPreviousRow
        MoveToNextRow
        MoveToPreviousColumnVisual
        MoveToNextColumnVisual
        MoveToPreviousColumnWrap
        MoveToNextColumnWrap
        MoveToPreviousPageOfRows
        MoveToNextPageOfRows
        MoveToPreviousPageOfColumns
        MoveToNextPageOfColumns
        MoveToFirstColumn
        MoveToLastColumn
        MoveToFirstCell
        MoveToLastCell
        ExtendToPreviousRow
        ExtendToNextRow
        ExtendToPreviousColumnVisual
        ExtendToNextColumnVisual
        ExtendToPreviousPageOfRows
        ExtendToNextPageOfRows
        ExtendToPreviousPageOfColumns
        ExtendToNextPageOfColumns
        ExtendToFirstColumn
        ExtendToLastColumn
        ExtendToFirstCell
        ExtendToLastCell
        ComboShowList
        Undo
        Redo
        SelectSheet
        SelectRow
        SelectColumn
        DateTimeNow
        ClearSelectedCellsData
        ClearCell
    End Enum
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum
    Public Enum SelectionUnit
        Cell
        Row
        Column
    End Enum
    Public Enum SelectionPolicy
        [Single]
        Range
        MultiRange
    End Enum
End Namespace

Namespace FarPoint.Win.Spread.CellType
    Public Enum ColorPickerStyle
        Dropdown
        Popup
    End Enum
    Public Enum CharacterSet
        Ascii
        AllIME
    End Enum
    Public Enum DateTimeFormat
        ShortDate
        LongDate
        ShortDateWithTime
        TimeOnly
        UserDefined
        ShortDateTime
    End Enum
End Namespace

Namespace GrapeCity.Win.Spread.InputMan.CellType
    Public Enum WrapMode
        NoWrap
        WordWrap
        CharWrap
    End Enum
End Namespace
