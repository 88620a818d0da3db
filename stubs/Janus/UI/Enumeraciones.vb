' Stand-in for the Janus.Windows.UI enumerations, with the member names this code uses.
Namespace Janus.Windows.UI
    Public Enum VisualStyle
        Standard
        Office2003
        Office2007
        OfficeXP
        VS2005
    End Enum

    Public Enum AlphaMode
        Opaque
        Transparent
        Translucent
        UseAlpha
        Blend
        [Global]
    End Enum

    Public Enum BackgroundGradientMode
        Solid
        Horizontal
        Vertical
        ForwardDiagonal
        BackwardDiagonal
        Diagonal
        Backward
        WedgeUp
        Light
        WindowsXP
        WindowsXPNativeMode
        WindowsVista
    End Enum
End Namespace
