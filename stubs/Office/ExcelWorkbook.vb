' Stand-in for Excel.Workbook: the rows of a tab-separated file (what the grids export for Excel).
Namespace Microsoft.Office.Interop.Excel
    Public Class Workbook
        Friend ReadOnly Nombre As String
        Friend ReadOnly Filas As New List(Of String())

        Friend Sub New(ByVal ruta As String)
            Nombre = IO.Path.GetFileName(ruta.Replace("\", "/"))
            For Each linea As String In IO.File.ReadAllLines(ruta)
                Filas.Add(linea.Split(ControlChars.Tab))
            Next
        End Sub
    End Class
End Namespace
