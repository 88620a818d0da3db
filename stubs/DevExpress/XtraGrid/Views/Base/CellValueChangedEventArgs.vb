' Stand-in for DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs: a cell value is changing or changed.
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Delegate Sub CellValueChangedEventHandler(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class
End Namespace
