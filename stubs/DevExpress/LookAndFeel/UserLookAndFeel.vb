' Stand-in for DevExpress.LookAndFeel.UserLookAndFeel: skin settings (looks only).
Namespace DevExpress.LookAndFeel
    ''' <summary>
    ''' Settings are only stored here; unlike the library, setting them repaints nothing.
    ''' </summary>
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
    End Class
End Namespace
