' Stand-in for the enumerations of ComponentOne True DBGrid (C1.Win.C1TrueDBGrid), with the members the
' program names.
Namespace C1.Win.C1TrueDBGrid
    Public Enum AlignHorzEnum
        General
        Near
        Center
        Far
    End Enum
    Public Enum AggregateEnum
        None
        Sum
        Max
        Average
        Count
        Min
    End Enum
    Public Enum CellTipEnum
        NoCellTips
        Floating
    End Enum
    Public Enum ColumnMergeEnum
        None
        Restricted
        MergeRepeating
    End Enum
    Public Enum DataViewEnum
        Normal
        Form
        GroupBy
    End Enum
    Public Enum FlatModeEnum
        Standard
        Flat
    End Enum
    Public Enum GradientModeEnum
        None
        ForwardDiagonal
        BackwardDiagonal
    End Enum
    Public Enum LineStyleEnum
        [Single]
        None
    End Enum
    Public Enum MarqueeEnum
        DottedCellBorder
        HighlightCell
        HighlightRow
        HighlightRowRaiseCell
    End Enum
    ''' <summary>
    ''' Members are numbered in the order written, with Simple as 0, so integer values may not match
    ''' the library's.
    ''' </summary>
    Public Enum MultiSelectEnum
        [Simple]
        None
    End Enum
    Public Enum PresentationEnum
        Normal
        CheckBox
    End Enum
    Public Enum RowSizingEnum
        AllRows
        None
    End Enum
    Public Enum ScrollBarStyleEnum
        Automatic
    End Enum
    Public Enum TabActionEnum
        ControlNavigation
        ColumnNavigation
        GridNavigation
    End Enum
End Namespace
