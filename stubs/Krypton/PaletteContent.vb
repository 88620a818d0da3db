' Stand-in for the Krypton content palette (text and image of a button or tab).
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteContent
        Public Property Padding As Padding = New Padding(-1)
        Public Property Draw As InheritBool
        Public Property DrawFocus As InheritBool
        Public ReadOnly Property ShortText As New PaletteContentText
        Public ReadOnly Property LongText As New PaletteContentText
        Public ReadOnly Property Image As New PaletteContentImage
    End Class
End Namespace
