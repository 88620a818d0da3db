' Stand-in for Word.Table: selecting it is accepted (tables are not modelled).
Namespace Microsoft.Office.Interop.Word
    Public Class Table
        Public Sub [Select]()
        End Sub
    End Class
End Namespace
