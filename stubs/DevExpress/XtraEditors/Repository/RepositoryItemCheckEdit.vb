' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit: the Properties of a CheckEdit, or a
' check box editor in a grid column (raises CheckedChanged when a cell is ticked).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private ReadOnly mEditor As CheckBox

        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public Event CheckedChanged As EventHandler

        Public Sub New()
        End Sub

        Friend Sub New(ByVal editor As CheckBox)
            mEditor = editor
        End Sub

        Public Property Caption As String
            Get
                Return If(mEditor Is Nothing, "", mEditor.Text)
            End Get
            Set(ByVal value As String)
                If mEditor IsNot Nothing Then mEditor.Text = value
            End Set
        End Property

        Friend Sub LanzarCheckedChanged(ByVal editor As CheckEdit)
            RaiseEvent CheckedChanged(editor, EventArgs.Empty)
        End Sub
    End Class
End Namespace
