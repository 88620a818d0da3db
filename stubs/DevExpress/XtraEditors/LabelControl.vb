' Stand-in for DevExpress.XtraEditors.LabelControl: a label sized to its text, in its Appearance font.
Namespace DevExpress.XtraEditors
    Public Class LabelControl
        Inherits Label

        Public ReadOnly Property Appearance As New Utils.AppearanceObject

        Public Sub New()
            AutoSize = True
        End Sub

        Protected Overrides Sub OnCreateControl()
            If Appearance.TieneFuente Then Font = Appearance.Font
            MyBase.OnCreateControl()
        End Sub
    End Class
End Namespace
