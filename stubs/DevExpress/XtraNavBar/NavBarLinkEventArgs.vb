' Stand-in for DevExpress.XtraNavBar.NavBarLinkEventArgs: a link was clicked.
Namespace DevExpress.XtraNavBar
    Public Delegate Sub NavBarLinkEventHandler(ByVal sender As Object, ByVal e As NavBarLinkEventArgs)

    Public Class NavBarLinkEventArgs
        Inherits EventArgs
        Public ReadOnly Property Link As NavBarItemLink

        Friend Sub New(ByVal link As NavBarItemLink)
            Me.Link = link
        End Sub
    End Class
End Namespace
