' Stand-in for CrystalDecisions.CrystalReports.Engine.Subreports: a report's subreports by name, each a
' ReportDocument that takes its own data.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Subreports
        Private ReadOnly porNombre As New Dictionary(Of String, ReportDocument)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal name As String) As ReportDocument
            Get
                If Not porNombre.ContainsKey(name) Then porNombre(name) = New ReportDocument With {.FileName = name}
                Return porNombre(name)
            End Get
        End Property

        Friend ReadOnly Property Todos As IEnumerable(Of ReportDocument)
            Get
                Return porNombre.Values
            End Get
        End Property
    End Class
End Namespace
