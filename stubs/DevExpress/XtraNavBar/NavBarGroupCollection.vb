' Stand-in for DevExpress.XtraNavBar.NavBarGroupCollection: the groups of a NavBarControl; Item(String) finds a
' group by Name.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraNavBar
    Public Class NavBarGroupCollection
        Inherits Collection(Of NavBarGroup)
        Private ReadOnly mNavBar As NavBarControl

        Friend Sub New(ByVal navBar As NavBarControl)
            mNavBar = navBar
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As NavBarGroup
            Get
                Return Me.FirstOrDefault(Function(g) g.Name = name)
            End Get
        End Property

        Public Overloads Function Add(ByVal group As NavBarGroup) As NavBarGroup
            MyBase.Add(group)
            Return group
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As NavBarGroup)
            MyBase.InsertItem(index, item)
            item.NavBar = mNavBar
            mNavBar.Lista.Controls.Add(item.Panel)
            mNavBar.Lista.Controls.SetChildIndex(item.Panel, index)
            item.AjustarAncho()
        End Sub

        Protected Overrides Sub ClearItems()
            mNavBar.Lista.Controls.Clear()
            MyBase.ClearItems()
        End Sub
    End Class
End Namespace
