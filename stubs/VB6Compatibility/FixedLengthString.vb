' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString: a string of a fixed length,
' padded with blanks or cut to fit.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class FixedLengthString
        Private ReadOnly longitud As Integer
        Private texto As String

        Public Sub New(ByVal MaxChars As Integer)
            longitud = MaxChars
            texto = New String(" "c, MaxChars)
        End Sub

        Public Property Value As String
            Get
                Return texto
            End Get
            Set(ByVal value As String)
                texto = If(value, "").PadRight(longitud).Substring(0, longitud)
            End Set
        End Property
    End Class
End Namespace
