' Stand-in for DevExpress.XtraNavBar.ViewInfo.StandardSkinNavigationPaneViewInfoRegistrator: the paint style
' of a NavBarControl (looks only).
Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class StandardSkinNavigationPaneViewInfoRegistrator
        Public ReadOnly Property SkinName As String

        Public Sub New(ByVal skinName As String)
            Me.SkinName = skinName
        End Sub
    End Class
End Namespace
