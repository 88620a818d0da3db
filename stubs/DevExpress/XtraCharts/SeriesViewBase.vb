' Stand-in for DevExpress.XtraCharts.SeriesViewBase: how a series is drawn (its ViewType).
Namespace DevExpress.XtraCharts
    Public Class SeriesViewBase
        Friend ReadOnly Tipo As ViewType

        Friend Sub New(ByVal tipo As ViewType)
            Me.Tipo = tipo
        End Sub
    End Class
End Namespace
