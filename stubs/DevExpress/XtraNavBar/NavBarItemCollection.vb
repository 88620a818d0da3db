' Stand-in for DevExpress.XtraNavBar.NavBarItemCollection: the items of a NavBarControl.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraNavBar
    Public Class NavBarItemCollection
        Inherits Collection(Of NavBarItem)

        Public Overloads Function Add(ByVal item As NavBarItem) As NavBarItem
            MyBase.Add(item)
            Return item
        End Function
    End Class
End Namespace
