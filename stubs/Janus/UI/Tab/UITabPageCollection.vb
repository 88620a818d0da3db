' Stand-in for the Janus UITab page collection: pages by position or by Key.
Imports System.Collections.ObjectModel

Namespace Janus.Windows.UI.Tab
    Public Class UITabPageCollection
        Inherits Collection(Of UITabPage)

        Private ReadOnly _tab As UITab

        Friend Sub New(ByVal tab As UITab)
            _tab = tab
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UITabPage
            Get
                For Each pagina As UITabPage In Me
                    If String.Equals(pagina.Key, key, StringComparison.OrdinalIgnoreCase) Then Return pagina
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(ByVal paginas As UITabPage())
            For Each pagina As UITabPage In paginas
                Add(pagina)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UITabPage)
            MyBase.InsertItem(index, item)
            item.Tab = _tab
            If Not _tab.Controls.Contains(item) Then _tab.Controls.Add(item)
            _tab.Colocar()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim pagina As UITabPage = Me(index)
            MyBase.RemoveItem(index)
            _tab.Controls.Remove(pagina)
            pagina.Tab = Nothing
            _tab.Colocar()
        End Sub
    End Class
End Namespace
