' Stand-in for the Krypton navigator group settings; values only.
Namespace ComponentFactory.Krypton.Navigator
    Public Class NavigatorGroup
        Public Property GroupBackStyle As PaletteBackStyle
        Public Property GroupBorderStyle As PaletteBorderStyle
    End Class
End Namespace
