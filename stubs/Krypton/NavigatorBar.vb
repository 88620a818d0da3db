' Stand-in for the Krypton navigator bar settings; the stand-in lays its page items out with them.
Namespace ComponentFactory.Krypton.Navigator
    Public Class NavigatorBar
        Public Property BarFirstItemInset As Integer
        Public Property BarMinimumHeight As Integer
        Public Property CheckButtonStyle As ButtonStyle
        Public Property ItemMinimumSize As Size = New Size(20, 20)
        Public Property ItemOrientation As ButtonOrientation
    End Class
End Namespace
