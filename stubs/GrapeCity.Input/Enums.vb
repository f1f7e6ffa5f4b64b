' Stand-in for GrapeCity InputMan (GrapeCity.Win.Input), which cannot be had here: the enumerations
' that the screens and the company controls name. Values that the designers cast from numbers
' (CType(1, KeyActions), CType(1024, KeyActions), CType(2, ControlEffect) ...) keep their meaning.

Namespace GrapeCity.Win.Input

    ''' <summary>What a shortcut key does. The many names of one action share its value:
    ''' 1 = move to the next control, 2 = to the previous one, 1024 = calculator keys.</summary>
    Public Enum KeyActions
        None = 0
        DoNothing = 0
        ' go to the next control
        NextControl = 1
        [Next] = 1
        Activation = 1
        ActiveNext = 1
        ActiveXTabNext = 1
        EnterNextControl = 1
        FocusNext = 1
        ForwardTab = 1
        GoNextControl = 1
        MoveFocusToNextControl = 1
        MoveNext = 1
        MoveNextControl = 1
        MoveToNext = 1
        MoveToNextControl = 1
        NextCell = 1
        NextEditor = 1
        NextItem = 1
        SelectNext = 1
        Tab = 1
        Enter = 1
        [Exit] = 1
        DownKey = 1
        ' go to the previous control
        PreviousControl = 2
        Previous = 2
        ActivationReverse = 2
        ActivePrevious = 2
        ActiveXTabPrev = 2
        BackTab = 2
        EnterPreviousControl = 2
        FocusPrevious = 2
        GoPrevControl = 2
        GoPreviousControl = 2
        MoveFocusToPreviousControl = 2
        MovePrevious = 2
        MovePrevControl = 2
        MovePreviousControl = 2
        MoveToPrevious = 2
        MoveToPreviousControl = 2
        PrevCell = 2
        PrevControl = 2
        PreviousCell = 2
        PreviousEditor = 2
        PreviousField = 2
        PreviousItem = 2
        PrevItem = 2
        PriorControl = 2
        SelectPrevious = 2
        ShiftTab = 2
        ShiftEnter = 2
        ShiftExit = 2
        UpKey = 2
        ' value actions
        ClearText = 4
        DropDown = 8
        Increment = 16
        Decrement = 32
        MaxValue = 64
        MinValue = 128
        ToggleInsertMode = 256
        IMEWideNumeric = 512
        ' calculator keys (no calculator here: the key is left to the control)
        Calculator = 1024
        Calculate = 1024
        CalculatorAdd = 1024
        DoCalculate = 1024
        AllUnits = 1024
        Add = 1024
        Subtract = 1024
        Multiply = 1024
        Divide = 1024
        ControlSpace = 2048
    End Enum

    Public Enum ExitKeys
        None = 0
        Tab
        ShiftTab
        Enter
        ShiftEnter
        Up
        Down
        Left
        Right
        Ctrl_Tab
    End Enum

    ''' <summary>What happens to the value when the user clears the field.</summary>
    Public Enum ClearAction
        Clear = 0
        ClearValue = 1
        ClearNull = 2
        ClearValueToNull = 2
        Null = 2
        NullOrValue = 2
        SetNull = 2
        SetToDbNull = 2
        SetToNullValue = 2
        ValueNull = 2
        UnboundValue = 2
        ClearZero = 3
        ToZero = 3
        ZeroReset = 3
        ClearAll = 4
        ClearAllWhenEditing = 4
        ClearOnF4 = 5
        ClearText = 6
        Text = 6
        Empty = 6
        EmptyString = 6
        EmptyValue = 6
        SetEmpty = 6
        DefaultValue = 7
        ResetToDefault = 7
        ResetValue = 7
        Resets = 7
        SetDefaultValue = 7
        UndoToDefaultValue = 7
        UseDefaultValue = 7
        MinValue = 8
        Negative = 9
        PromptedValue = 10
        Undo = 11
        UndoAndClear = 12
        AutoIndent = 13
        WithoutSpin = 14
        Value = 15
    End Enum

    Public Enum ControlEffect
        [None] = 0
        [Default] = 1
        Sunken = 2
        Sunken3D = 2
        Style3D = 2
        Flat = 3
        Flat3D = 3
        [Single] = 4
        Single3D = 4
        Accept = 5
        Auto = 6
        AutoColor = 7
        Block = 8
        [Custom] = 9
        DropDown = 10
        Etched = 11
        ExtendedWithCursor = 12
        External = 13
        FadeIn = 14
        [False] = 15
        Flash = 16
        Focus = 17
        FocusUp = 18
        Hot = 19
        Light = 20
        LookOnly = 21
        Mode3 = 22
        MouseEnter = 23
        MultiColor = 24
        Office = 25
        Office2010 = 26
        OutStandard = 27
        RaisedControlInBorder = 28
        Resize = 29
        Shadow = 30
        Simple = 31
        [String] = 32
        ThemeAero = 33
        [True] = 34
        XP = 35
        xp01 = 36
    End Enum

    Public Enum ButtonPosition
        [Default] = 0
        Right = 0
        Outside = 0
        Outer = 0
        Normal = 0
        Left = 1
        LeftBottom = 2
        Bottom = 3
        Top = 4
        Middle = 5
        Near = 6
        Inside = 7
        FromTheme = 8
        None = 9
        Disable = 9
        Disabled = 9
    End Enum

    Public Enum Visibility
        [Default] = 0
        Auto = 0
        Automatic = 0
        FromTheme = 0
        System = 0
        Always = 1
        Show = 1
        Visible = 1
        Hidden = 2
        Never = 2
        NotShown = 2
        Disabled = 2
        Empty = 2
    End Enum

    Public Enum AllowSpace
        [Default] = 0
        [Using] = 0
        Horizontal = 1
        No = 2
        None = 2
        Never = 2
        NotAllow = 2
        Disable = 2
        [False] = 2
    End Enum

    Public Enum AlignHorizontal
        Left = 0
        Near = 0
        Center = 1
        Right = 2
        Far = 2
    End Enum

    Public Enum AlignVertical
        Top = 0
        Middle = 1
        Center = 1
        Bottom = 2
    End Enum

    Public Enum IconType
        None = 0
        Information
        Exclamation
    End Enum

    Public Enum ImeSentenceMode
        Automatic = 0
        Phrase = 1
        Dictionary = 2
        NoControl = 3
        StayInput = 4
    End Enum

    ''' <summary>The member of a list item that a search compares (the screens pass 2 to find an item by its Value).</summary>
    Public Enum TargetMember
        Content = 0
        Description = 1
        Value = 2
        Item = 3
    End Enum

    Public Enum ValueSign
        [Default] = 0
        Positive = 1
        Negative = 2
    End Enum

    Public Enum ListBoxStyle
        Simple = 0
        Table = 4
    End Enum

    Public Enum ScrollBarMode
        Automatic = 0
        Fixed = 1
    End Enum

    Public Enum EditMode
        Insert = 0
        Overwrite = 1
        AutoSelect = 2
    End Enum

    Public Enum Tab
        None = 0
    End Enum

    Public Enum SpinOrder
        ItemValue = 0
    End Enum

    Public Enum SpinButtonsDisplayStyle
        System = 0
    End Enum

    Public Enum HighlightText
        None = 0
        All = 1
    End Enum

End Namespace
