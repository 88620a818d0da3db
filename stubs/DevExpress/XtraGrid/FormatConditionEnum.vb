' Stand-in for DevExpress.XtraGrid.FormatConditionEnum (the ids of CfgTipCondicionEstilo are these values).
Namespace DevExpress.XtraGrid
    Public Enum FormatConditionEnum
        None = 0
        Equal = 1
        NotEqual = 2
        Between = 3
        NotBetween = 4
        Less = 5
        Greater = 6
        GreaterOrEqual = 7
        LessOrEqual = 8
        Expression = 9
    End Enum
End Namespace
