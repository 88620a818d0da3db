' Stand-in for C1.Win.C1TrueDBGrid.PrintPreviewWinSettings (the grid's PreviewInfo); kept only.
Namespace C1.Win.C1TrueDBGrid
    Public Class PreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double
    End Class
End Namespace
