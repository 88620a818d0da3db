' Stand-in for CrystalDecisions.CrystalReports.Engine.ReportDocument: it keeps the report file name and
' the data handed to it (and to its subreports), and prints that data as a plain listing headed by the
' report name.
Imports System.Drawing.Printing

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Implements IDisposable
        Public Property FileName As String = ""
        Public ReadOnly Property Subreports As New Subreports
        Friend Property Datos As Object

        Public Sub SetDataSource(ByVal dataSource As Object)
            Datos = dataSource
        End Sub

        Friend ReadOnly Property Titulo As String
            Get
                Return IO.Path.GetFileNameWithoutExtension(FileName.Replace("\", "/"))
            End Get
        End Property

        ' The tables handed to the report: a DataTable, or every table of a DataSet.
        Friend Function Tablas() As List(Of DataTable)
            Dim lista As New List(Of DataTable)
            If TypeOf Datos Is DataTable Then lista.Add(CType(Datos, DataTable))
            If TypeOf Datos Is DataSet Then lista.AddRange(CType(Datos, DataSet).Tables.Cast(Of DataTable))
            Return lista
        End Function

        Friend Function Lineas() As List(Of String)
            Dim salida As New List(Of String) From {Titulo, ""}
            Dim todas As New List(Of DataTable)(Tablas())
            For Each s As ReportDocument In Subreports.Todos
                todas.AddRange(s.Tablas())
            Next
            For Each t As DataTable In todas
                salida.Add(String.Join(" | ", t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In t.Rows
                    salida.Add(String.Join(" | ", r.ItemArray.Select(Function(v) v.ToString)))
                Next
                salida.Add("")
            Next
            Return salida
        End Function

        Friend Function Impresion() As PrintDocument
            Dim lineas As List(Of String) = Me.Lineas()
            Dim siguiente As Integer = 0
            Dim documento As New PrintDocument With {.DocumentName = Titulo}
            AddHandler documento.BeginPrint, Sub() siguiente = 0
            AddHandler documento.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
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
            Return documento
        End Function

        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim documento As PrintDocument = Impresion()
            documento.PrintController = New StandardPrintController    ' straight to the printer, with no progress window
            documento.PrinterSettings.Copies = CShort(nCopies)
            documento.PrinterSettings.Collate = collated
            documento.Print()
        End Sub

        ' Closes the report: the data handed to it and to its subreports is let go.
        Public Sub Close()
            Datos = Nothing
            For Each s As ReportDocument In Subreports.Todos
                s.Close()
            Next
        End Sub

        ' Releases the report: it is closed.
        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class
End Namespace
