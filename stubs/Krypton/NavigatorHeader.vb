' Stand-in for the Krypton navigator header settings; values only.
Namespace ComponentFactory.Krypton.Navigator
    Public Class NavigatorHeader
        Public Property HeaderVisiblePrimary As Boolean = True
    End Class
End Namespace
