' Stand-in for the Krypton content image palette; values only.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteContentImage
        Public Property Effect As PaletteImageEffect
        Public Property ImageColorMap As Color
        Public Property ImageColorTo As Color
    End Class
End Namespace
