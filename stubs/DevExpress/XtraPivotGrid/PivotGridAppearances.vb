' Stand-in for DevExpress.XtraPivotGrid.PivotGridAppearances: the appearance of each element of a pivot grid.
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid
    ''' <summary>
    ''' PivotGridControl here never reads these, so unlike the real control's appearances they
    ''' change nothing on screen.
    ''' </summary>
    Public Class PivotGridAppearances
        Public ReadOnly Property Cell As New AppearanceObject
        Public ReadOnly Property ColumnHeaderArea As New AppearanceObject
        Public ReadOnly Property CustomTotalCell As New AppearanceObject
        Public ReadOnly Property DataHeaderArea As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property ExpandButton As New AppearanceObject
        Public ReadOnly Property FieldHeader As New AppearanceObject
        Public ReadOnly Property FieldValue As New AppearanceObject
        Public ReadOnly Property FieldValueGrandTotal As New AppearanceObject
        Public ReadOnly Property FieldValueTotal As New AppearanceObject
        Public ReadOnly Property FilterHeaderArea As New AppearanceObject
        Public ReadOnly Property FilterSeparator As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property GrandTotalCell As New AppearanceObject
        Public ReadOnly Property HeaderArea As New AppearanceObject
        Public ReadOnly Property HeaderFilterButton As New AppearanceObject
        Public ReadOnly Property HeaderFilterButtonActive As New AppearanceObject
        Public ReadOnly Property HeaderGroupLine As New AppearanceObject
        Public ReadOnly Property Lines As New AppearanceObject
        Public ReadOnly Property RowHeaderArea As New AppearanceObject
        Public ReadOnly Property SelectedCell As New AppearanceObject
        Public ReadOnly Property TotalCell As New AppearanceObject
    End Class
End Namespace
