' Stand-in for GrapeCity ElTabelle (GrapeCity.Win.ElTabelle), which cannot be had here: the
' enumerations that the screens name. Several names of one meaning share a value.

Namespace GrapeCity.Win.ElTabelle

    Public Enum AlignHorizontal
        Unknown = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum BlocksType
        Normal = 0
        All = 1
        Cells = 2
        Row = 3
        Selected = 4
        SelectedCells = 5
        Selection = 6
    End Enum

    Public Enum BorderLineStyle
        None = 0
        Thin = 1
        Dotted = 2
    End Enum

    <Flags>
    Public Enum Borders
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
        Outline = 15
    End Enum

    Public Enum EditType
        Normal = 0
        Disable = 1
    End Enum

    Public Enum MViewMode
        Cell = 0
        Row = 1
    End Enum

    Public Enum SelectionType
        MultiRange = 0
        SingleRange = 1
    End Enum

    Public Enum SheetArea
        None = 0
        Cell = 1
        ColumnHeader = 2
        RowHeader = 3
        CornerHeader = 4
        GrayArea = 5
    End Enum

    Public Enum SortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum UIAction
        None = 0
        Selection = 1
    End Enum

    Public Enum ViewMode
        Normal = 0
        Auto = 1
        Page = 2
        Preview = 3
    End Enum

    Public Enum RangeStyle
        Cells = 0
        Columns = 1
        Rows = 2
        All = 3
    End Enum

    ''' <summary>What a CellNotify event reports. A committed edit raises BeforeValueCommit,
    ''' Changed (= DependentsNotify; of a list only), Leave and AfterLeave; picking a list item raises
    ''' SelectedIndexChanged (= ValueChanged); Esc raises CancelEdit; starting an edit ModeChange;
    ''' pressing a button cell ModeChange, then TrueClick. The numbers are those the screens
    ''' compare and raise (BeforeValueCommit 9, ModeChange 10, AfterLeave 11).</summary>
    Public Enum CellNotifyEvents
        Changed = 0
        DependentsNotify = 0
        SelectedIndexChanged = 2
        ValueChanged = 2
        TrueClick = 3
        CancelEdit = 4
        Leave = 7
        BeforeValueCommit = 9
        ModeChange = 10
        AfterLeave = 11
    End Enum

    ''' <summary>What a copy or clear carries over.</summary>
    Public Enum DataTransferMode
        All = 0
        [Default] = 0
        AllWithFormula = 0
        AllWithValue = 0
        Autofill = 0
        Shift = 0
        GridMode = 0
        ValuesAndFormats = 0
        VisualStylesAndNegotiatedStyle = 0
        ValueAndSourece = 0
        Data = 1
        DataOnly = 1
        Value = 1
        ValueOnly = 1
        Values = 1
        ValuesOnly = 1
        ValueMode = 1
        Formula = 1
        Formatted = 1
        Format = 2
        Formats = 2
        Style = 2
        StyleOnly = 2
        Appearance = 2
    End Enum

    ''' <summary>Actions that Sheet.KeyAction performs. Enter and EnterCell commit the edit without moving.</summary>
    Public Enum KeyAction
        None = 0
        NextCell = 1
        Tab = 1
        Right = 1
        EnterCell_Right = 1
        SelectNextCell = 1
        NextCellByTabKey = 1
        ShiftTab = 2
        LeftCell = 2
        PrevColumn = 2
        NextRow = 3
        CellMoveDown = 3
        PrevRow = 4
        Up = 4
        CellFirst = 5
        MoveFirstCell = 6
        LastCell = 7
        EndColumn = 8
        Enter = 9
        FinishEdit = 9
        LeaveEdit = 9
        LeaveCell = 10
        DeleteCellValue = 11
        SelectAll = 12
        CellSelectAll = 12
        UnselectRange = 13
        EnterCell = 16
    End Enum

    Public Enum ScrollBarStyle
        System = 0
        Classic = 1
        DefaultThemed = 2
        EmbeddedStyle = 3
        Etched = 4
        Flat = 5
        FlatNoBorder = 6
        Integrated = 7
        Office = 8
        Office2003 = 9
        Office2010 = 10
        RequiredHV = 11
        Selectable = 12
    End Enum

    Public Enum SelectableArea
        CellArea = 0
        Column = 1
        CurrentBlock = 2
        Flexible = 3
        GridArea = 4
        None = 5
        OnlySheetArea = 6
        TotalRow = 7
        Unprotected = 8
    End Enum

    Public Enum VisualStyle
        System = 0
        Classic = 1
        [False] = 2
        Flat = 3
        ForcedClientStyle = 4
        FormWithHeaders = 5
        Gray = 6
        Office2007 = 7
        Office2010 = 8
        Office97 = 9
        Professional = 10
        Skinned = 11
    End Enum

End Namespace
