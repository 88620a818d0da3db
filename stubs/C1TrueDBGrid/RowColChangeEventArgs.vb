' Stand-in for C1.Win.C1TrueDBGrid.RowColChangeEventArgs: the row and column left behind.
Namespace C1.Win.C1TrueDBGrid
    Public Class RowColChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property LastRow As Integer
        Public ReadOnly Property LastCol As Integer

        Public Sub New(ByVal lastRow As Integer, ByVal lastCol As Integer)
            Me.LastRow = lastRow
            Me.LastCol = lastCol
        End Sub
    End Class
End Namespace
