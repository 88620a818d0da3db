' Stand-in for the ComponentFactory.Krypton.Navigator enumerations, with the member names this code uses.
Namespace ComponentFactory.Krypton.Navigator
    Public Enum NavigatorMode
        BarTabOnly = 1
        BarRibbonTabGroup = 2
        BarCheckButtonGroupInside = 5
    End Enum

    Public Enum ButtonDisplay
        Hide
    End Enum

    Public Enum ButtonDisplayLogic
        None
        Context
    End Enum

    Public Enum CloseButtonAction
        None
    End Enum
End Namespace
