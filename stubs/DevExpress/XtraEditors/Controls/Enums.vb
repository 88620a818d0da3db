' Stand-in for the DevExpress.XtraEditors.Controls enumerations the program names.
Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        UltraFlat
        Style3D
        Office2003
    End Enum

    ''' <summary>
    ''' Glyph is the only kind here; the library has many more.
    ''' </summary>
    Public Enum ButtonPredefines
        Glyph
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
    End Enum

    Public Enum DateEditCalendarViewType
        MonthInfo
    End Enum
End Namespace
