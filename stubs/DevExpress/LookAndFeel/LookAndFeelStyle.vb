' Stand-in for DevExpress.LookAndFeel.LookAndFeelStyle.
Namespace DevExpress.LookAndFeel
    ''' <summary>
    ''' Holds only three of the library's styles; Style3D and Office2003 have no member here.
    ''' </summary>
    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Skin
    End Enum
End Namespace
