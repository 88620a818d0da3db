' Stand-in for DevExpress.XtraGrid.Columns.ColumnFilterType.
Namespace DevExpress.XtraGrid.Columns
    Public Enum ColumnFilterType
        Value = 1
        AutoFilter = 2
    End Enum
End Namespace
