' Stand-in for the ComponentFactory.Krypton.Toolkit enumerations, with the member names this code uses.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum InheritBool
        Inherit = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum PaletteMode
        [Global] = 0
        ProfessionalSystem = 1
        ProfessionalOffice2003 = 2
        Office2007Blue = 3
        Custom = 4
    End Enum

    Public Enum ButtonStyle
        Standalone
        Alternate
        LowProfile
        BreadCrumb
        ListItem
        Command
    End Enum

    Public Enum ButtonOrientation
        Auto
    End Enum

    Public Enum PaletteRelativeAlign
        Inherit = -1
        Near = 0
        Center = 1
        Far = 2
    End Enum

    Public Enum PaletteRectangleAlign
        Local = 1
        Control = 2
        Near = 3
        LeftTop = 4
    End Enum

    <Flags> Public Enum PaletteDrawBorders
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
        BottomLeft = 6
        BottomRight = 10
        All = 15
        Inherit = 16
    End Enum

    Public Enum PaletteGraphicsHint
        Inherit = -1
        None = 0
    End Enum

    Public Enum PaletteImageEffect
        Inherit
    End Enum

    Public Enum PaletteBorderStyle
        None
    End Enum

    Public Enum PaletteImageStyle
        Inherit = 0
        TileFlipY = 1
        TileFlipXY = 2
        Centre = 3
        CenterLeft = 4
        CenterMiddle = 5
        CenterBottom = 6
        CenterOriginal = 7
        Stretched = 8
        StretchContent = 9
        Stretch = 10
        Tile = 11
        StretchFill = 12
        StretchVTile = 13
        MaintainAspectAndFillMust = 14
    End Enum

    Public Enum PaletteColorStyle
        Inherit = 0
        Solid
        RectangularGamma
        OneNote
        OneNoteSelected
        Linear
        LinearVertical
        LinearDiagonalUp
        LinearSigma
        LinearVerticalMiddle
        SolidAlternate
        SolidVertical
        SolidRectangularGradient
        Square
        Rounded
        RoundedSystem
        Rounding5
        GlassLower
        GlassCheckedStable
        SeparatorDark
        BreadCrumbInactive
        ButtonOrange
        ExpertTracking
    End Enum

    Public Enum PaletteBackStyle
        PanelClient
        PanelAlternate
        PanelCustom1
        PanelCustom3
        PanelStack
        PanelStandalone
        PanelBreadCrumb
        GridHeaderRowList
        GridBackgroundSheet
        ButtonButtonSpec
        ButtonHighProfile
        ButtonStrip
        GroupBackClearIcons
        TabDock
    End Enum
End Namespace
