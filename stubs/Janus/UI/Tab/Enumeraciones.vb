' Stand-in for the Janus.Windows.UI.Tab enumerations, with the member names this code uses.
Namespace Janus.Windows.UI.Tab
    Public Enum TabDisplay
        AllTabs
        SelectedTabWithHeader
    End Enum

    Public Enum TabVisualStyle
        Office2003
        OneNote
        VS2005
        VisualStudio2005
    End Enum
End Namespace
