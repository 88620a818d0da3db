' Stand-in for the Pabo.Calendar Dates collection: the marked days, found by date.
Namespace Pabo.Calendar
    Public Class DateItemCollection
        Inherits List(Of DateItem)

        Public Overloads Function IndexOf(ByVal fecha As Date) As Integer
            Return FindIndex(Function(d) d.Date.Date = fecha.Date)
        End Function
    End Class
End Namespace
