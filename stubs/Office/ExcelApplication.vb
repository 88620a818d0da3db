' Stand-in for Excel.Application (ProgId "Excel.Application"): it opens workbooks and, made visible, shows
' the cells of the last one opened in a window.
Namespace Microsoft.Office.Interop.Excel
    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Private ventana As Form
        Public ReadOnly Property Workbooks As New Workbooks

        Public Property Visible As Boolean
            Get
                Return ventana IsNot Nothing AndAlso ventana.Visible
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso ventana Is Nothing AndAlso Workbooks.Ultimo IsNot Nothing Then
                    Dim libro As Workbook = Workbooks.Ultimo
                    Dim hoja As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
                    Dim columnas As Integer = If(libro.Filas.Count = 0, 0, libro.Filas.Max(Function(f) f.Length))
                    For c As Integer = 1 To columnas
                        ' Every column past the 26th is headed Z here, where Excel heads them AA,
                        ' AB and so on.
                        hoja.Columns.Add("C" & c, ChrW(64 + Math.Min(c, 26)))
                    Next
                    For Each f As String() In libro.Filas
                        hoja.Rows.Add(f)
                    Next
                    ventana = New Form With {.Text = libro.Nombre & " - Excel", .Width = 800, .Height = 500}
                    ventana.Controls.Add(hoja)
                End If
                If ventana IsNot Nothing Then ventana.Visible = value
            End Set
        End Property
    End Class
End Namespace
