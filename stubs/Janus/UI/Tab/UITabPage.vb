' Stand-in for Janus.Windows.UI.Tab.UITabPage: a scrolling panel that is one page of a UITab; Text is its tab's caption.
Namespace Janus.Windows.UI.Tab
    Public Class UITabPage
        Inherits Panel

        Private _tabVisible As Boolean = True

        Public Property Key As String = ""
        Public ReadOnly Property StateStyles As New TabStateStyles
        Friend Property Tab As UITab

        Public Sub New()
            AutoScroll = True
        End Sub

        Public Property TabVisible As Boolean
            Get
                Return _tabVisible
            End Get
            Set(ByVal value As Boolean)
                _tabVisible = value
                If Tab IsNot Nothing Then Tab.Colocar()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Tab IsNot Nothing AndAlso Tab.SelectedTab Is Me
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Tab IsNot Nothing Then Tab.SelectedTab = Me
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Tab IsNot Nothing Then Tab.Invalidate()
        End Sub
    End Class
End Namespace
