' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsCustomization.
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' Only AllowSort is read by this GridView.
    ''' </summary>
    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowRowSizing As Boolean
        Public Property AllowSort As Boolean = True
    End Class
End Namespace
