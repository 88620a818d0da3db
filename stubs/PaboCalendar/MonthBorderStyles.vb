' Stand-in for Pabo.Calendar Month.BorderStyles; kept only.
Namespace Pabo.Calendar
    Public Class MonthBorderStyles
        Public Property Focus As ButtonBorderStyle
        Public Property Selected As ButtonBorderStyle
    End Class
End Namespace
