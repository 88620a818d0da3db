' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit: a button editor in a grid column;
' clicking the cell raises ButtonClick.
Imports System.Collections.ObjectModel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New Collection(Of EditorButton) From {New EditorButton}
        Public Property ButtonsStyle As BorderStyles
        Public Property TextEditStyle As TextEditStyles
        Public Event ButtonClick As ButtonPressedEventHandler

        Friend Sub LanzarButtonClick()
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(Buttons(0)))
        End Sub
    End Class
End Namespace
