' Stand-in for the Janus.Windows.UI.Dock panel visual style enumeration.
Namespace Janus.Windows.UI.Dock
    Public Enum PanelVisualStyle
        Standard
        Office2003
    End Enum
End Namespace
