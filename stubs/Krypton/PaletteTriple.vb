' Stand-in for the Krypton state palette of a button or tab: back, border and content.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteTriple
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
        Public ReadOnly Property Content As New PaletteContent
    End Class
End Namespace
