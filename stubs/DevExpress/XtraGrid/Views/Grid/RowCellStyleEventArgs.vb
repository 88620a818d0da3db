' Stand-in for DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs: lets the program colour one cell.
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Grid
    Public Delegate Sub RowCellStyleEventHandler(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)

    ''' <summary>
    ''' Only the handle, column and appearance are carried here; the DevExpress class also gives the
    ''' cell's CellValue and State.
    ''' </summary>
    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As Utils.AppearanceObject

        Friend Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal appearance As Utils.AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Appearance = appearance
        End Sub
    End Class
End Namespace
