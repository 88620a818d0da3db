' Stand-in for ComponentFactory.Krypton.Navigator.KryptonPageCollection: the pages of a navigator, by index or Name.
Imports System.Collections.ObjectModel

Namespace ComponentFactory.Krypton.Navigator
    Public Class KryptonPageCollection
        Inherits Collection(Of KryptonPage)

        Private ReadOnly navegador As KryptonNavigator

        Friend Sub New(ByVal propietario As KryptonNavigator)
            navegador = propietario
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As KryptonPage
            Get
                For Each p As KryptonPage In Me
                    If p.Name = name Then Return p
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(ByVal pages() As KryptonPage)
            For Each p As KryptonPage In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As KryptonPage)
            MyBase.InsertItem(index, item)
            navegador.Agregada(item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim p As KryptonPage = Me(index)
            MyBase.RemoveItem(index)
            navegador.Quitada(p)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim paginas As KryptonPage() = Me.ToArray()
            MyBase.ClearItems()
            For Each p As KryptonPage In paginas
                navegador.Quitada(p)
            Next
        End Sub
    End Class
End Namespace
