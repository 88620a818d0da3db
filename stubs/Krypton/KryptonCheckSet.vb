' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonCheckSet: of its check buttons one is checked at a time.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonCheckSet
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property CheckButtons As New KryptonCheckButtonCollection
    End Class
End Namespace
