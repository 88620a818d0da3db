' Stand-in for DevExpress.XtraEditors.BaseEdit as GridView.ActiveEditor: the value being edited in the grid cell.
Namespace DevExpress.XtraEditors
    Public Class BaseEdit
        Public ReadOnly Property EditValue As Object

        Friend Sub New(ByVal valor As Object)
            EditValue = valor
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return If(EditValue Is Nothing OrElse IsDBNull(EditValue), "", EditValue.ToString)
            End Get
        End Property
    End Class
End Namespace
