' Stand-in for DevExpress.XtraCharts.LineSeriesView: series drawn as lines.
Namespace DevExpress.XtraCharts
    Public Class LineSeriesView
        Inherits SeriesViewBase

        Public Sub New()
            MyBase.New(ViewType.Line)
        End Sub
    End Class
End Namespace
