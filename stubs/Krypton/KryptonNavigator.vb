' Stand-in for ComponentFactory.Krypton.Navigator.KryptonNavigator: a bar with one tab (or check button) per
' visible page and, below it, the selected page. Clicking an enabled item or setting SelectedPage /
' SelectedIndex selects a page and raises Selected and SelectedPageChanged (not while the designer
' initialises it). The first page added to an empty navigator becomes the selected one.
Namespace ComponentFactory.Krypton.Navigator
    ''' <summary>
    ''' Only BarCheckButtonGroupInside draws check buttons here: every other NavigatorMode draws
    ''' tabs, and only BarTabOnly hides the page, whereas Krypton lays each mode out in its own way,
    ''' with headers, stacks or outlook views.
    ''' </summary>
    Public Class KryptonNavigator
        Inherits Control
        Implements ISupportInitialize

        Private iniciando As Boolean
        Private pagina As KryptonPage
        Private modo As NavigatorMode
        Private altoBarra As Integer

        Public Sub New()
            Pages = New KryptonPageCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Event Selected As EventHandler(Of KryptonPageEventArgs)
        Public Event SelectedPageChanged As EventHandler

        Public ReadOnly Property Pages As KryptonPageCollection
        Public ReadOnly Property Bar As New NavigatorBar
        ''' <summary>
        ''' Button, Group, Header and Panel are only held here and nothing draws from them, while
        ''' Krypton shows headers, close and scroll buttons and group backs and borders from such
        ''' settings.
        ''' </summary>
        Public ReadOnly Property Button As New NavigatorButton
        Public ReadOnly Property Group As New NavigatorGroup
        Public ReadOnly Property Header As New NavigatorHeader
        Public ReadOnly Property Panel As New NavigatorPanel
        Public ReadOnly Property StateNormal As New PaletteNavigator
        ''' <summary>
        ''' StatePressed is never read and there is no hover state, so items look the same when
        ''' pressed or under the mouse, unlike in Krypton.
        ''' </summary>
        Public ReadOnly Property StatePressed As New PaletteNavigator
        Public ReadOnly Property StateSelected As New PaletteNavigator
        Public Property PaletteMode As PaletteMode
        Public Property PageBackStyle As PaletteBackStyle

        Public Property NavigatorMode As NavigatorMode
            Get
                Return modo
            End Get
            Set(ByVal value As NavigatorMode)
                modo = value
                Mostrar()
            End Set
        End Property

        Public Property SelectedPage As KryptonPage
            Get
                Return pagina
            End Get
            Set(ByVal value As KryptonPage)
                If value Is pagina OrElse Not Pages.Contains(value) OrElse Not value.Visible Then Return
                pagina = value
                Mostrar()
                If Not iniciando Then
                    RaiseEvent Selected(Me, New KryptonPageEventArgs(value, Pages.IndexOf(value)))
                    RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Pages.IndexOf(pagina)
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < Pages.Count Then SelectedPage = Pages(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            iniciando = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            iniciando = False
            Mostrar()
        End Sub

        Friend Sub Agregada(ByVal p As KryptonPage)
            p.Navegador = Me
            p.Mostrar(False)
            Controls.Add(p)
            If pagina Is Nothing Then SelectedPage = p
            Recalcular()
        End Sub

        Friend Sub Quitada(ByVal p As KryptonPage)
            p.Navegador = Nothing
            Controls.Remove(p)
            If p Is pagina Then
                pagina = Nothing
                SelectedPage = Pages.FirstOrDefault(Function(x) x.Visible)
            End If
            Recalcular()
        End Sub

        ' Shows the selected page under the bar (a tab-only navigator shows no page).
        Private Sub Mostrar()
            For Each p As KryptonPage In Pages
                p.Mostrar(p Is pagina AndAlso modo <> NavigatorMode.BarTabOnly)
            Next
            Recalcular()
        End Sub

        Friend Sub Recalcular()
            If pagina IsNot Nothing AndAlso Not pagina.Visible Then
                pagina.Mostrar(False)
                pagina = Nothing
                SelectedPage = Pages.FirstOrDefault(Function(x) x.Visible)
            End If
            Dim alto As Integer = Bar.BarMinimumHeight
            For Each kv As KeyValuePair(Of KryptonPage, Rectangle) In Elementos()
                alto = Math.Max(alto, kv.Value.Bottom)
            Next
            If alto <> altoBarra Then
                altoBarra = alto
                PerformLayout()
            End If
            Invalidate()
        End Sub

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(1, altoBarra + 1, Math.Max(Width - 2, 0), Math.Max(Height - altoBarra - 2, 0))
            End Get
        End Property

        ' Every page, shown or not, takes the room under the bar.
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            For Each p As KryptonPage In Pages
                p.Bounds = DisplayRectangle
            Next
        End Sub

        ' The bar items, left to right, wrapping onto a new row when the width runs out.
        Private Function Elementos() As List(Of KeyValuePair(Of KryptonPage, Rectangle))
            Dim lista As New List(Of KeyValuePair(Of KryptonPage, Rectangle))
            Dim alto As Integer = Math.Min(Math.Max(Bar.ItemMinimumSize.Height, Font.Height + 8), Math.Max(Height, 1))
            Dim x As Integer = Bar.BarFirstItemInset
            Dim y As Integer = 0
            For Each p As KryptonPage In Pages
                If Not p.Visible Then Continue For
                Dim ancho As Integer = TextRenderer.MeasureText(p.Text, Font).Width + 12 + If(p.ImageSmall Is Nothing, 0, p.ImageSmall.Width + 4)
                ancho = Math.Max(ancho, Bar.ItemMinimumSize.Width)
                If x + ancho > Width AndAlso x > Bar.BarFirstItemInset Then
                    x = Bar.BarFirstItemInset
                    y += alto + 2
                End If
                lista.Add(New KeyValuePair(Of KryptonPage, Rectangle)(p, New Rectangle(x, y, ancho, alto)))
                x += ancho + 2
            Next
            Return lista
        End Function

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            Recalcular()
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            Recalcular()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            For Each kv As KeyValuePair(Of KryptonPage, Rectangle) In Elementos()
                If kv.Value.Contains(e.Location) AndAlso kv.Key.Enabled Then SelectedPage = kv.Key
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim fondo As PaletteBack = StateNormal.Panel
            ' Colours the states leave empty fall back to system colours here, and PaletteMode is
            ' never read, where Krypton takes such colours from the palette that PaletteMode
            ' selects.
            Rellenar(g, ClientRectangle, Primero(fondo.Color1, SystemColors.Control), fondo.Color2, fondo.ColorStyle, 90)
            Dim botones As Boolean = modo = NavigatorMode.BarCheckButtonGroupInside
            For Each kv As KeyValuePair(Of KryptonPage, Rectangle) In Elementos()
                Dim p As KryptonPage = kv.Key
                Dim r As Rectangle = kv.Value
                Dim sel As Boolean = p Is pagina
                ' Page state, then the page's common state, then the navigator's state.
                Dim estados As PaletteNavigator() = If(sel, {p.StateSelected, p.StateCommon, StateSelected}, {p.StateNormal, p.StateCommon, StateNormal})
                Dim c As PaletteTriple() = Array.ConvertAll(estados, Function(s) If(botones, s.CheckButton, s.Tab))
                If c.Select(Function(t) t.Back.Draw).FirstOrDefault(Function(d) d <> InheritBool.Inherit) <> InheritBool.False Then
                    Rellenar(g, r, Primero(c(0).Back.Color1, c(1).Back.Color1, c(2).Back.Color1, If(sel, SystemColors.Window, SystemColors.Control)),
                             Primero(c(0).Back.Color2, c(1).Back.Color2, c(2).Back.Color2),
                             c.Select(Function(t) t.Back.ColorStyle).FirstOrDefault(Function(d) d <> PaletteColorStyle.Inherit), 90)
                End If
                Dim lados As PaletteDrawBorders = c.Select(Function(t) t.Border.DrawBorders).Where(Function(d) d <> PaletteDrawBorders.Inherit).DefaultIfEmpty(PaletteDrawBorders.All).First()
                If c.Select(Function(t) t.Border.Draw).FirstOrDefault(Function(d) d <> InheritBool.Inherit) = InheritBool.False Then lados = PaletteDrawBorders.None
                ' Borders here are always one pixel wide with square corners, and Border.Width and
                ' Rounding are ignored; Krypton draws them at the palette's width and rounding.
                Bordes(g, r, Primero(c(0).Border.Color1, c(1).Border.Color1, c(2).Border.Color1, SystemColors.ControlDark), 1, lados)
                Dim zona As Rectangle = r
                If p.ImageSmall IsNot Nothing Then
                    g.DrawImage(p.ImageSmall, r.X + 4, r.Y + (r.Height - p.ImageSmall.Height) \ 2, p.ImageSmall.Width, p.ImageSmall.Height)
                    zona = New Rectangle(r.X + p.ImageSmall.Width + 4, r.Y, r.Width - p.ImageSmall.Width - 4, r.Height)
                End If
                Dim colorTexto As Color = Primero(c(0).Content.ShortText.Color1, c(1).Content.ShortText.Color1, c(2).Content.ShortText.Color1,
                                                  If(p.Enabled, SystemColors.ControlText, SystemColors.GrayText))
                TextRenderer.DrawText(g, p.Text, If(c(0).Content.ShortText.Font, Font), zona, colorTexto, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
        End Sub
    End Class
End Namespace
