' Stand-in for Microsoft.VisualBasic.PowerPacks.Shape: a shape drawn by the ShapeContainer that holds it.
Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Private _visible As Boolean = True
        ''' <summary>
        ''' Public as Parent in PowerPacks; Friend here.
        ''' </summary>
        Friend Contenedor As ShapeContainer
        Public Property Name As String = ""

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If Contenedor IsNot Nothing Then Contenedor.Invalidate()
            End Set
        End Property

        Friend MustOverride Sub Dibujar(ByVal g As Graphics)
    End Class
End Namespace
