' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItem: the settings of an editor (or of a grid
' column's in-place editor).
Imports System.ComponentModel

Namespace DevExpress.XtraEditors.Repository
    Public MustInherit Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
