' Stand-in for DevExpress.XtraCharts.ViewType: the kinds of series view the stand-in draws (the ids of
' CfgEstTipoDiagrama are these values).
Namespace DevExpress.XtraCharts
    Public Enum ViewType
        Bar = 0
        StackedBar = 1
        FullStackedBar = 2
        Pie = 5
        Doughnut = 6
        Point = 8
        Line = 10
        Spline = 12
        Area = 15
        StackedArea = 17
        Bar3D = 34
        StackedBar3D = 35
        Pie3D = 40
        Doughnut3D = 41
        Line3D = 43
        Area3D = 46
    End Enum
End Namespace
