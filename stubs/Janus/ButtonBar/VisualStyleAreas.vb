' Stand-in for the Janus ButtonBar visual style per area; only changes looks.
Namespace Janus.Windows.ButtonBar
    Public Class VisualStyleAreas
        Public Property BackgroundStyle As VisualStyle
        Public Property ControlBorderStyle As VisualStyle
        Public Property GroupsStyle As VisualStyle
        Public Property ItemsStyle As VisualStyle
    End Class
End Namespace
