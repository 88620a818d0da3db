' Stand-in for the DevExpress.XtraGrid.Views.Grid enumerations the program names.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        CellFocus
        RowFocus
    End Enum

    Public Enum GroupDrawMode
        [Default]
        Standard
        Office
        Office2003
        Flat
    End Enum

    Public Enum GroupFooterShowMode
        VisibleIfExpanded
        VisibleAlways
    End Enum

    ''' <summary>
    ''' This stub has no Top member, unlike DevExpress.
    ''' </summary>
    Public Enum NewItemRowPosition
        None
        Bottom
    End Enum
End Namespace
