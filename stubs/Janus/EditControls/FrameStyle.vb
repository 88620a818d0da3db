' Stand-in for the Janus.Windows.EditControls frame style enumeration.
Namespace Janus.Windows.EditControls
    Public Enum FrameStyle
        None
        Standard
    End Enum
End Namespace
