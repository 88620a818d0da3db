' Stand-in for the Pabo.Calendar Month part: day colours and fonts.
Namespace Pabo.Calendar
    Public Class MonthProperties
        Public ReadOnly Property Colors As New MonthColors
        Public ReadOnly Property BorderStyles As New MonthBorderStyles
        Public Property BackgroundImage As Image
        Public Property DateFont As Font
        Public Property TextFont As Font
        Public Property TextAlign As mcItemAlign
    End Class
End Namespace
