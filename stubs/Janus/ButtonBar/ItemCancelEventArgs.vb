' Stand-in for Janus.Windows.ButtonBar.ItemCancelEventArgs: an item is about to be selected; Cancel keeps the current one.
Imports System.ComponentModel

Namespace Janus.Windows.ButtonBar
    Public Class ItemCancelEventArgs
        Inherits CancelEventArgs

        Public ReadOnly Property Item As ButtonBarItem

        Public Sub New(ByVal item As ButtonBarItem)
            Me.Item = item
        End Sub
    End Class
End Namespace
