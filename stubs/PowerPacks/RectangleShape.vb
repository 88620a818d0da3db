' Stand-in for Microsoft.VisualBasic.PowerPacks.RectangleShape: a rectangle with a black border, filled with
' FillColor when FillStyle is Solid.
Namespace Microsoft.VisualBasic.PowerPacks
    Public Class RectangleShape
        Inherits Shape
        Public Property Location As Point
        Public Property Size As Size
        Public Property BackColor As Color
        Public Property FillColor As Color = Color.Black
        Public Property FillStyle As FillStyle

        Friend Overrides Sub Dibujar(ByVal g As Graphics)
            Dim r As New Rectangle(Location, Size)
            If FillStyle = FillStyle.Solid Then
                Using b As New SolidBrush(FillColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            g.DrawRectangle(Pens.Black, r)
        End Sub
    End Class
End Namespace
