' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit: the Properties of a MemoEdit.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItem
        Private ReadOnly mEditor As TextBox

        Friend Sub New(ByVal editor As TextBox)
            mEditor = editor
        End Sub

        Public Property AcceptsTab As Boolean
            Get
                Return mEditor.AcceptsTab
            End Get
            Set(ByVal value As Boolean)
                mEditor.AcceptsTab = value
            End Set
        End Property
    End Class
End Namespace
