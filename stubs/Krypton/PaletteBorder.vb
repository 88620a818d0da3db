' Stand-in for the Krypton border palette; values only, read when drawing.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteBorder
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property ColorAngle As Single
        Public Property Draw As InheritBool
        Public Property DrawBorders As PaletteDrawBorders = PaletteDrawBorders.Inherit
        Public Property GraphicsHint As PaletteGraphicsHint
        Public Property Image As Image
        Public Property ImageStyle As PaletteImageStyle
        Public Property Rounding As Integer
        ''' <summary>
        ''' Never read: borders are drawn one pixel wide, not at this width as in Krypton.
        ''' </summary>
        Public Property Width As Integer = -1
    End Class
End Namespace
