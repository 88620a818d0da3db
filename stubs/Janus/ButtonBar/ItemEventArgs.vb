' Stand-in for Janus.Windows.ButtonBar.ItemEventArgs: the item that was clicked.
Namespace Janus.Windows.ButtonBar
    Public Class ItemEventArgs
        Inherits EventArgs

        Public ReadOnly Property Item As ButtonBarItem

        Public Sub New(ByVal item As ButtonBarItem)
            Me.Item = item
        End Sub
    End Class
End Namespace
