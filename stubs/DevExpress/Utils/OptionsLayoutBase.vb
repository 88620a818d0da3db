' Stand-in for DevExpress.Utils.OptionsLayoutBase: which parts of a layout are saved and restored.
Namespace DevExpress.Utils
    Public Class OptionsLayoutBase
        Public Shared ReadOnly Property FullLayout As New OptionsLayoutBase
        Public Property StoreAllOptions As Boolean
        Public Property StoreAppearance As Boolean
    End Class
End Namespace
