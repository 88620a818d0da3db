' Stand-in for the Krypton back palette (colours and image of a background); values only, read when drawing.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteBack
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property ColorAngle As Single
        Public Property ColorStyle As PaletteColorStyle
        Public Property ColorAlign As PaletteRectangleAlign
        Public Property Draw As InheritBool
        Public Property GraphicsHint As PaletteGraphicsHint
        Public Property Image As Image
        Public Property ImageAlign As PaletteRectangleAlign
        Public Property ImageStyle As PaletteImageStyle
    End Class
End Namespace
