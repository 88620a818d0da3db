' Stand-in for the Krypton navigator panel settings; values only.
Namespace ComponentFactory.Krypton.Navigator
    Public Class NavigatorPanel
        Public Property PanelBackStyle As PaletteBackStyle
    End Class
End Namespace
