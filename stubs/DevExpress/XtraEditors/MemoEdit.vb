' Stand-in for DevExpress.XtraEditors.MemoEdit: a multi-line text box.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class MemoEdit
        Inherits TextBox

        Public ReadOnly Property Properties As RepositoryItemMemoEdit

        Public Sub New()
            Multiline = True
            ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Properties = New RepositoryItemMemoEdit(Me)
        End Sub
    End Class
End Namespace
