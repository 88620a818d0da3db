' Stand-in for DevExpress.XtraNavBar.NavBarItemLink: an item shown in a group, as a button named like the item.
Namespace DevExpress.XtraNavBar
    Public Class NavBarItemLink
        Friend WithEvents Boton As New Button With {.FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft, .Margin = New Padding(1)}
        Public ReadOnly Property Item As NavBarItem
        Public ReadOnly Property Group As NavBarGroup

        Friend Sub New(ByVal item As NavBarItem, ByVal group As NavBarGroup)
            Me.Item = item
            Me.Group = group
            Boton.Name = item.Name
            Boton.Text = item.Caption
            Boton.FlatAppearance.BorderSize = 0
            Boton.Visible = group.Expanded
        End Sub

        Public ReadOnly Property ItemName As String
            Get
                Return Item.Name
            End Get
        End Property

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property

        ' Clicks the link as the user does (also when the NavBar is not on screen).
        Public Sub PerformClick()
            If Group.NavBar IsNot Nothing Then Group.NavBar.LanzarLinkClicked(Me)
        End Sub

        Private Sub Boton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Boton.Click
            PerformClick()
        End Sub
    End Class
End Namespace
