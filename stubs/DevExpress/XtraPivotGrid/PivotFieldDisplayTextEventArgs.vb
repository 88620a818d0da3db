' Stand-in for DevExpress.XtraPivotGrid.PivotFieldDisplayTextEventArgs: lets the program change the text shown
' for a field value or a total header.
Namespace DevExpress.XtraPivotGrid
    Public Delegate Sub PivotFieldDisplayTextEventHandler(ByVal sender As Object, ByVal e As PivotFieldDisplayTextEventArgs)

    Public Class PivotFieldDisplayTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property Field As PivotGridField
        Public ReadOnly Property Value As Object
        Public ReadOnly Property ValueType As PivotGridValueType
        Public Property DisplayText As String

        Friend Sub New(ByVal field As PivotGridField, ByVal value As Object, ByVal valueType As PivotGridValueType, ByVal displayText As String)
            Me.Field = field
            Me.Value = value
            Me.ValueType = valueType
            Me.DisplayText = displayText
        End Sub
    End Class
End Namespace
