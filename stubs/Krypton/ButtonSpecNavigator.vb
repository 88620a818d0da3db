' Stand-in for a Krypton navigator button spec; values only.
Namespace ComponentFactory.Krypton.Navigator
    Public Class ButtonSpecNavigator
        Public Property UniqueName As String
    End Class
End Namespace
