' Stand-in for Excel.Worksheet; the program only declares fields of this type.
Namespace Microsoft.Office.Interop.Excel
    Public Class Worksheet
    End Class
End Namespace
