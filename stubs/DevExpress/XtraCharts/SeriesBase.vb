' Stand-in for DevExpress.XtraCharts.SeriesBase as ChartControl.SeriesTemplate: which data members make the
' arguments and values of the series, its view and labels.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' ChangeView sets a plain SeriesViewBase holding the type, whereas DevExpress sets an instance
    ''' of that view's own class, such as LineSeriesView.
    ''' </summary>
    Public Class SeriesBase
        Friend ReadOnly Grafico As ChartControl
        Private mView As SeriesViewBase = New SeriesViewBase(ViewType.Bar)
        Private mLabel As SeriesLabelBase = New SeriesLabelBase

        Friend Sub New(ByVal grafico As ChartControl)
            Me.Grafico = grafico
            mLabel.Grafico = grafico
        End Sub

        Public Property ArgumentDataMember As String = ""
        Public ReadOnly Property ValueDataMembers As New ValueDataMemberCollection

        Public Property View As SeriesViewBase
            Get
                Return mView
            End Get
            Set(ByVal value As SeriesViewBase)
                mView = value
                If Grafico IsNot Nothing Then Grafico.Invalidate()
            End Set
        End Property

        Public Property Label As SeriesLabelBase
            Get
                Return mLabel
            End Get
            Set(ByVal value As SeriesLabelBase)
                mLabel = value
                value.Grafico = Grafico
            End Set
        End Property

        Public Sub ChangeView(ByVal viewType As ViewType)
            View = New SeriesViewBase(viewType)
        End Sub
    End Class
End Namespace
