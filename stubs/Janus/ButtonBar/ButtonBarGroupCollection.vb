' Stand-in for the Janus ButtonBar group collection: groups by position or by Key.
Imports System.Collections.ObjectModel

Namespace Janus.Windows.ButtonBar
    Public Class ButtonBarGroupCollection
        Inherits Collection(Of ButtonBarGroup)

        Private ReadOnly _bar As ButtonBar

        Friend Sub New(ByVal bar As ButtonBar)
            _bar = bar
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As ButtonBarGroup
            Get
                Return Me.FirstOrDefault(Function(g) g.Key = key)
            End Get
        End Property

        Public Sub AddRange(ByVal grupos As ButtonBarGroup())
            For Each grupo As ButtonBarGroup In grupos
                Add(grupo)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ButtonBarGroup)
            MyBase.InsertItem(index, item)
            item.Bar = _bar
            _bar.Invalidate()
        End Sub
    End Class
End Namespace
