' Stand-in for the Janus ButtonBar format style (colours and font of groups or items); read when drawing.
Namespace Janus.Windows.ButtonBar
    Public Class FormatStyle
        Public Property BackColor As Color
        Public Property BackColorGradient As Color
        Public Property BackColorAlphaMode As AlphaMode
        Public Property BackgroundGradientMode As BackgroundGradientMode
        Public Property Font As Font
        Public Property FontBold As TriState
        Public Property FontItalic As TriState
        Public Property ForeColor As Color
        Public Property ForeColorAlphaMode As AlphaMode
    End Class
End Namespace
