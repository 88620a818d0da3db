' Stand-in for Janus.Windows.ButtonBar.ButtonBarItem: one button of a ButtonBar group.
Namespace Janus.Windows.ButtonBar
    Public Class ButtonBarItem
        Public Property Key As String = ""
        Public Property Text As String = ""
        Public Property ToolTipText As String = ""
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public Property Icon As Icon
        Public ReadOnly Property FormatStyle As New FormatStyle
        Public Property Group As ButtonBarGroup
            Get
                Return _group
            End Get
            Friend Set(ByVal value As ButtonBarGroup)
                _group = value
            End Set
        End Property

        Private _group As ButtonBarGroup
    End Class
End Namespace
