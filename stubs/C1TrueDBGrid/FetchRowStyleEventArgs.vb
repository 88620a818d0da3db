' Stand-in for C1.Win.C1TrueDBGrid.FetchRowStyleEventArgs: the handler sets the style of one row.
Namespace C1.Win.C1TrueDBGrid
    Public Class FetchRowStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property CellStyle As New Style

        Public Sub New(ByVal row As Integer)
            Me.Row = row
        End Sub
    End Class
End Namespace
