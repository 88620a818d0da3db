' Stand-in for the Janus tab state styles (format of a tab when normal, hot, pressed, selected, disabled).
Namespace Janus.Windows.UI.Tab
    Public Class TabStateStyles
        Public ReadOnly Property FormatStyle As New FormatStyle
        Public ReadOnly Property HotFormatStyle As New FormatStyle
        Public ReadOnly Property PressedFormatStyle As New FormatStyle
        Public ReadOnly Property SelectedFormatStyle As New FormatStyle
        Public ReadOnly Property DisabledFormatStyle As New FormatStyle
    End Class
End Namespace
