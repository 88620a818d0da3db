' Stand-in for DevExpress.XtraNavBar.OptionsNavPane (looks only).
Namespace DevExpress.XtraNavBar
    Public Class OptionsNavPane
        Public Property ExpandedWidth As Integer
    End Class
End Namespace
