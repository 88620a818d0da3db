' Stand-in for DevExpress.XtraCharts.SeriesLabelBase: whether the values are written next to the points.
Namespace DevExpress.XtraCharts
    Public Class SeriesLabelBase
        Private mVisible As Boolean = True
        Friend Grafico As ChartControl

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                If Grafico IsNot Nothing Then Grafico.Invalidate()
            End Set
        End Property
    End Class
End Namespace
