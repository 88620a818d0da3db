' Stand-in for C1.Win.C1TrueDBGrid.SelectedRowCollection: the indexes of the selected rows.
Namespace C1.Win.C1TrueDBGrid
    Public Class SelectedRowCollection
        Private ReadOnly vista As DataGridView

        Friend Sub New(ByVal vista As DataGridView)
            Me.vista = vista
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return vista.SelectedRows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Integer
            Get
                Return vista.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).OrderBy(Function(i) i).ElementAt(index)
            End Get
        End Property

        Public Sub Add(ByVal row As Integer)
            If row >= 0 AndAlso row < vista.Rows.Count Then vista.Rows(row).Selected = True
        End Sub

        Public Sub Clear()
            vista.ClearSelection()
        End Sub
    End Class
End Namespace
