' Stand-in for the colour and font settings of the Pabo.Calendar parts (Header, Footer, Weekdays,
' Weeknumbers and the day colours of Month.Colors). The calendar paints with the colours and fonts set.
Namespace Pabo.Calendar
    Public Class Apariencia
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor1 As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property Border As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property TextColor As Color = Color.Empty
        Public Property Font As Font
        Public Property GradientMode As mcGradientMode
        Public Property YearSelectors As Boolean
    End Class
End Namespace
