' Stand-in for DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs: an edited row is about to be posted.
Namespace DevExpress.XtraGrid.Views.Base
    Public Delegate Sub ValidateRowEventHandler(ByVal sender As Object, ByVal e As ValidateRowEventArgs)

    Public Class ValidateRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer

        Friend Sub New(ByVal rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
End Namespace
