' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonButton: a Windows Forms Button that draws itself from
' its State* palettes (back colours and image, border, text font, colour and alignment, Values.Image).
Namespace ComponentFactory.Krypton.Toolkit
    ''' <summary>
    ''' Derives from the Windows Forms Button, unlike Krypton, whose KryptonButton builds on its own
    ''' visual control base, so every Button member is available here.
    ''' </summary>
    Public Class KryptonButton
        Inherits Button
        Implements ISupportInitialize

        Private encima As Boolean
        Private pulsado As Boolean

        Public Sub New()
            Values = New ButtonValues(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public ReadOnly Property Values As ButtonValues
        ''' <summary>
        ''' Only ButtonStyle.LowProfile changes this stub's drawing, and PaletteMode is never read,
        ''' so other styles and palettes fall back to system colours; in Krypton both choose the
        ''' palette values the button is drawn with.
        ''' </summary>
        Public Property ButtonStyle As ButtonStyle
        Public Property PaletteMode As PaletteMode
        Public Property DirtyPaletteCounter As Integer
        Public ReadOnly Property StateCommon As New PaletteTriple
        Public ReadOnly Property StateNormal As New PaletteTriple
        Public ReadOnly Property StateTracking As New PaletteTriple
        Public ReadOnly Property StatePressed As New PaletteTriple
        Public ReadOnly Property StateDisabled As New PaletteTriple

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overridable Function Estado() As PaletteTriple
            If Not Enabled Then Return StateDisabled
            If pulsado Then Return StatePressed
            If encima Then Return StateTracking
            Return StateNormal
        End Function

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            encima = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            encima = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            pulsado = (e.Button = MouseButtons.Left)
            Invalidate()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            pulsado = False
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim st As PaletteTriple = Estado()
            Dim co As PaletteTriple = StateCommon
            Dim r As Rectangle = ClientRectangle
            Dim normal As Boolean = st Is StateNormal
            ' A low-profile button shows no back or border of its own until the mouse is over it.
            Dim plano As Boolean = normal AndAlso ButtonStyle = ButtonStyle.LowProfile
            Dim predeterminado As Color = SystemColors.ControlDark
            If plano Then
                predeterminado = Color.Empty
            ElseIf st Is StateTracking Then
                predeterminado = SystemColors.ControlLight
            ElseIf normal OrElse st Is StateDisabled Then
                predeterminado = SystemColors.Control
            End If

            Dim dibujar As InheritBool = If(st.Back.Draw <> InheritBool.Inherit, st.Back.Draw, co.Back.Draw)
            If dibujar <> InheritBool.False Then
                Dim estilo As PaletteColorStyle = If(st.Back.ColorStyle <> PaletteColorStyle.Inherit, st.Back.ColorStyle, co.Back.ColorStyle)
                Rellenar(g, r, Primero(st.Back.Color1, co.Back.Color1, predeterminado), Primero(st.Back.Color2, co.Back.Color2),
                         estilo, If(st.Back.ColorAngle <> 0, st.Back.ColorAngle, co.Back.ColorAngle))
                DibujarImagen(g, r, If(st.Back.Image, co.Back.Image), If(st.Back.ImageStyle <> PaletteImageStyle.Inherit, st.Back.ImageStyle, co.Back.ImageStyle))
            End If

            Dim lados As PaletteDrawBorders = If(st.Border.DrawBorders <> PaletteDrawBorders.Inherit, st.Border.DrawBorders, co.Border.DrawBorders)
            If lados = PaletteDrawBorders.Inherit Then lados = If(plano, PaletteDrawBorders.None, PaletteDrawBorders.All)
            If st.Border.Draw = InheritBool.False OrElse (st.Border.Draw = InheritBool.Inherit AndAlso co.Border.Draw = InheritBool.False) Then lados = PaletteDrawBorders.None
            Dim ancho As Integer = If(st.Border.Width >= 0, st.Border.Width, If(co.Border.Width >= 0, co.Border.Width, 1))
            Bordes(g, r, Primero(st.Border.Color1, co.Border.Color1, SystemColors.ControlDark), ancho, lados)

            Dim texto As PaletteContentText = st.Content.ShortText
            Dim textoComun As PaletteContentText = co.Content.ShortText
            Dim relleno As Padding = If(st.Content.Padding <> New Padding(-1), st.Content.Padding, co.Content.Padding)
            If relleno = New Padding(-1) Then relleno = New Padding(2)
            Dim zona As New Rectangle(r.X + relleno.Left, r.Y + relleno.Top, r.Width - relleno.Horizontal, r.Height - relleno.Vertical)
            If Values.Image IsNot Nothing Then
                g.DrawImage(Values.Image, zona.X, zona.Y + (zona.Height - Values.Image.Height) \ 2, Values.Image.Width, Values.Image.Height)
                zona = New Rectangle(zona.X + Values.Image.Width + 2, zona.Y, zona.Width - Values.Image.Width - 2, zona.Height)
            End If
            Dim colorTexto As Color = Primero(texto.Color1, textoComun.Color1, If(Enabled, ForeColor, SystemColors.GrayText))
            TextRenderer.DrawText(g, Text, If(texto.Font, If(textoComun.Font, Font)), zona, colorTexto,
                                  Alineacion(If(texto.TextH <> PaletteRelativeAlign.Inherit, texto.TextH, textoComun.TextH),
                                             If(texto.TextV <> PaletteRelativeAlign.Inherit, texto.TextV, textoComun.TextV)))
        End Sub

        Private Shared Sub DibujarImagen(ByVal g As Graphics, ByVal r As Rectangle, ByVal img As Image, ByVal estilo As PaletteImageStyle)
            If img Is Nothing Then Return
            Select Case estilo
                ' TileFlipY and TileFlipXY tile the image without flipping here, since the
                ' TextureBrush keeps its default plain tiling; Krypton flips alternate tiles for
                ' these styles.
                Case PaletteImageStyle.Tile, PaletteImageStyle.TileFlipY, PaletteImageStyle.TileFlipXY, PaletteImageStyle.StretchVTile
                    Using b As New TextureBrush(img)
                        g.FillRectangle(b, r)
                    End Using
                Case PaletteImageStyle.Stretch, PaletteImageStyle.Stretched, PaletteImageStyle.StretchContent, PaletteImageStyle.StretchFill, PaletteImageStyle.MaintainAspectAndFillMust
                    g.DrawImage(img, r)
                Case PaletteImageStyle.CenterLeft
                    g.DrawImage(img, r.X + 2, r.Y + (r.Height - img.Height) \ 2, img.Width, img.Height)
                Case Else
                    g.DrawImage(img, r.X + (r.Width - img.Width) \ 2, r.Y + (r.Height - img.Height) \ 2, img.Width, img.Height)
            End Select
        End Sub
    End Class
End Namespace
