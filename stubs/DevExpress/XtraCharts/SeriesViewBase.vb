' Stand-in for DevExpress.XtraCharts.SeriesViewBase: how a series is drawn (its ViewType).
Namespace DevExpress.XtraCharts
    Public Class SeriesViewBase
        Implements System.ComponentModel.ISupportInitialize
        Friend ReadOnly Tipo As ViewType

        Friend Sub New(ByVal tipo As ViewType)
            Me.Tipo = tipo
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
