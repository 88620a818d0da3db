' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonCheckButton: a KryptonButton that stays pressed once
' checked; in a KryptonCheckSet a click checks it and unchecks the others.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonCheckButton
        Inherits KryptonButton

        Private marcado As Boolean
        Friend Conjunto As KryptonCheckButtonCollection

        Public ReadOnly Property StateCheckedPressed As New PaletteTriple

        Friend Property Checked As Boolean
            Get
                Return marcado
            End Get
            Set(ByVal value As Boolean)
                marcado = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Function Estado() As PaletteTriple
            ' Any enabled checked button draws with StateCheckedPressed, unlike Krypton's separate
            ' checked normal, tracking and pressed states.
            If marcado AndAlso Enabled Then Return StateCheckedPressed
            Return MyBase.Estado()
        End Function

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If Conjunto Is Nothing Then
                Checked = Not Checked
            Else
                For Each b As KryptonCheckButton In Conjunto
                    b.Checked = b Is Me
                Next
            End If
            MyBase.OnClick(e)
        End Sub
    End Class
End Namespace
