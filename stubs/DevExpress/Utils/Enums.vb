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
        Standard
        SuperTip
    End Enum

    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum
End Namespace
