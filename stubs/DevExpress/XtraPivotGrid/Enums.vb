' Stand-in for the DevExpress.XtraPivotGrid enumerations (the ids of CfgEstAgrupFecha and CfgEstTipoResumen are
' these values).
Namespace DevExpress.XtraPivotGrid
    Public Enum PivotArea
        RowArea = 0
        ColumnArea = 1
        FilterArea = 2
        DataArea = 3
    End Enum

    Public Enum PivotSummaryType
        Count = 0
        Sum = 1
        Min = 2
        Max = 3
        Average = 4
        StdDev = 5
        StdDevp = 6
        Var = 7
        Varp = 8
    End Enum

    ''' <summary>
    ''' The real enumeration has more intervals, such as Numeric and Alphabetical.
    ''' </summary>
    Public Enum PivotGroupInterval
        [Default] = 0
        [Date] = 1
        DateDay = 2
        DateDayOfWeek = 3
        DateDayOfYear = 4
        DateWeekOfMonth = 5
        DateWeekOfYear = 6
        DateMonth = 7
        DateQuarter = 8
        DateYear = 9
    End Enum

    Public Enum PivotGridValueType
        Value
        Total
        GrandTotal
    End Enum
End Namespace
