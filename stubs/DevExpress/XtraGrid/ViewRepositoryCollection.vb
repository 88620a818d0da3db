' Stand-in for the views collection of a GridControl (ViewCollection, Views).
Imports System.Collections.ObjectModel
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class ViewRepositoryCollection
        Inherits Collection(Of BaseView)
        Private ReadOnly mGrid As GridControl

        Friend Sub New(ByVal grid As GridControl)
            mGrid = grid
        End Sub

        Public Sub AddRange(ByVal vistas As BaseView())
            For Each vista As BaseView In vistas
                If Not Contains(vista) Then Add(vista)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseView)
            MyBase.InsertItem(index, item)
            item.GridControl = mGrid
        End Sub
    End Class
End Namespace
