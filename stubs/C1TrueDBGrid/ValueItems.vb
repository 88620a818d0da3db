' Stand-in for C1.Win.C1TrueDBGrid.ValueItems: a column's value translations. With Translate on, the grid
' shows each ValueItem's DisplayValue in place of the stored value.
Namespace C1.Win.C1TrueDBGrid
    Public Class ValueItems
        Public Property Presentation As PresentationEnum
        Public Property Translate As Boolean
        Public Property AnnotatePicture As Boolean
        Public Property CycleOnClick As Boolean
        Public ReadOnly Property Values As New List(Of ValueItem)

        Friend Function Buscar(ByVal valor As Object) As ValueItem
            If Not Translate OrElse valor Is Nothing Then Return Nothing
            Return Values.Find(Function(v) v.Value = valor.ToString)
        End Function
    End Class
End Namespace
