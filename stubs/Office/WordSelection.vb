' Stand-in for Word.Selection: GoTo a bookmark, then TypeText writes there; MoveDown and TypeParagraph
' start a new line. Table selection, Copy and Paste are accepted but tables are not modelled.
Namespace Microsoft.Office.Interop.Word
    Public Class Selection
        Private ReadOnly app As Application
        Public ReadOnly Property Tables As New Tables

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        Public Sub [GoTo](Optional ByVal What As Object = Nothing, Optional ByVal Which As Object = Nothing,
                          Optional ByVal Count As Object = Nothing, Optional ByVal Name As Object = Nothing)
            app.Activo.IrA(If(Name, "").ToString)
        End Sub

        Public Sub TypeText(ByVal Text As String)
            app.Activo.Escribir(Text)
            app.Refrescar()
        End Sub

        Public Sub TypeParagraph()
            TypeText(vbCrLf)
        End Sub

        Public Sub MoveDown(Optional ByVal Unit As Object = Nothing, Optional ByVal Count As Object = Nothing, Optional ByVal Extend As Object = Nothing)
            TypeText(vbCrLf)
        End Sub

        Public Sub Copy()
        End Sub

        Public Sub Paste()
        End Sub
    End Class
End Namespace
