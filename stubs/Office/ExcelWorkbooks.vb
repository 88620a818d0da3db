' Stand-in for Excel.Workbooks: Open reads a workbook file.
Namespace Microsoft.Office.Interop.Excel
    Public Class Workbooks
        Friend Property Ultimo As Workbook

        Public Function Open(ByVal Filename As String) As Workbook
            Ultimo = New Workbook(Filename)
            Return Ultimo
        End Function
    End Class
End Namespace
