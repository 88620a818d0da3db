' Stand-in for DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs: the focus moved to another row.
Namespace DevExpress.XtraGrid.Views.Base
    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer

        Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class
End Namespace
