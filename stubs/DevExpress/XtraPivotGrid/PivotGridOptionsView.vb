' Stand-in for DevExpress.XtraPivotGrid.PivotGridOptionsView (looks only).
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridOptionsView
        Public Property ShowCustomTotalsForSingleValues As Boolean
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowTotalsForSingleValues As Boolean
    End Class
End Namespace
