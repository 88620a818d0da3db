' Stand-in for DevExpress.XtraEditors.Controls.ButtonPressedEventArgs: a button of an editor was clicked.
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub ButtonPressedEventHandler(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton

        Friend Sub New(ByVal button As EditorButton)
            Me.Button = button
        End Sub
    End Class
End Namespace
