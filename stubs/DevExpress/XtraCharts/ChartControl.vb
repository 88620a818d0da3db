' Stand-in for DevExpress.XtraCharts.ChartControl: draws the series of its DataSource (a pivot grid or a
' table; one series per value of SeriesDataMember) as bars, lines, points, areas or pies, with value labels
' and a legend, and exports the picture.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace DevExpress.XtraCharts
    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' A fixed palette is used; PaletteName and AppearanceName are stored but never read by
        ''' this class, whereas DevExpress colours the chart by them.
        ''' </summary>
        Private Shared ReadOnly Paleta As Color() = {Color.FromArgb(102, 153, 204), Color.FromArgb(255, 153, 102), Color.FromArgb(153, 204, 102),
            Color.FromArgb(204, 102, 153), Color.FromArgb(255, 204, 102), Color.FromArgb(102, 204, 204), Color.FromArgb(153, 102, 204), Color.FromArgb(204, 153, 102)}
        Private mDataSource As Object
        Private mSeriesDataMember As String = ""
        Private ReadOnly mDiagrama As New Diagram
        Private ReadOnly mDiagrama3D As New Diagram3D

        Public ReadOnly Property SeriesTemplate As SeriesBase
        Public Property AppearanceName As String = ""
        Public Property PaletteName As String = ""
        Public Property RuntimeHitTesting As Boolean
        ''' <summary>
        ''' SeriesSerializable is never drawn; only the series built from DataSource through
        ''' SeriesTemplate appear, whereas DevExpress also draws series declared here.
        ''' </summary>
        Public Property SeriesSerializable As Series()

        Public Sub New()
            SeriesTemplate = New SeriesBase(Me)
            DoubleBuffered = True
            BackColor = Color.White
            ResizeRedraw = True
        End Sub

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                If TypeOf mDataSource Is XtraPivotGrid.PivotGridControl Then RemoveHandler CType(mDataSource, XtraPivotGrid.PivotGridControl).Cambiado, AddressOf Origen_Cambiado
                mDataSource = value
                If TypeOf value Is XtraPivotGrid.PivotGridControl Then AddHandler CType(value, XtraPivotGrid.PivotGridControl).Cambiado, AddressOf Origen_Cambiado
                Invalidate()
            End Set
        End Property

        Public Property SeriesDataMember As String
            Get
                Return mSeriesDataMember
            End Get
            Set(ByVal value As String)
                mSeriesDataMember = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Diagram As Diagram
            Get
                ' 3D view types get a separate Diagram3D object, but the drawing code below reads
                ' neither diagram, so their settings change nothing on screen, unlike DevExpress.
                Return If(TipoVista().ToString.Contains("3D"), mDiagrama3D, mDiagrama)
            End Get
        End Property

        Private Function TipoVista() As ViewType
            Return SeriesTemplate.View.Tipo
        End Function

        Private Sub Origen_Cambiado(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub

        ' Series name -> (argument, value) in order, and the arguments in order.
        Private Function Datos(ByRef argumentos As List(Of String)) As Dictionary(Of String, List(Of KeyValuePair(Of String, Double)))
            Dim series As New Dictionary(Of String, List(Of KeyValuePair(Of String, Double)))
            argumentos = New List(Of String)
            ' Only a pivot grid or a DataTable yields data; other sources such as lists or a
            ' DataSet draw nothing, unlike DevExpress, which binds to any list source.
            Dim tabla As DataTable = If(TypeOf mDataSource Is XtraPivotGrid.PivotGridControl, CType(mDataSource, XtraPivotGrid.PivotGridControl).Grafico, TryCast(mDataSource, DataTable))
            If tabla Is Nothing OrElse SeriesTemplate.ValueDataMembers.Count = 0 Then Return series
            Dim miembro As String = SeriesTemplate.ValueDataMembers(0)
            For Each fila As DataRow In tabla.Rows
                If IsDBNull(fila(miembro)) Then Continue For
                Dim nombre As String = If(mSeriesDataMember <> "" AndAlso tabla.Columns.Contains(mSeriesDataMember), fila(mSeriesDataMember).ToString, miembro)
                Dim argumento As String = If(tabla.Columns.Contains(SeriesTemplate.ArgumentDataMember), fila(SeriesTemplate.ArgumentDataMember).ToString, "")
                If Not series.ContainsKey(nombre) Then series(nombre) = New List(Of KeyValuePair(Of String, Double))
                series(nombre).Add(New KeyValuePair(Of String, Double)(argumento, CDbl(fila(miembro))))
                If Not argumentos.Contains(argumento) Then argumentos.Add(argumento)
            Next
            Return series
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dibujar(e.Graphics, ClientRectangle)
        End Sub

        Private Sub Dibujar(ByVal g As Graphics, ByVal zona As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.Clear(BackColor)
            Dim argumentos As List(Of String) = Nothing
            Dim series As Dictionary(Of String, List(Of KeyValuePair(Of String, Double))) = Datos(argumentos)
            ' Nothing is drawn in an area under 200 by 100 pixels, where DevExpress still draws a
            ' scaled-down chart.
            If series.Count = 0 OrElse zona.Width < 200 OrElse zona.Height < 100 Then Return
            Dim nombres As List(Of String) = series.Keys.ToList
            Dim tipo As ViewType = TipoVista()
            Dim etiquetas As Boolean = SeriesTemplate.Label.Visible
            ' 3D view types are drawn flat, like their 2D counterparts, unlike DevExpress, which
            ' renders them in 3D.
            Dim esTarta As Boolean = tipo = ViewType.Pie OrElse tipo = ViewType.Doughnut OrElse tipo = ViewType.Pie3D OrElse tipo = ViewType.Doughnut3D
            Dim leyenda As List(Of String) = If(esTarta, argumentos, nombres)
            Using fuente As New Font("Tahoma", 8)
                Dim xLeyenda As Integer = zona.Right - 150
                For i As Integer = 0 To leyenda.Count - 1
                    Using pincel As New SolidBrush(Paleta(i Mod Paleta.Length))
                        g.FillRectangle(pincel, xLeyenda, zona.Top + 10 + i * 16, 10, 10)
                    End Using
                    g.DrawString(leyenda(i), fuente, Brushes.Black, xLeyenda + 14, zona.Top + 8 + i * 16)
                Next
                Dim area As New Rectangle(zona.Left + 60, zona.Top + 15, zona.Width - 230, zona.Height - 55)
                Dim valor = Function(s As String, arg As String) As Double
                                Return series(s).Where(Function(p) p.Key = arg).Sum(Function(p) p.Value)
                            End Function
                If esTarta Then
                    Dim ancho As Integer = Math.Max(40, Math.Min(area.Width \ nombres.Count, area.Height))
                    For s As Integer = 0 To nombres.Count - 1
                        Dim circulo As New Rectangle(area.Left + s * ancho + 5, area.Top + 5, ancho - 10, ancho - 10)
                        Dim total As Double = argumentos.Sum(Function(a) Math.Abs(valor(nombres(s), a)))
                        Dim inicio As Single = -90
                        For a As Integer = 0 To argumentos.Count - 1
                            If total = 0 Then Exit For
                            Dim v As Double = Math.Abs(valor(nombres(s), argumentos(a)))
                            Dim barrido As Single = CSng(v / total * 360)
                            Using pincel As New SolidBrush(Paleta(a Mod Paleta.Length))
                                g.FillPie(pincel, circulo, inicio, barrido)
                            End Using
                            g.DrawPie(Pens.White, circulo, inicio, barrido)
                            If etiquetas AndAlso v > 0 Then
                                Dim medio As Double = (inicio + barrido / 2) * Math.PI / 180
                                g.DrawString(v.ToString("#,##0.##"), fuente, Brushes.Black, CSng(circulo.X + circulo.Width / 2 + Math.Cos(medio) * circulo.Width / 3) - 10, CSng(circulo.Y + circulo.Height / 2 + Math.Sin(medio) * circulo.Height / 3) - 6)
                            End If
                            inicio += barrido
                        Next
                        If tipo = ViewType.Doughnut OrElse tipo = ViewType.Doughnut3D Then
                            Dim centro As Rectangle = circulo
                            centro.Inflate(-circulo.Width \ 4, -circulo.Height \ 4)
                            g.FillEllipse(Brushes.White, centro)
                        End If
                        g.DrawString(nombres(s), fuente, Brushes.Black, circulo.Left, circulo.Bottom + 2)
                    Next
                    Return
                End If
                Dim apilado As Boolean = tipo = ViewType.StackedBar OrElse tipo = ViewType.FullStackedBar OrElse tipo = ViewType.StackedBar3D OrElse tipo = ViewType.StackedArea
                Dim porcentaje As Boolean = tipo = ViewType.FullStackedBar
                Dim dato = Function(s As String, arg As String) As Double
                               Dim v As Double = valor(s, arg)
                               If Not porcentaje Then Return v
                               Dim t As Double = nombres.Sum(Function(n) Math.Abs(valor(n, arg)))
                               Return If(t = 0, 0, v / t * 100)
                           End Function
                Dim maximo As Double = 0, minimo As Double = 0
                For Each arg As String In argumentos
                    If apilado Then
                        maximo = Math.Max(maximo, nombres.Sum(Function(n) Math.Max(0, dato(n, arg))))
                        minimo = Math.Min(minimo, nombres.Sum(Function(n) Math.Min(0, dato(n, arg))))
                    Else
                        maximo = Math.Max(maximo, nombres.Max(Function(n) dato(n, arg)))
                        minimo = Math.Min(minimo, nombres.Min(Function(n) dato(n, arg)))
                    End If
                Next
                If maximo = minimo Then maximo = minimo + 1
                Dim y = Function(v As Double) CSng(area.Bottom - (v - minimo) / (maximo - minimo) * area.Height)
                For i As Integer = 0 To 5
                    Dim v As Double = minimo + (maximo - minimo) * i / 5
                    g.DrawLine(Pens.Gainsboro, area.Left, y(v), area.Right, y(v))
                    g.DrawString(v.ToString("#,##0.##"), fuente, Brushes.Black, zona.Left + 2, y(v) - 6)
                Next
                g.DrawLine(Pens.Gray, area.Left, area.Top, area.Left, area.Bottom)
                g.DrawLine(Pens.Gray, area.Left, y(0), area.Right, y(0))
                Dim hueco As Single = CSng(area.Width / Math.Max(1, argumentos.Count))
                For a As Integer = 0 To argumentos.Count - 1
                    g.DrawString(argumentos(a), fuente, Brushes.Black, New RectangleF(area.Left + a * hueco, area.Bottom + 3, hueco, 30), New StringFormat With {.Alignment = StringAlignment.Center})
                Next
                Dim esBarra As Boolean = tipo = ViewType.Bar OrElse tipo = ViewType.Bar3D OrElse tipo = ViewType.StackedBar OrElse tipo = ViewType.FullStackedBar OrElse tipo = ViewType.StackedBar3D
                Dim base(argumentos.Count - 1) As Double
                For s As Integer = 0 To nombres.Count - 1
                    Dim color As Color = Paleta(s Mod Paleta.Length)
                    Dim puntos As New List(Of PointF)
                    For a As Integer = 0 To argumentos.Count - 1
                        Dim v As Double = dato(nombres(s), argumentos(a))
                        Dim desde As Double = If(apilado, base(a), 0)
                        Dim hasta As Double = desde + v
                        If apilado Then base(a) = hasta
                        Dim x As Single = area.Left + a * hueco + hueco / 2
                        If esBarra Then
                            Dim ancho As Single = If(apilado, hueco * 0.6F, hueco * 0.8F / nombres.Count)
                            Dim izquierda As Single = If(apilado, x - ancho / 2, area.Left + a * hueco + hueco * 0.1F + s * ancho)
                            Using pincel As New SolidBrush(color)
                                g.FillRectangle(pincel, izquierda, Math.Min(y(desde), y(hasta)), ancho, Math.Abs(y(desde) - y(hasta)))
                            End Using
                            x = izquierda + ancho / 2
                        End If
                        puntos.Add(New PointF(x, y(hasta)))
                        If etiquetas Then g.DrawString(v.ToString("#,##0.##"), fuente, Brushes.Black, x - 10, y(hasta) - 14)
                    Next
                    If esBarra Then Continue For
                    If tipo = ViewType.Area OrElse tipo = ViewType.StackedArea OrElse tipo = ViewType.Area3D Then
                        Dim poligono As New List(Of PointF)(puntos)
                        poligono.Add(New PointF(puntos.Last.X, y(0)))
                        poligono.Add(New PointF(puntos.First.X, y(0)))
                        Using pincel As New SolidBrush(Color.FromArgb(160, color))
                            g.FillPolygon(pincel, poligono.ToArray)
                        End Using
                    ElseIf tipo <> ViewType.Point AndAlso puntos.Count > 1 Then
                        Using lapiz As New Pen(color, 2)
                            If tipo = ViewType.Spline Then g.DrawCurve(lapiz, puntos.ToArray) Else g.DrawLines(lapiz, puntos.ToArray)
                        End Using
                    End If
                    Using pincel As New SolidBrush(color)
                        For Each p As PointF In puntos
                            g.FillEllipse(pincel, p.X - 4, p.Y - 4, 8, 8)
                        Next
                    End Using
                Next
            End Using
        End Sub

        Private Function Imagen() As Bitmap
            Dim r As New Rectangle(0, 0, If(Width > 200, Width, 800), If(Height > 100, Height, 500))
            Dim bmp As New Bitmap(r.Width, r.Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                Dibujar(g, r)
            End Using
            Return bmp
        End Function

        Public Sub ExportToImage(ByVal ruta As String, ByVal formato As ImageFormat)
            ' If the requested format cannot be saved, the file is emptied and written as PNG
            ' under the same name, unlike DevExpress, which writes the requested format.
            Using bmp As Bitmap = Imagen()
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(ruta)))
                Using fichero As New IO.FileStream(ruta, IO.FileMode.Create)
                    Try
                        bmp.Save(fichero, formato)
                    Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is Runtime.InteropServices.ExternalException
                        fichero.SetLength(0)
                        bmp.Save(fichero, ImageFormat.Png)
                    End Try
                End Using
            End Using
        End Sub

        Public Sub ExportToPdf(ByVal ruta As String)
            Using bmp As Bitmap = Imagen()
                Call New XtraPrinting.Exportador({}, New List(Of String()), bmp).APdf(ruta)
            End Using
        End Sub

        ''' <summary>
        ''' Hands Exportador the plotted data as a three-column table of series, argument and value
        ''' formatted as #,##0.##, rather than the chart picture DevExpress exports.
        ''' </summary>
        Public Sub ExportToXls(ByVal ruta As String)
            Dim argumentos As List(Of String) = Nothing
            Dim filas As New List(Of String())
            For Each s In Datos(argumentos)
                For Each p As KeyValuePair(Of String, Double) In s.Value
                    filas.Add({s.Key, p.Key, p.Value.ToString("#,##0.##")})
                Next
            Next
            Dim titulos As String() = {If(mSeriesDataMember = "", "Series", mSeriesDataMember), SeriesTemplate.ArgumentDataMember, If(SeriesTemplate.ValueDataMembers.Count > 0, SeriesTemplate.ValueDataMembers(0), "")}
            Call New XtraPrinting.Exportador(titulos, filas).AXls(ruta)
        End Sub

        ''' <summary>
        ''' This and EndInit are empty, so each property change asks for a repaint at once, where
        ''' DevExpress defers updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
