' Stand-in for the Krypton text palette (font, colours, alignment); values only, read when drawing.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteContentText
        Public Property Font As Font
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property TextH As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
        Public Property TextV As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
        Public Property Image As Image
    End Class
End Namespace
