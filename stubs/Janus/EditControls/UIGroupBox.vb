' Stand-in for Janus.Windows.EditControls.UIGroupBox: a Windows Forms group box that holds controls; the style properties only change looks.
Imports System.ComponentModel

Namespace Janus.Windows.EditControls
    Public Class UIGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property FormatStyle As New Janus.Windows.UI.FormatStyle
        Public Property BorderColor As Color
        Public Property FrameStyle As FrameStyle
        Public Property UseThemes As Boolean = True
        Public Property VisualStyle As Janus.Windows.UI.Dock.PanelVisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
