' Stand-in for the DevExpress.XtraGrid.Views.Base enumerations the program names.
Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ScrollVisibility
        Auto
        Always
    End Enum

    Public Enum ShowFilterPanelMode
        ShowAlways
        Never
        ShowNever
    End Enum

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
    End Enum
End Namespace
