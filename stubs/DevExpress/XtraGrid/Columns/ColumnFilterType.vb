' Stand-in for DevExpress.XtraGrid.Columns.ColumnFilterType.
Namespace DevExpress.XtraGrid.Columns
    Public Enum ColumnFilterType
        None
        Value
        AutoFilter
        Custom
    End Enum
End Namespace
