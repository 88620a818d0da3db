' Stand-in for DevExpress.Utils.AppearanceObject: colours and font of one element of a control.
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils
    Public Class AppearanceObject
        Private mFont As Font
        ''' <summary>
        ''' Unlike DevExpress, setting these never turns the matching Options flag on.
        ''' </summary>
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property GradientMode As LinearGradientMode
        Public ReadOnly Property Options As New AppearanceOptions

        Public Property Font As Font
            Get
                Return If(mFont, Control.DefaultFont)
            End Get
            Set(ByVal value As Font)
                mFont = value
            End Set
        End Property

        Friend ReadOnly Property TieneFuente As Boolean
            Get
                Return mFont IsNot Nothing
            End Get
        End Property
    End Class
End Namespace
