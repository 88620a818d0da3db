' Stand-in for Janus.Windows.ButtonBar.ButtonBarGroup: a titled group of items in a ButtonBar.
Namespace Janus.Windows.ButtonBar
    Public Class ButtonBarGroup
        Private _visible As Boolean = True

        Public Property Key As String = ""
        Public Property Text As String = ""
        Public Property TextAlignment As Alignment
        Public Property View As ButtonBarView
        Public ReadOnly Property FormatStyle As New FormatStyle
        Public ReadOnly Property ItemsFormatStyle As New FormatStyle
        Public ReadOnly Property Items As ButtonBarItemCollection
        Friend Property Bar As ButtonBar

        Public Sub New()
            Items = New ButtonBarItemCollection(Me)
        End Sub

        Public Sub New(ByVal text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Redibujar()
            End Set
        End Property

        Friend Sub Redibujar()
            If Bar IsNot Nothing Then Bar.Invalidate()
        End Sub
    End Class
End Namespace
