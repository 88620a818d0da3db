' Stand-in for Janus.Windows.UI.Tab.TabEventArgs: the page now selected and the one selected before.
Namespace Janus.Windows.UI.Tab
    Public Class TabEventArgs
        Inherits EventArgs

        Public ReadOnly Property Page As UITabPage
        Public ReadOnly Property PreviousPage As UITabPage

        Public Sub New(ByVal pagina As UITabPage, ByVal anterior As UITabPage)
            Page = pagina
            PreviousPage = anterior
        End Sub
    End Class
End Namespace
