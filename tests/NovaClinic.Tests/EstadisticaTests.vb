Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports Xunit

''' <summary>
''' La estadística (007 frmEstadistica) que frmTabla abre sobre las filas de su rejilla GV.
''' </summary>
Public Class EstadisticaTests

    ' La vista GV de frmTabla: columnas creadas de las de la tabla (PopulateColumns: Name "col" & FieldName).
    Friend Shared Function Vista() As GridView
        Dim dt As New DataTable
        dt.Columns.Add("Paciente")
        dt.Columns.Add("Fecha", GetType(Date))
        dt.Columns.Add("Importe", GetType(Decimal))
        dt.Rows.Add("Ana", #1/10/2026#, 10D)
        dt.Rows.Add("Ana", #2/5/2026#, 20D)
        dt.Rows.Add("Luis", #4/1/2026#, 5D)
        dt.Rows.Add("Luis", #5/1/2026#, 7D)
        Dim GC As New GridControl
        GC.MainView = New GridView With {.Name = "GV"}
        GC.DataSource = dt
        Return CType(GC.MainView, GridView)
    End Function

    ' Lo que muestra la rejilla dinámica: títulos y filas.
    Friend Shared Function Titulos(ByVal PV As PivotGridControl) As String()
        Return PV.Controls.OfType(Of DataGridView).First.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray
    End Function

    Friend Shared Function Fila(ByVal PV As PivotGridControl, ByVal i As Integer) As String()
        Return PV.Controls.OfType(Of DataGridView).First.Rows(i).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray
    End Function

    Private Shared Function Control(Of T As Control)(ByVal f As Form, ByVal nombre As String) As T
        Return CType(f.Controls.Find(nombre, True)(0), T)
    End Function

    Friend Shared Sub Pulsar(ByVal f As Form, ByVal boton As String)
        Control(Of Button)(f, boton).PerformClick()
        Entorno.Esperar(100)
    End Sub

    ' Como el clic del usuario en una opción del menú (en Mono, PerformClick no lanza ItemClicked).
    Friend Shared Sub Elegir(ByVal menu As ToolStrip, ByVal opcion As String)
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(menu, {New ToolStripItemClickedEventArgs(menu.Items(opcion))})
    End Sub

    Private Shared Function Ficheros(ByVal carpeta As String) As Integer
        Dim ruta = IO.Path.Combine(Entorno.Carpeta, "RECURSOS", carpeta)
        Return If(IO.Directory.Exists(ruta), IO.Directory.GetFiles(ruta).Length, 0)
    End Function

    <Fact>
    Public Sub VistaSobreLasFilasConResumenFechasGraficoExportacionYDiseño()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.OK)
        IO.Directory.CreateDirectory(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "TMP"))
        IO.Directory.CreateDirectory(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "XLS"))
        Call New NEGGeneralAdvGrid.SQL().EjecutarSQL("DELETE FROM CfgEstDiseño WHERE idConsulta = 9201", 0)
        Using f As New PREEstadistica.frmEstadistica(9201, 1, "frmPrueba", Vista())
            f.Show()
            Entorno.Esperar()
            Dim PV = Control(Of PivotGridControl)(f, "PV")
            Dim grafico = Control(Of DevExpress.XtraCharts.ChartControl)(f, "chartControl1")
            Assert.Equal(3, PV.Fields.Count)

            ' Pacientes en filas, importe en datos: suma por paciente y total.
            PV.Fields("Paciente").Area = PivotArea.RowArea
            PV.Fields("Importe").Area = PivotArea.DataArea
            Assert.True(Control(Of ComboBox)(f, "cmbTipoSumatorio").Visible)
            Assert.Equal({"Ana", "30"}, Fila(PV, 0))
            Assert.Equal({"Luis", "12"}, Fila(PV, 1))
            Assert.Equal({"Total general", "42"}, Fila(PV, 2))

            ' Fechas en columnas agrupadas por trimestre.
            PV.Fields("Fecha").Area = PivotArea.ColumnArea
            Control(Of ComboBox)(f, "cmbAgrupFecha").SelectedValue = CInt(PivotGroupInterval.DateQuarter)
            Assert.Equal({"Paciente", "Qtr 1", "Qtr 2", "Total general"}, Titulos(PV))
            Assert.Equal("Fecha (Trimestre)", PV.Fields("Fecha").Caption)

            ' Barras 3D con etiquetas.
            Control(Of ComboBox)(f, "cmbTipoDiagrama").SelectedValue = CInt(DevExpress.XtraCharts.ViewType.Bar3D)
            Control(Of CheckBox)(f, "chkVerEtiquetas").Checked = True
            Assert.True(CType(grafico.Diagram, DevExpress.XtraCharts.Diagram3D).RuntimeRotation)
            Assert.True(grafico.SeriesTemplate.Label.Visible)

            ' Se guarda el diseño con 016 y queda en el menú de cargar.
            Entorno.Cuando(Function(d) TypeOf d Is PREHerramientaDiseñoEstadistica.frmDiseñosEstadistica,
                Sub(d)
                    Pulsar(d, "TBtnNuevo")
                    d.Controls.Find("txtNombreDiseño", True)(0).Text = "Trimestres"
                    Pulsar(d, "btnAceptar")
                    Pulsar(d, "TBtnAceptar")
                End Sub)
            Control(Of Button)(f, "TBtnGuardarDiseño").PerformClick()
            Assert.Equal("Trimestres", f.CMTBtnCargarDiseño.Items(0).Text)

            ' Media en lugar de suma, con dos decimales.
            Control(Of ComboBox)(f, "cmbTipoSumatorio").SelectedValue = CInt(PivotSummaryType.Average)
            Assert.Equal({"Ana", "15,00", "", "15,00"}, Fila(PV, 0))

            ' Exportar los datos a Excel y el gráfico a imagen (Exif y Gif).
            Dim xls = Ficheros("XLS"), exif = Ficheros("EXIF"), gif = Ficheros("GIF")
            Elegir(f.CMTbtnImprimirCuadricula, "EXCELTStripMItem")
            Dim imagen = CType(f.CMTbtnImprimirCuadricula.Items("IMAGENGrafico"), ToolStripMenuItem)
            imagen.DropDownItems("EXITTStripMItem").PerformClick()
            imagen.DropDownItems("GIFTStripMItem").PerformClick()
            Assert.Equal({xls + 1, exif + 1, gif + 1}, {Ficheros("XLS"), Ficheros("EXIF"), Ficheros("GIF")})

            ' Se deshace todo y se carga el diseño guardado.
            PV.Fields("Importe").Area = PivotArea.FilterArea
            Control(Of ComboBox)(f, "cmbTipoDiagrama").SelectedValue = CInt(DevExpress.XtraCharts.ViewType.Line)
            Control(Of CheckBox)(f, "chkVerEtiquetas").Checked = False
            Elegir(f.CMTBtnCargarDiseño, f.CMTBtnCargarDiseño.Items(0).Name)
            Entorno.Esperar()
            Assert.Equal(PivotArea.DataArea, PV.Fields("Importe").Area)
            Assert.Equal(3, PV.Fields.Count)
            Assert.Equal({"Total general", "30,00", "12,00", "42,00"}, Fila(PV, 2))
            Assert.Equal(CInt(DevExpress.XtraCharts.ViewType.Bar3D), Control(Of ComboBox)(f, "cmbTipoDiagrama").SelectedValue)
            Assert.True(grafico.SeriesTemplate.Label.Visible)
        End Using
    End Sub

    ' Con dos campos en datos, el elegido vuelve a filas y luego se cambia el tipo de resumen: ningún
    ' campo queda elegido, así que el otro sigue sumando (antes: NullReferenceException).
    <Fact>
    Public Sub CambiarElResumenTrasSacarDeDatosElCampoElegido()
        Entorno.Preparar()
        Using f As New PREEstadistica.frmEstadistica(9201, 1, "frmPrueba", Vista())
            f.Show()
            Entorno.Esperar()
            Dim PV = Control(Of PivotGridControl)(f, "PV")
            PV.Fields("Importe").Area = PivotArea.DataArea
            PV.Fields("Paciente").Area = PivotArea.DataArea
            PV.Fields("Paciente").Area = PivotArea.RowArea
            Control(Of ComboBox)(f, "cmbTipoSumatorio").SelectedValue = CInt(PivotSummaryType.Average)
            Assert.Equal(PivotSummaryType.Sum, PV.Fields("Importe").SummaryType)
            Assert.Equal({"Ana", "30"}, Fila(PV, 0))
        End Using
    End Sub

End Class
