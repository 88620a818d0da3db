Imports System.Windows.Forms
Imports PREEjecutarAccionAdvGrid
Imports Xunit

''' <summary>
''' Facturación (B1-B4, B7, B8): las pantallas de acción y fichas del grupo Facturación como las abre el menú, sobre
''' entidades, conceptos y facturas que crea cada prueba (ids 1790..1799).
''' </summary>
Public Class FacturacionTests

    Private Shared Sub Ejecutar(ByVal ParamArray ordenes() As String)
        Entorno.Preparar()
        For Each orden In ordenes
            Datos.EjecutarSQL(orden)
        Next
    End Sub

    ' Dos entidades de prueba: la 1790 con dos conceptos pactados, la 1791 sin ninguno.
    Private Shared Sub Entidades()
        Ejecutar("DELETE FROM RlEntCnt WHERE idEntFacturable IN (1790, 1791)",
                 "DELETE FROM EntFacturable WHERE idEntFacturable IN (1790, 1791)",
                 "INSERT INTO EntFacturable (idEntFacturable, RazonSocial, Contacto) VALUES (1790, 'ENTIDAD ORIGEN PRUEBA', ''), (1791, 'ENTIDAD DESTINO PRUEBA', '')",
                 "INSERT INTO RlEntCnt (idRlEntCnt, idEntFacturable, idCntFacturable, Concepto, Precio, NumSesiones) VALUES (1790, 1790, 1700, 'Consulta médica', 40, 1), (1791, 1790, 1701, 'Sesión de fisioterapia', 20, 1)")
    End Sub

    ' Como MenuMDI.CrearEnsambladoEAExterna: la clase de DLLEXTERNAS, NombreForm, usuario, entrada de menú y ventana hija del MDI.
    Private Shared Function AbrirAccion(ByVal mdi As Form, ByVal nombreCompleto As String, ByVal idCfgCampo As Integer) As frmEjecutarAccionAdvGrid
        Dim dll = IO.Path.Combine(Entorno.Carpeta, "DLLEXTERNAS", nombreCompleto.Split("."c)(0) & ".dll")
        Dim formu = CType(Activator.CreateInstance(Reflection.Assembly.LoadFrom(dll).GetType(nombreCompleto)), frmEjecutarAccionAdvGrid)
        formu.NombreForm = nombreCompleto.Split("."c)(1)
        formu.idUsuario = 1
        formu.idCfgCampo = idCfgCampo
        Call New NEGGeneral.General().AbrirVentana(formu, mdi, 0)
        Entorno.Esperar()
        Return formu
    End Function

    Private Shared Function NuevoMdi() As Form
        Dim mdi As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1200, 850)}
        mdi.Show()
        Return mdi
    End Function

    ' En el selector (019 frmBuscar) que se abra, doble clic en la fila cuyo id (columna 0) es el dado.
    Private Shared Sub ElegirEnBuscar(ByVal id As Integer)
        Entorno.Cuando(Function(f) TypeOf f Is PREHerramientaBuscarAG.frmBuscar,
                       Sub(f)
                           Dim b = CType(f, PREHerramientaBuscarAG.frmBuscar)
                           Dim dt = CType(b.GC.DataSource, DataTable)
                           b.GV.FocusedRowHandle = dt.Rows.IndexOf(dt.Select(dt.Columns(0).ColumnName & " = " & id)(0))
                           GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b.GC.Controls(0).Controls.OfType(Of DataGridView).First, {EventArgs.Empty})
                       End Sub)
    End Sub

    Private Shared Sub Pulsar(ByVal f As Control, ByVal boton As String)
        CType(f.Controls.Find(boton, True)(0), Button).PerformClick()
        Entorno.Esperar(100)
    End Sub

    ' Marca todas las filas, pulsa "Ejecutar proceso" y elige la opción (en Mono, PerformClick no lanza ItemClicked).
    Private Shared Sub EjecutarOpcion(ByVal f As frmEjecutarAccionAdvGrid, ByVal opcion As String, Optional ByVal marcar As Boolean = True)
        For i = 0 To f.GV.RowCount - 1
            f.GV.SetRowCellValue(i, "Seleccion", marcar)
        Next
        Pulsar(f, "btnEjecutarProceso")
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.CmBtnEjecutarProceso, {New ToolStripItemClickedEventArgs(f.CmBtnEjecutarProceso.Items(opcion))})
        Entorno.Esperar(200)
    End Sub

    Private Shared Function Precios(ByVal idEntidad As Integer) As String()
        Return Leer("SELECT idCntFacturable, Precio FROM RlEntCnt WHERE idEntFacturable = " & idEntidad & " ORDER BY idCntFacturable").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & ":" & CDbl(r(1)).ToString("0.00")).ToArray
    End Function

    ' B7: copiar los conceptos de una entidad a otra; subir sus precios en euros y en porcentaje.
    <Fact>
    Public Sub HerramientaPreciosCopiaConceptosYSubePrecios()
        Entidades()
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            Dim f = AbrirAccion(mdi, "PREEAHerramientaPrecios.EA_HerramientaPrecios_T_General", 422)
            ' Sin entidad de partida, la copia lo pide.
            EjecutarOpcion(f, "copiarconceptos")
            Assert.Contains("Copiar conceptos: Primero debe elegir una entidad de partida.", Entorno.Mensajes)

            ElegirEnBuscar(1790)
            Pulsar(f, "BtnBuscarEntidad")
            Assert.Equal(2, f.GV.RowCount)
            ElegirEnBuscar(1791)
            Pulsar(f, "BtnBuscarEntidad2")
            EjecutarOpcion(f, "copiarconceptos")
            Assert.Contains("Copiar conceptos: La copia de conceptos ha sido un éxito.", Entorno.Mensajes)
            Assert.Equal({"1700:40,00", "1701:20,00"}, Precios(1791))

            CType(Campo(f, "radioAbsoluto"), RadioButton).Checked = True
            Campo(f, "txtPrecio").Text = "2.5"
            EjecutarOpcion(f, "actualizarprecios")
            Assert.Equal({"1700:42,50", "1701:22,50"}, Precios(1790))
            CType(Campo(f, "radioRelativo"), RadioButton).Checked = True
            Campo(f, "txtPrecio").Text = "10"
            EjecutarOpcion(f, "actualizarprecios")
            Assert.Equal({"1700:46,75", "1701:24,75"}, Precios(1790))
            Assert.Equal({"1700:40,00", "1701:20,00"}, Precios(1791))
        End Using
    End Sub

    ' B8: las facturas elegidas, exportadas a STI Gest y a Visual Conta (con el nombre de la empresa): los ficheros y las
    ' facturas ya contabilizadas, que no vuelven a salir.
    <Fact>
    Public Sub ExportaFacturasAStiGestYVisualConta()
        Entidades()
        Ejecutar("DELETE FROM FaVenta WHERE idFaVenta IN (1790, 1791)",
                 "UPDATE FaVenta SET Contabilizado = 1",
                 "INSERT INTO FaVenta (idFaVenta, NumOficial, Fecha, idEntFacturable, BaseImponible, idTipIva, IvaEuros, Total, Contabilizado) VALUES " &
                 "(1790, 'FVP001790', '01/12/2026', 1790, 100, 4, 21, 121, 0), (1791, 'FVP001791', '02/12/2026', 1790, 50, 1, 0, 50, 0)")
        Dim carpeta = IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "CONTABILIDAD")
        If IO.Directory.Exists(carpeta) Then IO.Directory.Delete(carpeta, True)
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            Dim f = AbrirAccion(mdi, "PREExportarContabilidad.EA_ExportarContabilidad_T_General", 431)
            Assert.Equal(2, f.GV.RowCount)
            EjecutarOpcion(f, "STIGest", False)
            Assert.Contains("Ejecutar Proceso: Debe seleccionar alguna línea", Entorno.Mensajes)

            f.GV.SetRowCellValue(0, "Seleccion", True)
            Pulsar(f, "btnEjecutarProceso")
            GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.CmBtnEjecutarProceso, {New ToolStripItemClickedEventArgs(f.CmBtnEjecutarProceso.Items("STIGest"))})
            Entorno.Esperar(200)
            Dim sti = IO.Directory.GetFiles(carpeta, "STIGEST_*.txt").Single
            Assert.Equal({"FVP001790;01/12/2026;;;ENTIDAD ORIGEN PRUEBA;100,00;21,00;21,00;121,00"}, IO.File.ReadAllLines(sti, Text.Encoding.GetEncoding(1252)))
            Assert.Equal(1, f.GV.RowCount)

            ' Visual Conta pide antes el nombre de la empresa en el panel de abajo.
            Dim panel = CType(Campo(f, "SplitContainer1"), SplitContainer)
            Assert.True(panel.Panel2Collapsed)
            EjecutarOpcion(f, "VisualConta")
            Assert.False(panel.Panel2Collapsed)
            Pulsar(f, "BtnAcep")
            Assert.Contains("Exportar a Visual Conta: Debes rellenar el nombre de la empresa para poder realizar la exportación correctamente.", Entorno.Mensajes)
            Campo(f, "TxTnomempresa").Text = "CLINICA"
            Pulsar(f, "BtnAcep")
            Dim vc = IO.Directory.GetFiles(carpeta, "VISUALCONTA_CLINICA_*.txt").Single
            Assert.Equal({"CLINICA;1;02/12/2026;;Factura FVP001791 ENTIDAD ORIGEN PRUEBA;FVP001791;50,00;0,00",
                          "CLINICA;1;02/12/2026;70000000;Factura FVP001791 ENTIDAD ORIGEN PRUEBA;FVP001791;0,00;50,00",
                          "CLINICA;1;02/12/2026;47700000;Factura FVP001791 ENTIDAD ORIGEN PRUEBA;FVP001791;0,00;0,00"}, IO.File.ReadAllLines(vc, Text.Encoding.GetEncoding(1252)))
            Assert.True(panel.Panel2Collapsed)
            Assert.Equal(0, f.GV.RowCount)
        End Using
        Assert.Equal({True, True}, Leer("SELECT Contabilizado FROM FaVenta WHERE idFaVenta IN (1790, 1791)").Rows.Cast(Of DataRow).Select(Function(r) CBool(r(0))).ToArray)
    End Sub

End Class
