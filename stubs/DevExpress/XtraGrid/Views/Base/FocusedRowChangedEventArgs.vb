' Stand-in for DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs: the focus moved to another row.
Namespace DevExpress.XtraGrid.Views.Base
    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    ''' <summary>
    ''' Unlike DevExpress, this gives no PrevFocusedRowHandle.
    ''' </summary>
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedRowHandle As Integer

        Friend Sub New(ByVal focusedRowHandle As Integer)
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class
End Namespace
