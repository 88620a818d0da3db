' Stand-in for C1.Win.C1TrueDBGrid.C1DataColumnCollection: the grid's columns, by position or by caption
' (then field name). Adding a column adds it to the grid and to its split.
Namespace C1.Win.C1TrueDBGrid
    Public Class C1DataColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of C1DataColumn)
        Private ReadOnly grid As C1TrueDBGrid

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.grid = grid
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As C1DataColumn
            Get
                For Each c As C1DataColumn In Me
                    If String.Equals(c.Caption, name, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                For Each c As C1DataColumn In Me
                    If String.Equals(c.DataField, name, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Throw New ArgumentException("No existe la columna " & name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As C1DataColumn)
            MyBase.InsertItem(index, item)
            grid.AgregarColumna(item)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            grid.QuitarColumnas()
        End Sub
    End Class
End Namespace
