' Stand-in for DevExpress.XtraCharts.Series: a series set at design time (the program sets none).
Namespace DevExpress.XtraCharts
    Public Class Series
    End Class
End Namespace
