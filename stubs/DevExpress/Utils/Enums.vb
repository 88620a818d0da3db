' Stand-in for the DevExpress.Utils enumerations the program names.
Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum ToolTipType
        [Default]
        SuperTip
    End Enum

    Public Enum ToolTipIconType
        None
        Hand
        Information
    End Enum

    Public Enum GroupElementLocation
        [Default]
        AfterText
    End Enum
End Namespace
