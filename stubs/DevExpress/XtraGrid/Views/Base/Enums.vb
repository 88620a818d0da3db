' Stand-in for the DevExpress.XtraGrid.Views.Base enumerations the program names.
Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ScrollVisibility
        Never
        Always
        Auto
    End Enum

    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
        ShowNever
    End Enum

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum
End Namespace
