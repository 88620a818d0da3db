' Stand-in for the Krypton navigator button settings (close, context, next, previous); values only.
Namespace ComponentFactory.Krypton.Navigator
    Public Class NavigatorButton
        Public Property ButtonDisplayLogic As ButtonDisplayLogic
        Public Property CloseButtonAction As CloseButtonAction
        Public Property CloseButtonDisplay As ButtonDisplay
        Public ReadOnly Property CloseButton As New ButtonSpecNavigator
        Public ReadOnly Property ContextButton As New ButtonSpecNavigator
        Public ReadOnly Property NextButton As New ButtonSpecNavigator
        Public ReadOnly Property PreviousButton As New ButtonSpecNavigator
    End Class
End Namespace
