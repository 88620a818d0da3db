' Stand-in for the C1TrueDBGrid VScrollBar settings; kept only.
Namespace C1.Win.C1TrueDBGrid
    Public Class GridScrollBar
        Public Property Style As ScrollBarStyleEnum
        Public Property Width As Integer
    End Class
End Namespace
