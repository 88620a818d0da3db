' Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer: it shows the report's name and the data
' handed to the report (one tab per table, subreports too) and prints it as the report document does.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl
        Private ReadOnly titulo As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft, .Font = New Font("Tahoma", 10, FontStyle.Bold)}
        Private ReadOnly hojas As New TabControl With {.Dock = DockStyle.Fill}
        Private _reportSource As Object

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property EnableDrillDown As Boolean
        Public Property SelectionFormula As String = ""
        Public Property ShowCloseButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ViewTimeSelectionFormula As String = ""

        Public Sub New()
            Controls.Add(hojas)
            Controls.Add(titulo)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                hojas.TabPages.Clear()
                ' Unlike Crystal, which also loads a report from a file path given as a string,
                ' anything but a ReportDocument leaves the viewer blank.
                Dim informe As ReportDocument = TryCast(value, ReportDocument)
                If informe Is Nothing Then
                    titulo.Text = ""
                    Return
                End If
                titulo.Text = informe.Titulo
                Mostrar(informe, informe.Titulo)
                For Each s As ReportDocument In informe.Subreports.Todos
                    Mostrar(s, s.FileName)
                Next
            End Set
        End Property

        Private Sub Mostrar(ByVal informe As ReportDocument, ByVal nombre As String)
            For Each t As DataTable In informe.Tablas()
                Dim hoja As New TabPage(nombre)
                hoja.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = t})
                hojas.TabPages.Add(hoja)
            Next
        End Sub

        Public Sub PrintReport()
            Dim informe As ReportDocument = TryCast(_reportSource, ReportDocument)
            If informe Is Nothing Then Return
            Using dialogo As New PrintDialog With {.Document = informe.Impresion(), .UseEXDialog = True}
                If dialogo.ShowDialog() = DialogResult.OK Then dialogo.Document.Print()
            End Using
        End Sub
    End Class
End Namespace
