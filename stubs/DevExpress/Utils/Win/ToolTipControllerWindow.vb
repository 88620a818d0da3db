' Stand-in for DevExpress.Utils.Win.ToolTipControllerWindow: the tool tip window (only declared by the program).
Namespace DevExpress.Utils.Win
    Public Class ToolTipControllerWindow
        Inherits Form
    End Class
End Namespace
