' Stand-in for DevExpress.XtraCharts.Diagram3D: the diagram of the 3D views (the stand-in draws them flat).
Namespace DevExpress.XtraCharts
    Public Class Diagram3D
        Inherits Diagram
        Public Property RuntimeRotation As Boolean
        Public Property RuntimeScrolling As Boolean
        Public Property RuntimeZooming As Boolean
    End Class
End Namespace
