' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): the grid enums.

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    ''' <summary>
    ''' Only None, Sum and Count are here; the DevExpress SummaryItemType also has Min, Max, Average
    ''' and Custom.
    ''' </summary>
    Public Enum SummaryItemType
        None
        Sum
        Count
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Decimal]
        [String]
        [Object]
    End Enum

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum FixedStyle
        None
        Left
        Right
    End Enum

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum GridAnimationType
        AnimateFocusedItem
        AnimateAllContent
    End Enum

    Public Enum ShowFilterPanelMode
        Never
        ShowAlways
    End Enum

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        None
        RowFocus
        RowFullFocus
    End Enum

    Public Enum GridEditingMode
        Inplace
        EditForm
        EditFormInplaceHideCurrentRow
    End Enum

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

End Namespace

Namespace DevExpress.XtraGrid.Views.Tile

    Public Enum TileViewEditingMode
        EditForm
    End Enum

    Public Enum TileViewLayoutMode
        List
    End Enum

End Namespace
