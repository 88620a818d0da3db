' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonBorderEdge: a thin separator line.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonBorderEdge
        Inherits Control
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' Fills everything in ControlDark, unlike Krypton, which takes the edge colour from
            ' its palette.
            e.Graphics.Clear(SystemColors.ControlDark)
        End Sub
    End Class
End Namespace
