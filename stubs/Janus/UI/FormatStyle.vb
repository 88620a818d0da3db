' Stand-in for the Janus.Windows.UI format style (colours of a part of a control); values only, read when drawing.
Namespace Janus.Windows.UI
    Public Class FormatStyle
        Public Property BackColor As Color
        Public Property BackColorGradient As Color
        Public Property BackColorAlphaMode As AlphaMode
        Public Property BackgroundGradientMode As BackgroundGradientMode
        Public Property Blend As Single
        Public Property BlendGradient As Single
        Public Property ForeColor As Color
    End Class
End Namespace
