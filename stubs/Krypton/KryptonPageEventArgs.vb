' Stand-in for ComponentFactory.Krypton.Navigator.KryptonPageEventArgs: the page a navigator event is about.
Namespace ComponentFactory.Krypton.Navigator
    Public Class KryptonPageEventArgs
        Inherits EventArgs

        Public Sub New(ByVal page As KryptonPage, ByVal index As Integer)
            Item = page
            Me.Index = index
        End Sub

        Public ReadOnly Property Item As KryptonPage
        Public ReadOnly Property Index As Integer
    End Class
End Namespace
