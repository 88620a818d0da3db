' Stand-in for the Janus ButtonBar item collection: items by position or by Key; Add(text) makes a new item.
Imports System.Collections.ObjectModel

Namespace Janus.Windows.ButtonBar
    Public Class ButtonBarItemCollection
        Inherits Collection(Of ButtonBarItem)

        Private ReadOnly _grupo As ButtonBarGroup

        Friend Sub New(ByVal grupo As ButtonBarGroup)
            _grupo = grupo
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As ButtonBarItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Key = key)
            End Get
        End Property

        Public Overloads Function Add(ByVal text As String) As ButtonBarItem
            Dim nuevo As New ButtonBarItem With {.Text = text}
            Add(nuevo)
            Return nuevo
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ButtonBarItem)
            MyBase.InsertItem(index, item)
            item.Group = _grupo
            _grupo.Redibujar()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _grupo.Redibujar()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            _grupo.Redibujar()
        End Sub
    End Class
End Namespace
