' Stand-in for Janus.Windows.ButtonBar.GroupCancelEventArgs: a group is about to be selected; Cancel keeps the current one.
Imports System.ComponentModel

Namespace Janus.Windows.ButtonBar
    Public Class GroupCancelEventArgs
        Inherits CancelEventArgs

        Public ReadOnly Property Group As ButtonBarGroup

        Public Sub New(ByVal group As ButtonBarGroup)
            Me.Group = group
        End Sub
    End Class
End Namespace
