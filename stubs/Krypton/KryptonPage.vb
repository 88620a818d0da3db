' Stand-in for ComponentFactory.Krypton.Navigator.KryptonPage: a panel of page content. Its navigator shows it
' while it is the selected page; Visible says whether the page has an item in the navigator's bar.
Namespace ComponentFactory.Krypton.Navigator
    Public Class KryptonPage
        Inherits Panel
        Implements ISupportInitialize

        Private enBarra As Boolean = True
        Private imagen As Image
        Friend Navegador As KryptonNavigator

        Public Property UniqueName As String
        Public Property TextTitle As String
        Public Property TextDescription As String
        Public ReadOnly Property StateCommon As New PaletteNavigator
        Public ReadOnly Property StateNormal As New PaletteNavigator
        Public ReadOnly Property StatePressed As New PaletteNavigator
        Public ReadOnly Property StateSelected As New PaletteNavigator
        Public ReadOnly Property StateTracking As New PaletteNavigator
        Public ReadOnly Property OverrideFocus As New PaletteNavigator

        Public Property ImageSmall As Image
            Get
                Return imagen
            End Get
            Set(ByVal value As Image)
                imagen = value
                Cambiada()
            End Set
        End Property

        Public Shadows Property Visible As Boolean
            Get
                Return enBarra
            End Get
            Set(ByVal value As Boolean)
                enBarra = value
                Cambiada()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub Mostrar(ByVal valor As Boolean)
            MyBase.Visible = valor
        End Sub

        Private Sub Cambiada()
            If Navegador IsNot Nothing Then Navegador.Recalcular()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Cambiada()
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Cambiada()
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            ' The page back is always filled solid from the first non-empty Color1. Color2,
            ' ColorStyle, Draw and the disabled look are ignored here, where Krypton draws the
            ' page back by its palette's colour style.
            Rellenar(e.Graphics, ClientRectangle, Primero(StateNormal.Page.Color1, StateCommon.Page.Color1), Primero(StateNormal.Page.Color2, StateCommon.Page.Color2), PaletteColorStyle.Solid, 90)
        End Sub
    End Class
End Namespace
