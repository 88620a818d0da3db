' Stand-in for Microsoft.VisualBasic.PowerPacks.ShapeContainer: a transparent control that draws its
' visible shapes.
Namespace Microsoft.VisualBasic.PowerPacks
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                If s.Visible Then s.Dibujar(e.Graphics)
            Next
        End Sub
    End Class
End Namespace
