' Stand-in for DevExpress.XtraEditors.CheckEdit: a check box whose text is Properties.Caption.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class CheckEdit
        Inherits CheckBox

        Public ReadOnly Property Properties As RepositoryItemCheckEdit

        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
            AutoSize = True
        End Sub
    End Class
End Namespace
