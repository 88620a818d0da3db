' Stand-in for Pabo.Calendar.MonthChangedEventArgs: the month now shown.
Namespace Pabo.Calendar
    Public Class MonthChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Month As Integer
        Public ReadOnly Property Year As Integer

        Public Sub New(ByVal month As Integer, ByVal year As Integer)
            Me.Month = month
            Me.Year = year
        End Sub
    End Class
End Namespace
