' Stand-in for the check-button list of a Krypton KryptonCheckSet.
Imports System.Collections.ObjectModel

Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonCheckButtonCollection
        Inherits Collection(Of KryptonCheckButton)

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As KryptonCheckButton)
            MyBase.InsertItem(index, item)
            item.Conjunto = Me
        End Sub
    End Class
End Namespace
