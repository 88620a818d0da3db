' Stand-in for Word.ApplicationClass, the creatable class behind Word.Application.
Namespace Microsoft.Office.Interop.Word
    Public Class ApplicationClass
        Inherits Application
    End Class
End Namespace
