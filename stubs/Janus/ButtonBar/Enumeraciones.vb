' Stand-in for the Janus.Windows.ButtonBar enumerations, with the member names this code uses.
Namespace Janus.Windows.ButtonBar
    Public Enum Alignment
        Near
        Center
        Far
    End Enum

    Public Enum AlphaMode
        Opaque
        NoChange
    End Enum

    Public Enum BackgroundGradientMode
        Solid
        Vertical
    End Enum

    Public Enum ButtonBarView
        LargeIcons
        Large
        ToolBar
    End Enum

    Public Enum DragStyle
        None
    End Enum

    Public Enum OwnerDrawnArea
        None
        All
    End Enum

    Public Enum ScrollLocation
        Top
    End Enum

    Public Enum SelectionArea
        All
        OnlyTextArea
    End Enum

    Public Enum ThemedArea
        None
    End Enum

    Public Enum TriState
        [Default]
        [True]
        [False]
    End Enum

    Public Enum VisualStyle
        Standard
        OfficeXP
        Office2007
    End Enum
End Namespace
