' Stand-in for the Pabo.Calendar enumerations, with the members the program names.
Namespace Pabo.Calendar
    Public Enum mcGradientMode
        None
        Horizontal
        Vertical
    End Enum
    Public Enum mcDayInfoRecurrence
        None
    End Enum
    Public Enum mcItemAlign
        TopLeft
    End Enum
    Public Enum mcExtendedSelectionKey
        None
    End Enum
    Public Enum mcSelectionMode
        None
        One
    End Enum
End Namespace
