' Stand-in for Pabo.Calendar.DateItem: a marked day, painted with its colours.
Namespace Pabo.Calendar
    ''' <summary>
    ''' The stub calendar paints only BackColor1 and DateColor of a marked day, whereas
    ''' Pabo.Calendar also draws its Text and Image.
    ''' </summary>
    Public Class DateItem
        Public Property [Date] As Date
        Public Property BackColor1 As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property DateColor As Color = Color.Empty
        Public Property TextColor As Color = Color.Empty
        Public Property GradientMode As mcGradientMode
        Public Property BackgroundImage As Image
        Public Property Image As Image
        Public Property ImageListIndex As Integer = -1
        Public Property BoldedDate As Boolean
        Public Property Enabled As Boolean = True
        Public Property Pattern As mcDayInfoRecurrence
        Public Property Range As Date
        Public Property Tag As Object
        Public Property Text As String = ""
        Public Property Weekend As Boolean
    End Class
End Namespace
