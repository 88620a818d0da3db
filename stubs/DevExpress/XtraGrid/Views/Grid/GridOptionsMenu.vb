' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsMenu (looks only).
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' This GridView reads none of these.
    ''' </summary>
    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class
End Namespace
