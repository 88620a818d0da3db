' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsDetail (looks only).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsDetail
        Public Property EnableMasterViewMode As Boolean = True
    End Class
End Namespace
