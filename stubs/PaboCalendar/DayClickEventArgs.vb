' Stand-in for Pabo.Calendar.DayClickEventArgs: the day clicked.
Namespace Pabo.Calendar
    Public Class DayClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property [Date] As Date

        Public Sub New(ByVal fecha As Date)
            [Date] = fecha
        End Sub
    End Class
End Namespace
