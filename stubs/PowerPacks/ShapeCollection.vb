' Stand-in for Microsoft.VisualBasic.PowerPacks.ShapeCollection: the shapes of a container.
Namespace Microsoft.VisualBasic.PowerPacks
    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)
        Private ReadOnly contenedor As ShapeContainer

        Friend Sub New(ByVal contenedor As ShapeContainer)
            Me.contenedor = contenedor
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            MyBase.InsertItem(index, item)
            item.Contenedor = contenedor
            contenedor.Invalidate()
        End Sub
    End Class
End Namespace
