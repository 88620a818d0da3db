' Stand-in for DevExpress.XtraCharts.PointSeriesLabel: the value labels of point and line series.
Namespace DevExpress.XtraCharts
    Public Class PointSeriesLabel
        Inherits SeriesLabelBase
    End Class
End Namespace
