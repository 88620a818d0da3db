' Stand-in for DevExpress.XtraNavBar.NavBarGroup: a header button that shows or hides its link buttons.
Namespace DevExpress.XtraNavBar
    Public Class NavBarGroup
        Inherits NavElement

        Friend ReadOnly Panel As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoSize = True, .Margin = New Padding(0)}
        Private WithEvents btnCabecera As New Button With {.FlatStyle = FlatStyle.Flat, .Font = New Font(Control.DefaultFont, FontStyle.Bold), .Margin = New Padding(1)}
        Private mExpanded As Boolean = True
        Private mVisible As Boolean = True
        Friend NavBar As NavBarControl

        Public ReadOnly Property ItemLinks As NavLinkCollection

        Public Sub New(ByVal caption As String)
            ItemLinks = New NavLinkCollection(Me)
            Panel.Controls.Add(btnCabecera)
            Me.Caption = caption
        End Sub

        Public Overrides Property Caption As String
            Get
                Return btnCabecera.Text
            End Get
            Set(ByVal value As String)
                btnCabecera.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                Panel.Visible = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(ByVal value As Boolean)
                mExpanded = value
                For Each link As NavBarItemLink In ItemLinks
                    link.Boton.Visible = value
                Next
            End Set
        End Property

        Friend Sub AjustarAncho()
            If NavBar Is Nothing Then Return
            For Each c As Control In Panel.Controls
                c.Size = New Size(NavBar.AnchoBoton, TextRenderer.MeasureText(c.Text, c.Font, New Size(NavBar.AnchoBoton - 8, 0), TextFormatFlags.WordBreak).Height + 10)
            Next
        End Sub

        Private Sub btnCabecera_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCabecera.Click
            Expanded = Not Expanded
        End Sub
    End Class
End Namespace
