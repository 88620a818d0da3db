' Stand-in for Janus.Windows.EditControls.UICheckBox: a Windows Forms check box; VisualStyle only changes looks.
Namespace Janus.Windows.EditControls
    Public Class UICheckBox
        Inherits CheckBox

        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
    End Class
End Namespace
