' Stand-in for DevExpress.XtraNavBar.ViewInfo.StandardSkinNavigationPaneViewInfoRegistrator: the paint style
' of a NavBarControl (looks only).
Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class StandardSkinNavigationPaneViewInfoRegistrator
        Public Sub New(ByVal skinName As String)
        End Sub
    End Class
End Namespace
