' Stand-in for C1.Win.C1TrueDBGrid.FilterEventArgs (AfterFilter): the filter now applied.
Namespace C1.Win.C1TrueDBGrid
    Public Class FilterEventArgs
        Inherits EventArgs
        Public ReadOnly Property Condition As String

        Public Sub New(ByVal condition As String)
            Me.Condition = condition
        End Sub
    End Class
End Namespace
