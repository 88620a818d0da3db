' Stand-in for DevExpress.XtraCharts.SeriesLabelBase: whether the values are written next to the points.
Namespace DevExpress.XtraCharts
    Public Class SeriesLabelBase
        Implements System.ComponentModel.ISupportInitialize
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

        ''' <summary>
        ''' This is empty, so Visible changes invalidate the chart at once, even inside
        ''' BeginInit/EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
