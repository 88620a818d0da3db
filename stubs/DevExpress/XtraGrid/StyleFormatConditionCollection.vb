' Stand-in for DevExpress.XtraGrid.StyleFormatConditionCollection: the format conditions of a GridView.
Imports System.Collections.ObjectModel
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class StyleFormatConditionCollection
        Inherits Collection(Of StyleFormatCondition)
        Private ReadOnly mVista As GridView

        Friend Sub New(ByVal vista As GridView)
            mVista = vista
        End Sub

        Public Sub AddRange(ByVal condiciones As StyleFormatCondition())
            For Each condicion As StyleFormatCondition In condiciones
                Add(condicion)
            Next
        End Sub

        ''' <summary>
        ''' Only adding and clearing repaint the view in this stub; removing or replacing a
        ''' condition does not, unlike DevExpress, which updates the view on any change to
        ''' FormatConditions.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As StyleFormatCondition)
            MyBase.InsertItem(index, item)
            mVista.Repintar()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mVista.Repintar()
        End Sub
    End Class
End Namespace
