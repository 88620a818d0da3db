' Stand-in for DevExpress.XtraNavBar.NavElement: what groups and items share (caption, name, tag).
Namespace DevExpress.XtraNavBar
    Public MustInherit Class NavElement
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Overridable Property Caption As String
    End Class
End Namespace
