' Stand-in for DevExpress.XtraGrid.Columns.OptionsColumn: what the user may do with a column.
Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowSize As Boolean = True
        Public Property ShowCaption As Boolean = True
    End Class
End Namespace
