' Stand-in for DevExpress.XtraGrid.Columns.GridColumnCollection: the columns of a view; Item(String) finds a
' column by its FieldName.
Imports System.Collections.ObjectModel
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)
        Private ReadOnly mVista As BaseView

        Friend Sub New(ByVal vista As BaseView)
            mVista = vista
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                For Each col As GridColumn In Me
                    If col.FieldName = fieldName Then Return col
                Next
                For Each col As GridColumn In Me
                    If String.Equals(col.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return col
                Next
                Return Nothing
            End Get
        End Property

        Friend Function PorNombre(ByVal nombre As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) c.Name <> "" AndAlso c.Name = nombre)
        End Function

        Friend Sub Mover(ByVal column As GridColumn, ByVal index As Integer)
            Items.Remove(column)
            Items.Insert(Math.Max(0, Math.Min(index, Count)), column)
        End Sub

        Public Overloads Sub Remove(ByVal column As GridColumn)
            If column IsNot Nothing Then MyBase.Remove(column)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            MyBase.InsertItem(index, item)
            item.Unir(mVista)
            Cambio()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me.Items(index).Separar()
            MyBase.RemoveItem(index)
            Cambio()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each col As GridColumn In Me
                col.Separar()
            Next
            MyBase.ClearItems()
            Cambio()
        End Sub

        Private Sub Cambio()
            If Not mVista.Iniciando Then mVista.Refrescar()
        End Sub
    End Class
End Namespace
