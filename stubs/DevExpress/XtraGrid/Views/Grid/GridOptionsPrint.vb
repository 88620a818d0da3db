' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsPrint (looks only).
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' This GridView reads none of these.
    ''' </summary>
    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
        Public Property ExpandAllGroups As Boolean = True
        Public Property PrintDetails As Boolean
        Public Property PrintFilterInfo As Boolean
        Public Property UsePrintStyles As Boolean
    End Class
End Namespace
