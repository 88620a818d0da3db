' Stand-in for DevExpress.XtraPivotGrid.PivotFieldEventArgs: something happened to a field (it moved to
' another area).
Namespace DevExpress.XtraPivotGrid
    Public Delegate Sub PivotFieldEventHandler(ByVal sender As Object, ByVal e As PivotFieldEventArgs)

    Public Class PivotFieldEventArgs
        Inherits EventArgs
        Public ReadOnly Property Field As PivotGridField

        Friend Sub New(ByVal field As PivotGridField)
            Me.Field = field
        End Sub
    End Class
End Namespace
