' Stand-in for the DevExpress.XtraEditors.Controls enumerations the program names.
Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum ButtonPredefines
        Ellipsis
        Glyph
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum DateEditCalendarViewType
        MonthInfo
        YearInfo
    End Enum
End Namespace
