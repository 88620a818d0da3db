' Stand-in for DevExpress.XtraNavBar.NavLinkCollection: the links of a group.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraNavBar
    Public Class NavLinkCollection
        Inherits Collection(Of NavBarItemLink)
        Private ReadOnly mGrupo As NavBarGroup

        Friend Sub New(ByVal grupo As NavBarGroup)
            mGrupo = grupo
        End Sub

        Public Overloads Function Add(ByVal item As NavBarItem) As NavBarItemLink
            Dim link As New NavBarItemLink(item, mGrupo)
            Add(link)
            mGrupo.Panel.Controls.Add(link.Boton)
            mGrupo.AjustarAncho()
            Return link
        End Function

        Protected Overrides Sub ClearItems()
            For Each link As NavBarItemLink In Me
                mGrupo.Panel.Controls.Remove(link.Boton)
            Next
            MyBase.ClearItems()
        End Sub
    End Class
End Namespace
