' Stand-in for the Word enumerations the program names (Microsoft.Office.Interop.Word), with Word's values.
Namespace Microsoft.Office.Interop.Word
    Public Enum WdGoToItem
        wdGoToBookmark = -1
    End Enum
    Public Enum WdSaveFormat
        wdFormatDocument = 0
    End Enum
    Public Enum WdWindowState
        wdWindowStateMaximize = 1
    End Enum
End Namespace
