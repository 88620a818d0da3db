' Stand-in for Excel.Range; the program only declares fields of this type.
Namespace Microsoft.Office.Interop.Excel
    Public Class Range
    End Class
End Namespace
