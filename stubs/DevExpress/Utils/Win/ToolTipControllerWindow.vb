' Stand-in for DevExpress.Utils.Win.ToolTipControllerWindow: the tool tip window (only declared by the program).
Namespace DevExpress.Utils.Win
    Public Class ToolTipControllerWindow
    End Class
End Namespace
