' Stand-in for C1.Win.C1TrueDBGrid.FetchCellTipsEventArgs: raised for the cell under the mouse.
Namespace C1.Win.C1TrueDBGrid
    Public Class FetchCellTipsEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As C1DisplayColumn
        Public ReadOnly Property Row As Integer
        Public Property CellTip As String = ""

        Public Sub New(ByVal column As C1DisplayColumn, ByVal row As Integer)
            Me.Column = column
            Me.Row = row
        End Sub
    End Class
End Namespace
