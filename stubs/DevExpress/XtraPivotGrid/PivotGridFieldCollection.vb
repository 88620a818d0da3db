' Stand-in for DevExpress.XtraPivotGrid.PivotGridFieldCollection: the fields of a pivot grid; Item(String) finds
' a field by FieldName or Caption.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridFieldCollection
        Inherits Collection(Of PivotGridField)
        Private ReadOnly mPivot As PivotGridControl

        Friend Sub New(ByVal pivot As PivotGridControl)
            mPivot = pivot
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As PivotGridField
            Get
                Return If(Me.FirstOrDefault(Function(f) f.FieldName = name), Me.FirstOrDefault(Function(f) f.Caption = name))
            End Get
        End Property

        Public Overloads Function Add(ByVal fieldName As String, ByVal area As PivotArea) As PivotGridField
            Dim campo As New PivotGridField(fieldName, area)
            campo.AreaIndex = Me.Where(Function(f) f.Area = area).Count
            Add(campo)
            Return campo
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As PivotGridField)
            MyBase.InsertItem(index, item)
            item.Pivot = mPivot
            mPivot.Recalcular()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mPivot.Recalcular()
        End Sub
    End Class
End Namespace
