' Stand-in for C1.Win.C1TrueDBGrid.ValueItem: a stored value and what the grid shows for it (text or image).
Namespace C1.Win.C1TrueDBGrid
    Public Class ValueItem
        Public Property Value As String
        Public Property DisplayValue As Object

        Public Sub New(ByVal value As String, ByVal displayValue As Object)
            Me.Value = value
            Me.DisplayValue = displayValue
        End Sub
    End Class
End Namespace
