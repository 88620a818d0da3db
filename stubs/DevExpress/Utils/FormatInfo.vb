' Stand-in for DevExpress.Utils.FormatInfo: how a value is shown (DisplayFormat, CellFormat, ...).
Namespace DevExpress.Utils
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Private mFormatString As String = ""
        Friend AlCambiar As Action      ' a pivot shows its cells again when a field's format changes

        Public Property FormatString As String
            Get
                Return mFormatString
            End Get
            Set(ByVal value As String)
                mFormatString = value
                If AlCambiar IsNot Nothing Then AlCambiar()
            End Set
        End Property

        ''' <summary>
        ''' FormatType is never read: FormatString applies even with FormatType None, where
        ''' DevExpress ignores it.
        ''' </summary>
        Friend Function Formatear(ByVal valor As Object) As String
            If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
            Dim formato As String = FormatString
            If formato = "" AndAlso TypeOf valor Is Date Then formato = "d"
            If formato <> "" AndAlso TypeOf valor Is IFormattable Then
                If formato.Contains("{") Then Return String.Format(formato, valor)
                Return CType(valor, IFormattable).ToString(formato, Nothing)
            End If
            Return valor.ToString
        End Function
    End Class
End Namespace
