' Stand-in for C1.Win.C1TrueDBGrid.C1DisplayColumnCollection: a split's columns in the order shown, by
' position, by caption (then field name) or by data column. Inserting or removing one reorders the grid.
Namespace C1.Win.C1TrueDBGrid
    Public Class C1DisplayColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of C1DisplayColumn)
        Private ReadOnly grid As C1TrueDBGrid

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.grid = grid
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As C1DisplayColumn
            Get
                Return Item(grid.Columns(name))
            End Get
        End Property

        Default Public Overloads ReadOnly Property Item(ByVal column As C1DataColumn) As C1DisplayColumn
            Get
                For Each d As C1DisplayColumn In Me
                    If d.DataColumn Is column Then Return d
                Next
                Throw New ArgumentException("La columna no está en la vista")
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As C1DisplayColumn)
            MyBase.InsertItem(index, item)
            grid.Reordenar()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            grid.Reordenar()
        End Sub
    End Class
End Namespace
