' Stand-in for DevExpress.XtraEditors.NavigatorButton (looks only).
Namespace DevExpress.XtraEditors
    Public Class NavigatorButton
        Public Property Visible As Boolean = True
    End Class
End Namespace
