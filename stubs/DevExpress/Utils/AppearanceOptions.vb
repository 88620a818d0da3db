' Stand-in for DevExpress.Utils.AppearanceOptions: which settings of an appearance are in use.
Namespace DevExpress.Utils
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
    End Class
End Namespace
