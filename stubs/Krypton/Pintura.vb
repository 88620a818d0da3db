' Drawing helpers shared by the Krypton stand-ins.
Namespace ComponentFactory.Krypton.Toolkit
    Friend Module Pintura
        Friend Function Primero(ByVal ParamArray colores() As Color) As Color
            For Each c As Color In colores
                If Not c.IsEmpty Then Return c
            Next
            Return Color.Empty
        End Function

        Friend Sub Rellenar(ByVal g As Graphics, ByVal r As Rectangle, ByVal c1 As Color, ByVal c2 As Color, ByVal estilo As PaletteColorStyle, ByVal angulo As Single)
            If r.Width <= 0 OrElse r.Height <= 0 OrElse c1.IsEmpty Then Return
            If c2.IsEmpty OrElse c2 = c1 OrElse estilo = PaletteColorStyle.Solid OrElse estilo = PaletteColorStyle.SolidAlternate OrElse estilo = PaletteColorStyle.SolidVertical Then
                Using b As New SolidBrush(c1)
                    g.FillRectangle(b, r)
                End Using
            Else
                ' Each non-solid colour style is drawn as one plain linear gradient, vertical
                ' because the callers pass 90. Neither ColorAngle nor the shading Krypton gives
                ' styles such as its glass ones is reproduced.
                Using b As New LinearGradientBrush(r, c1, c2, If(angulo = 0, 90, angulo))
                    g.FillRectangle(b, r)
                End Using
            End If
        End Sub

        Friend Sub Bordes(ByVal g As Graphics, ByVal r As Rectangle, ByVal c As Color, ByVal ancho As Integer, ByVal lados As PaletteDrawBorders)
            If ancho <= 0 OrElse c.IsEmpty Then Return
            Using p As New Pen(c, ancho)
                If (lados And PaletteDrawBorders.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top)
                If (lados And PaletteDrawBorders.Bottom) <> 0 Then g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                If (lados And PaletteDrawBorders.Left) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom - 1)
                If (lados And PaletteDrawBorders.Right) <> 0 Then g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
            End Using
        End Sub

        Friend Function Alineacion(ByVal h As PaletteRelativeAlign, ByVal v As PaletteRelativeAlign) As TextFormatFlags
            Dim f As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
            If h = PaletteRelativeAlign.Near Then f = TextFormatFlags.Left Or TextFormatFlags.VerticalCenter
            If h = PaletteRelativeAlign.Far Then f = TextFormatFlags.Right Or TextFormatFlags.VerticalCenter
            If v = PaletteRelativeAlign.Near Then f = (f And Not TextFormatFlags.VerticalCenter) Or TextFormatFlags.Top
            If v = PaletteRelativeAlign.Far Then f = (f And Not TextFormatFlags.VerticalCenter) Or TextFormatFlags.Bottom
            Return f
        End Function
    End Module
End Namespace
