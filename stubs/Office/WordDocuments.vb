' Stand-in for Word.Documents: Add makes a new document from a template, Open opens a document file; either
' becomes the active one.
Namespace Microsoft.Office.Interop.Word
    Public Class Documents
        Private ReadOnly app As Application

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        Public Function Add(Optional ByVal Template As Object = Nothing, Optional ByVal NewTemplate As Object = Nothing,
                            Optional ByVal DocumentType As Object = Nothing) As Document
            app.Activo = New Document(app, If(Template, "").ToString)
            app.Refrescar()
            Return app.Activo
        End Function

        Public Function Open(ByVal FileName As Object, Optional ByVal ConfirmConversions As Object = Nothing,
                             Optional ByVal [ReadOnly] As Object = Nothing) As Document
            app.Activo = New Document(app, FileName.ToString, True)
            app.Refrescar()
            Return app.Activo
        End Function
    End Class
End Namespace
