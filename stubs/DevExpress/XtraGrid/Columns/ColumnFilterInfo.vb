' Stand-in for DevExpress.XtraGrid.Columns.ColumnFilterInfo: a column's filter; FilterString is a row filter
' expression ("Seleccion=True", "[Nombre] LIKE 'a%'").
Namespace DevExpress.XtraGrid.Columns
    Public Class ColumnFilterInfo
        Public ReadOnly Property Value As Object
        Public ReadOnly Property FilterString As String = ""

        Friend Sub New()
        End Sub

        Public Sub New(ByVal type As ColumnFilterType, ByVal filterString As String)
            Me.FilterString = If(filterString, "")
        End Sub

        Public Sub New(ByVal type As ColumnFilterType, ByVal value As Object, ByVal filterString As String)
            Me.New(type, filterString)
            Me.Value = value
        End Sub
    End Class
End Namespace
