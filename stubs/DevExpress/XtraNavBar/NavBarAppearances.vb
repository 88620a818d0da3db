' Stand-in for DevExpress.XtraNavBar.NavBarAppearances: the appearance of each element of a NavBarControl.
Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar
    Public Class NavBarAppearances
        ''' <summary>
        ''' Each element gets its own AppearanceObject; nothing here links them to a skin or
        ''' repaints the control when one changes, as DevExpress does.
        ''' </summary>
        Public ReadOnly Property Background As New AppearanceObject
        Public ReadOnly Property Button As New AppearanceObject
        Public ReadOnly Property ButtonDisabled As New AppearanceObject
        Public ReadOnly Property ButtonHotTracked As New AppearanceObject
        Public ReadOnly Property ButtonPressed As New AppearanceObject
        Public ReadOnly Property GroupBackground As New AppearanceObject
        Public ReadOnly Property GroupHeader As New AppearanceObject
        Public ReadOnly Property GroupHeaderActive As New AppearanceObject
        Public ReadOnly Property GroupHeaderHotTracked As New AppearanceObject
        Public ReadOnly Property GroupHeaderPressed As New AppearanceObject
        Public ReadOnly Property Hint As New AppearanceObject
        Public ReadOnly Property Item As New AppearanceObject
        Public ReadOnly Property ItemActive As New AppearanceObject
        Public ReadOnly Property ItemDisabled As New AppearanceObject
        Public ReadOnly Property ItemHotTracked As New AppearanceObject
        Public ReadOnly Property ItemPressed As New AppearanceObject
        Public ReadOnly Property LinkDropTarget As New AppearanceObject
        Public ReadOnly Property NavigationPaneHeader As New AppearanceObject
    End Class
End Namespace
