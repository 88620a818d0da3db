' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonPanel: a Panel whose back is drawn from its state palettes.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' PanelBackStyle is never read here, while Krypton takes the panel's base look from it and
        ''' the palette.
        ''' </summary>
        Public Property PanelBackStyle As PaletteBackStyle
        Public ReadOnly Property StateCommon As New PaletteBack
        Public ReadOnly Property StateNormal As New PaletteBack
        Public ReadOnly Property StateDisabled As New PaletteBack

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Dim st As PaletteBack = If(Enabled, StateNormal, StateDisabled)
            If st.Draw = InheritBool.False OrElse (st.Draw = InheritBool.Inherit AndAlso StateCommon.Draw = InheritBool.False) Then Return
            Rellenar(e.Graphics, ClientRectangle, Primero(st.Color1, StateCommon.Color1), Primero(st.Color2, StateCommon.Color2),
                     If(st.ColorStyle <> PaletteColorStyle.Inherit, st.ColorStyle, StateCommon.ColorStyle), 90)
        End Sub
    End Class
End Namespace
