' Stand-in for the Krypton button values: Text is the button's own Text, Image is drawn left of it.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class ButtonValues
        Private ReadOnly boton As Control

        Public Sub New(ByVal propietario As Control)
            boton = propietario
        End Sub

        Public Property Text As String
            Get
                Return boton.Text
            End Get
            Set(ByVal value As String)
                boton.Text = value
            End Set
        End Property

        Public Property ExtraText As String = ""
        Public Property Image As Image
        Public ReadOnly Property ImageStates As New ButtonImageStates
    End Class
End Namespace
