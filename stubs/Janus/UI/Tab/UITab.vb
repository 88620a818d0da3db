' Stand-in for Janus.Windows.UI.Tab.UITab: a strip with the captions of the visible pages and, below it, the
' selected page. Clicking a caption selects its page and raises SelectedTabChanged; TabVisible hides a page's tab.
Imports System.ComponentModel

Namespace Janus.Windows.UI.Tab
    Public Class UITab
        Inherits Control
        Implements ISupportInitialize

        Private Const AltoCabecera As Integer = 24
        Private _seleccionada As UITabPage

        Public Event SelectedTabChanged(ByVal sender As Object, ByVal e As TabEventArgs)

        Public ReadOnly Property TabPages As UITabPageCollection
        Public ReadOnly Property PanelFormatStyle As New FormatStyle
        Public ReadOnly Property TabStripFormatStyle As New FormatStyle
        Public ReadOnly Property TabsStateStyles As New TabStateStyles
        Public Property FlatBorderColor As Color
        Public Property TabDisplay As TabDisplay
        Public Property VisualStyle As TabVisualStyle

        Public Sub New()
            TabPages = New UITabPageCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property SelectedTab As UITabPage
            Get
                Return _seleccionada
            End Get
            Set(ByVal value As UITabPage)
                If value Is _seleccionada Then Return
                Dim anterior As UITabPage = _seleccionada
                _seleccionada = value
                Colocar()
                If value IsNot Nothing Then RaiseEvent SelectedTabChanged(Me, New TabEventArgs(value, anterior))
            End Set
        End Property

        ' Shows the selected page below the strip and hides the others. A selected page whose tab is hidden
        ' gives way to the first page with a visible tab.
        Friend Sub Colocar()
            If _seleccionada Is Nothing OrElse Not _seleccionada.TabVisible OrElse Not TabPages.Contains(_seleccionada) Then
                _seleccionada = TabPages.FirstOrDefault(Function(p) p.TabVisible)
            End If
            For Each pagina As UITabPage In TabPages
                pagina.SetBounds(1, AltoCabecera, Math.Max(0, Width - 2), Math.Max(0, Height - AltoCabecera - 1))
                pagina.Visible = pagina Is _seleccionada
            Next
            Invalidate()
        End Sub

        Private Function Cabeceras() As List(Of KeyValuePair(Of UITabPage, Rectangle))
            Dim lista As New List(Of KeyValuePair(Of UITabPage, Rectangle))
            Dim x As Integer = 2
            For Each pagina As UITabPage In TabPages
                If pagina.TabVisible Then
                    Dim ancho As Integer = TextRenderer.MeasureText(pagina.Text, Font).Width + 16
                    lista.Add(New KeyValuePair(Of UITabPage, Rectangle)(pagina, New Rectangle(x, 2, ancho, AltoCabecera - 2)))
                    x += ancho + 2
                End If
            Next
            Return lista
        End Function

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Colocar()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each cabecera In Cabeceras()
                If cabecera.Value.Contains(e.Location) Then SelectedTab = cabecera.Key
            Next
        End Sub

        ''' <summary>
        ''' Only TabStripFormatStyle and the tab-state FormatStyle and SelectedFormatStyle are read
        ''' here, so the hot, pressed and disabled styles, each page's StateStyles and VisualStyle
        ''' change nothing in this stub, unlike Janus, whose UITab draws with them.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim tira As Color = If(TabStripFormatStyle.BackColor.IsEmpty, SystemColors.Control, TabStripFormatStyle.BackColor)
            Using pincel As New SolidBrush(tira)
                e.Graphics.FillRectangle(pincel, 0, 0, Width, AltoCabecera)
            End Using
            For Each cabecera In Cabeceras()
                Dim estilo As FormatStyle = If(cabecera.Key Is _seleccionada, TabsStateStyles.SelectedFormatStyle, TabsStateStyles.FormatStyle)
                Dim fondo As Color = If(estilo.BackColor.IsEmpty, If(cabecera.Key Is _seleccionada, SystemColors.Window, SystemColors.ControlLight), estilo.BackColor)
                Using pincel As New SolidBrush(fondo)
                    e.Graphics.FillRectangle(pincel, cabecera.Value)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, cabecera.Value)
                TextRenderer.DrawText(e.Graphics, cabecera.Key.Text, Font, cabecera.Value, If(estilo.ForeColor.IsEmpty, ForeColor, estilo.ForeColor))
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
