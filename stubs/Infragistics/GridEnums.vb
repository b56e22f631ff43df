' A stand-in for the enums of Infragistics.Win.UltraWinGrid, written from the callers in 001_ZenvaNor and
' 002_ConvertUtility: only the values they name, plus the numbers their designers cast (CellClickAction 4 is
' CellSelect, HeaderClickAction 3 is SortMulti, ClippingOverride 1 is Yes, UltraGridAction 24 re-enters edit mode).

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Named values that the layout stub stores on its override, columns and scroll regions; a
    ''' number cast to one of these enums with no matching member still converts, but prints as a
    ''' bare number.
    ''' </summary>
    Public Enum CellClickAction
        [Default] = 0
        Edit = 1
        EditAndSelectText = 2
        RowSelect = 3
        CellSelect = 4
    End Enum

    Public Enum HeaderClickAction
        [Default] = 0
        [Select] = 1
        SortSingle = 2
        SortMulti = 3
        ExternalSortSingle = 4
        ExternalSortMulti = 5
    End Enum

    Public Enum AllowAddNew
        [Default] = 0
        No = 1
        Yes = 2
    End Enum

    Public Enum AllowColSizing
        [Default] = 0
        None = 1
        Free = 2
    End Enum

    Public Enum ColumnSizingArea
        [Default] = 0
        HeadersOnly = 1
        EntireColumn = 2
    End Enum

    Public Enum AllowRowSummaries
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum SelectType
        [Default] = 0
        None = 1
        [Single] = 2
        Extended = 3
    End Enum

    Public Enum AutoFitStyle
        None = 0
        ResizeAllColumns = 1
        ExtendLastColumn = 2
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem = 0
        ScrollToFill = 1
    End Enum

    Public Enum ScrollStyle
        [Default] = 0
        Immediate = 1
    End Enum

    Public Enum ViewStyleBand
        [Default] = 0
        OutlookGroupBy = 1
    End Enum

    Public Enum RowLayoutStyle
        None = 0
        ColumnLayout = 1
    End Enum

    Public Enum PerformAutoSizeType
        None = 0
        VisibleRows = 1
    End Enum

    Public Enum ClippingOverride
        [Default] = 0
        Yes = 1
        No = 2
    End Enum

    Public Enum RowPropertyCategories
        None = 0
        All = -1
    End Enum

    Public Enum RowScrollAction
        Bottom = 1
    End Enum

    Public Enum ColScrollAction
        Left = 0
    End Enum

    Public Enum UltraComboAction
        Dropdown = 0
    End Enum

    Public Enum UltraGridAction
        FirstRowInGrid = 0
        LastRowInGrid = 1
        EnterEditMode = 24
    End Enum

    Public Enum UpdateMode
        [Default] = 0
        OnCellChangeOrLostFocus = 1
    End Enum

End Namespace
