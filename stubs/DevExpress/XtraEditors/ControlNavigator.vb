' Stand-in for the GridControl's EmbeddedNavigator (DevExpress.XtraEditors.ControlNavigator, looks only).
Namespace DevExpress.XtraEditors
    Public Class ControlNavigator
        Public Property ButtonStyle As Controls.BorderStyles
        Public Property Name As String = ""
        Public ReadOnly Property Buttons As New NavigatorButtons
    End Class
End Namespace
