' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsNavigation (looks only).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
    End Class
End Namespace
