' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsFilter (looks only).
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' This GridView reads none of these.
    ''' </summary>
    Public Class GridOptionsFilter
        Public Property AllowColumnMRUFilterList As Boolean = True
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowMRUFilterList As Boolean = True
    End Class
End Namespace
