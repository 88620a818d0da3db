' Stand-in for DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs: the user started a new row.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Delegate Sub InitNewRowEventHandler(ByVal sender As Object, ByVal e As InitNewRowEventArgs)

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer

        Friend Sub New(ByVal rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
End Namespace
