' Stand-in for DevExpress.XtraNavBar.NavBarControl: a column of groups, each a header button over its link
' buttons (a link button's Name is its item's Name); clicking a link raises LinkClicked.
Imports System.ComponentModel

Namespace DevExpress.XtraNavBar
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Friend ReadOnly Lista As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}

        Public ReadOnly Property Groups As NavBarGroupCollection
        Public ReadOnly Property Items As New Collections.ObjectModel.Collection(Of NavBarItem)
        Public ReadOnly Property Appearance As New NavBarAppearances
        Public ReadOnly Property OptionsNavPane As New OptionsNavPane
        Public Property ActiveGroup As NavBarGroup
        Public Property ContentButtonHint As Object
        Public Property View As ViewInfo.StandardSkinNavigationPaneViewInfoRegistrator

        Public Event LinkClicked As NavBarLinkEventHandler

        Public Sub New()
            Groups = New NavBarGroupCollection(Me)
            Controls.Add(Lista)
        End Sub

        Friend ReadOnly Property AnchoBoton As Integer
            Get
                Return Math.Max(40, Lista.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 6)
            End Get
        End Property

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            For Each grupo As NavBarGroup In Groups
                grupo.AjustarAncho()
            Next
        End Sub

        Friend Sub LanzarLinkClicked(ByVal link As NavBarItemLink)
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Of all the appearances, only a non-empty Background back colour is applied, once at
            ' EndInit; DevExpress paints with every appearance and follows later changes.
            If Not Appearance.Background.BackColor.IsEmpty Then Lista.BackColor = Appearance.Background.BackColor
        End Sub
    End Class
End Namespace
