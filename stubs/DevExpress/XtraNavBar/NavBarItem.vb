' Stand-in for DevExpress.XtraNavBar.NavBarItem: an entry that groups show as links.
Namespace DevExpress.XtraNavBar
    Public Class NavBarItem
        Inherits NavElement

        Public Sub New(ByVal caption As String)
            Me.Caption = caption
        End Sub
    End Class
End Namespace
