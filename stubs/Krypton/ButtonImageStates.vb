' Stand-in for the Krypton button image states; values only.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class ButtonImageStates
        Public Property ImageCheckedNormal As Image
        Public Property ImageCheckedPressed As Image
        Public Property ImageCheckedTracking As Image
    End Class
End Namespace
