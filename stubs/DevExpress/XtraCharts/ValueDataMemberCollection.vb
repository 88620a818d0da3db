' Stand-in for DevExpress.XtraCharts.ValueDataMemberCollection: the data members holding a series' values.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraCharts
    Public Class ValueDataMemberCollection
        Inherits Collection(Of String)

        Public Sub AddRange(ByVal miembros As String())
            For Each m As String In miembros
                Add(m)
            Next
        End Sub
    End Class
End Namespace
