' Stand-in for DevExpress.XtraCharts.Diagram: the area where the series are drawn.
Namespace DevExpress.XtraCharts
    Public Class Diagram
    End Class
End Namespace
