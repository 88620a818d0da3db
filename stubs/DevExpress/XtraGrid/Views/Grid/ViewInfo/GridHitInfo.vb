' Stand-in for DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo: what a GridView's CalcHitInfo finds
' under a point; InRowCell when it is a cell of a data row (not a header, the indicator or empty space).
Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridHitInfo
        Public ReadOnly Property InRowCell As Boolean

        Friend Sub New(ByVal inRowCell As Boolean)
            Me.InRowCell = inRowCell
        End Sub
    End Class
End Namespace
