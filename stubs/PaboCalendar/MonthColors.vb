' Stand-in for Pabo.Calendar Month.Colors: the colours of plain, focused, selected, trailing and weekend days.
Namespace Pabo.Calendar
    Public Class MonthColors
        Public ReadOnly Property Days As New Apariencia
        Public ReadOnly Property Focus As New Apariencia
        Public ReadOnly Property Selected As New Apariencia
        Public ReadOnly Property Trailing As New Apariencia
        Public ReadOnly Property Weekend As New Apariencia
        Public Property GradientMode As mcGradientMode
    End Class
End Namespace
