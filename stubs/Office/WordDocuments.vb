' Stand-in for Word.Documents: Add makes a new document from a template and makes it the active one.
Namespace Microsoft.Office.Interop.Word
    Public Class Documents
        Private ReadOnly app As Application

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        Public Function Add(Optional ByVal Template As Object = Nothing, Optional ByVal NewTemplate As Object = Nothing,
                            Optional ByVal DocumentType As Object = Nothing) As Document
            app.Activo = New Document(If(Template, "").ToString)
            app.Refrescar()
            Return app.Activo
        End Function
    End Class
End Namespace
