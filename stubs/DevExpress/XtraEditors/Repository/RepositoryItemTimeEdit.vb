' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit: a time editor in a grid column, shown
' with EditMask as the format.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItem

        Public Property EditMask As String = "T"
        Public Event EditValueChanged As EventHandler

        Friend Sub LanzarEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
