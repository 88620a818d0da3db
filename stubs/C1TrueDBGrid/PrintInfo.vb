' Stand-in for C1.Win.C1TrueDBGrid.PrintInfo: page settings and a print preview of the rows the grid shows.
Namespace C1.Win.C1TrueDBGrid
    Public Class PrintInfo
        Private ReadOnly grid As C1TrueDBGrid
        Public Property PageSettings As System.Drawing.Printing.PageSettings

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.grid = grid
        End Sub

        ''' <summary>
        ''' Unlike C1, which previews the formatted grid, this prints the strings from grid.Lineas
        ''' as plain 8-point Courier text, page by page.
        ''' </summary>
        Public Sub PrintPreview()
            Dim lineas As List(Of String) = grid.Lineas()
            Dim siguiente As Integer = 0
            Dim documento As New System.Drawing.Printing.PrintDocument
            If PageSettings IsNot Nothing Then documento.DefaultPageSettings = PageSettings
            AddHandler documento.BeginPrint, Sub() siguiente = 0
            AddHandler documento.PrintPage,
                Sub(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
                    Using fuente As New Font("Courier New", 8)
                        Dim y As Single = e.MarginBounds.Top
                        Do While siguiente < lineas.Count AndAlso y + fuente.Height <= e.MarginBounds.Bottom
                            e.Graphics.DrawString(lineas(siguiente), fuente, Brushes.Black, e.MarginBounds.Left, y)
                            y += fuente.Height
                            siguiente += 1
                        Loop
                    End Using
                    e.HasMorePages = siguiente < lineas.Count
                End Sub
            Using vista As New PrintPreviewDialog
                vista.Document = documento
                vista.ShowDialog()
            End Using
        End Sub
    End Class
End Namespace
