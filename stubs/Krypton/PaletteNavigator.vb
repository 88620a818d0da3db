' Stand-in for a Krypton navigator/page state palette: the tab, check button, separator, page, panel and edge looks.
Namespace ComponentFactory.Krypton.Navigator
    Public Class PaletteNavigator
        Public ReadOnly Property Tab As New PaletteTriple
        Public ReadOnly Property CheckButton As New PaletteTriple
        Public ReadOnly Property Separator As New PaletteTriple
        Public ReadOnly Property Page As New PaletteBack
        Public ReadOnly Property Panel As New PaletteBack
        Public ReadOnly Property BorderEdge As New PaletteBack
    End Class
End Namespace
