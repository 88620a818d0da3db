' Stand-in for C1.Win.C1TrueDBGrid.GridLines (the grid's RowDivider); kept only.
Namespace C1.Win.C1TrueDBGrid
    Public Class GridLines
        Public Property Color As Color
        Public Property Style As LineStyleEnum
    End Class
End Namespace
