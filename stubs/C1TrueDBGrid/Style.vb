' Stand-in for C1.Win.C1TrueDBGrid.Style: the look of cells or headings. The grid paints with the colours,
' font and alignment set here; gradient and images are kept only.
Namespace C1.Win.C1TrueDBGrid
    Public Class Style
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property GradientMode As GradientModeEnum
        Public Property HorizontalAlignment As AlignHorzEnum
        Public Property ForegroundImage As Image

        Friend Sub Aplicar(ByVal estilo As DataGridViewCellStyle)
            If Not BackColor.IsEmpty Then estilo.BackColor = BackColor
            If Not ForeColor.IsEmpty Then estilo.ForeColor = ForeColor
            If Font IsNot Nothing Then estilo.Font = Font
            Select Case HorizontalAlignment
                Case AlignHorzEnum.Near : estilo.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case AlignHorzEnum.Center : estilo.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case AlignHorzEnum.Far : estilo.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
        End Sub
    End Class
End Namespace
