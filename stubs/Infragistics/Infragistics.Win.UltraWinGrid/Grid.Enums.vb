' Stand-in for Infragistics.Win.UltraWinGrid (stubs/Infragistics): the enumerations the program's grid code sets.
Namespace Infragistics.Win.UltraWinGrid

    Public Enum AllowAddNew
        [Default] = 0
        No = 1
        Yes = 2
    End Enum

    Public Enum AllowColSizing
        [Default] = 0
        None = 1
        Free = 2
        Synchronized = 3
    End Enum

    Public Enum AutoFitStyle
        None = 0
        ResizeAllColumns = 1
        ExtendLastColumn = 2
    End Enum

    Public Enum CellClickAction
        [Default] = 0
        Edit = 1
        RowSelect = 2
        CellSelect = 3
    End Enum

    ''' <summary>Whether a cell can be activated and edited.</summary>
    Public Enum Activation
        AllowEdit = 0
        ActivateOnly = 1
        NoEdit = 2
        Disabled = 3
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default] = 0
        None = 1
        VisibleRows = 2
        AllRowsInBand = 3
    End Enum

    Public Enum ColumnSizingArea
        [Default] = 0
        HeadersOnly = 1
        CellsOnly = 2
        EntireColumn = 3
    End Enum

    Public Enum ColumnStyle
        [Default] = 0
        Edit = 1
        MaskedEdit = 2
        DropDown = 3
        DropDownList = 4
        CheckBox = 5
    End Enum

    Public Enum FilterOperandStyle
        [Default] = 0
        None = 1
        Edit = 2
        Combo = 3
        DropDownList = 4
        SortedList = 5
    End Enum

    Public Enum FilterOperatorDefaultValue
        [Default] = 0
        Equals = 1
        NotEquals = 2
        StartsWith = 3
        Contains = 4
        DoesNotContain = 5
    End Enum

    <Flags>
    Public Enum FilterOperatorDropDownItems
        [Default] = 0
        Equals = 1
        NotEquals = 2
        StartsWith = 4
        Contains = 8
        DoesNotContain = 16
    End Enum

    Public Enum FilterOperatorLocation
        [Default] = 0
        WithOperand = 1
        AboveOperand = 2
        Hidden = 3
    End Enum

    Public Enum FilterUIType
        [Default] = 0
        HeaderIcons = 1
        FilterRow = 2
    End Enum

    Public Enum HeaderClickAction
        [Default] = 0
        [Select] = 1
        SortSingle = 2
        SortMulti = 3
    End Enum

    Public Enum Nullable
        Automatic = 0
        Null = 1
        EmptyString = 2
        [Nothing] = 3
        Disallow = 4
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem = 0
        ScrollToFill = 1
    End Enum

    Public Enum ScrollStyle
        [Default] = 0
        Immediate = 1
        Deferred = 2
    End Enum

    Public Enum SelectType
        [Default] = 0
        None = 1
        [Single] = 2
        Extended = 3
    End Enum

    Public Enum SiblingRow
        First = 0
        Last = 1
        [Next] = 2
        Previous = 3
    End Enum

    <Flags>
    Public Enum SummaryDisplayAreas
        [Default] = 0
        None = 1
        Bottom = 2
        BottomFixed = 4
        Top = 8
    End Enum

    Public Enum SummaryPosition
        UseSummaryPositionColumn = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    ''' <summary>
    ''' The real SummaryType also has a Custom kind that uses a calculator the program supplies;
    ''' this stub has only the five built-in summaries.
    ''' </summary>
    Public Enum SummaryType
        Sum = 0
        Average = 1
        Minimum = 2
        Maximum = 3
        Count = 4
    End Enum

    Public Enum UltraComboStyle
        DropDown = 0
        DropDownList = 1
    End Enum

    Public Enum ViewStyleBand
        Vertical = 0
        Horizontal = 1
        OutlookGroupBy = 2
    End Enum

    ''' <summary>
    ''' The real UltraGridAction has many more actions; this stub lists only ten, numbered 0 to 9 in
    ''' order.
    ''' </summary>
    Public Enum UltraGridAction
        FirstRowInBand
        LastRowInBand
        FirstRowInGrid
        LastRowInGrid
        PrevRow
        NextRow
        EnterEditMode
        ExitEditMode
        CommitRow
        DeleteRows
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Enum BandSpacing
        None = 0
        [Single] = 1
        Multi = 2
    End Enum

End Namespace
