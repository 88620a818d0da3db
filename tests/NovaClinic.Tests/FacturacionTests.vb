Imports System.Windows.Forms
Imports PREEjecutarAccionAdvGrid
Imports Xunit

''' <summary>
''' Facturación: las pantallas de acción y fichas del grupo Facturación como las abre el menú, sobre
''' entidades, conceptos y facturas que crea cada prueba (ids 1790..1799).
''' </summary>
Public Class FacturacionTests

    ''' <summary>
    ''' Rewrites gest_bd.cfg and then runs each statement in order through Entorno.Datos, which the
    ''' module makes reachable without a qualifier. A failing statement stops the rest.
    ''' </summary>
    Private Shared Sub Ejecutar(ByVal ParamArray ordenes() As String)
        Entorno.Preparar()
        For Each orden In ordenes
            Datos.EjecutarSQL(orden)
        Next
    End Sub

    ' Dos entidades de prueba: la 1790 con dos conceptos pactados, la 1791 sin ninguno.
    Private Shared Sub Entidades()
        ' The RlEntCnt rows are deleted before the entities they point to. Both are recreated on
        ' every call, so each test starts from the same two entities whatever earlier runs left
        ' behind.
        Ejecutar("DELETE FROM RlEntCnt WHERE idEntFacturable IN (1790, 1791)",
                 "DELETE FROM EntFacturable WHERE idEntFacturable IN (1790, 1791)",
                 "INSERT INTO EntFacturable (idEntFacturable, RazonSocial, Contacto) VALUES (1790, 'ENTIDAD ORIGEN PRUEBA', ''), (1791, 'ENTIDAD DESTINO PRUEBA', '')",
                 "INSERT INTO RlEntCnt (idRlEntCnt, idEntFacturable, idCntFacturable, Concepto, Precio, NumSesiones) VALUES (1790, 1790, 1700, 'Consulta médica', 40, 1), (1791, 1790, 1701, 'Sesión de fisioterapia', 20, 1)")
    End Sub

    ' Como MenuMDI.CrearEnsambladoEAExterna: la clase de DLLEXTERNAS, NombreForm, usuario, entrada de menú y ventana hija del MDI.
    Private Shared Function AbrirAccion(ByVal mdi As Form, ByVal nombreCompleto As String, ByVal idCfgCampo As Integer) As frmEjecutarAccionAdvGrid
        ' The part before the first dot names the DLL, and the part after it is NombreForm. For
        ' example, "PREFacturacion.EA_Facturacion_T_General" loads DLLEXTERNAS/PREFacturacion.dll
        ' and sets NombreForm to "EA_Facturacion_T_General".
        Dim dll = IO.Path.Combine(Entorno.Carpeta, "DLLEXTERNAS", nombreCompleto.Split("."c)(0) & ".dll")
        Dim formu = CType(Activator.CreateInstance(Reflection.Assembly.LoadFrom(dll).GetType(nombreCompleto)), frmEjecutarAccionAdvGrid)
        formu.NombreForm = nombreCompleto.Split("."c)(1)
        formu.idUsuario = 1
        formu.idCfgCampo = idCfgCampo
        ' The form is shown as a child of the given MDI window. The wait then lets its load and
        ' first query run before the test reads its grid.
        Call New NEGGeneral.General().AbrirVentana(formu, mdi, 0)
        Entorno.Esperar()
        Return formu
    End Function

    Private Shared Function NuevoMdi() As Form
        ' The container is shown before it is returned, so AbrirVentana can place child windows in
        ' it.
        Dim mdi As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1200, 850)}
        mdi.Show()
        Return mdi
    End Function

    ' En el selector (019 frmBuscar) que se abra, doble clic en la fila cuyo id (columna 0) es el dado.
    Private Shared Sub ElegirEnBuscar(ByVal id As Integer)
        ' Must be called before the button that opens the selector. The selector is modal, so the
        ' click only returns once the action, run by the Entorno timer inside the modal loop, has
        ' double-clicked a row.
        Entorno.Cuando(Function(f) TypeOf f Is PREHerramientaBuscarAG.frmBuscar,
                       Sub(f)
                           Dim b = CType(f, PREHerramientaBuscarAG.frmBuscar)
                           Dim dt = CType(b.GC.DataSource, DataTable)
                           ' Looks up the first DataTable row whose first column equals the id and
                           ' focuses its index. An id that is not listed makes the indexer throw
                           ' inside the timer action.
                           b.GV.FocusedRowHandle = dt.Rows.IndexOf(dt.Select(dt.Columns(0).ColumnName & " = " & id)(0))
                           BuscarTests.Apuntar(b.GC.Controls(0).Controls.OfType(Of DataGridView).First, b.GV.FocusedRowHandle)
                           ' OnDoubleClick is protected, so it is invoked by reflection on the
                           ' grid's inner DataGridView, as a user's double click would raise it.
                           GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b.GC.Controls(0).Controls.OfType(Of DataGridView).First, {EventArgs.Empty})
                       End Sub)
    End Sub

    ' En la búsqueda (047 FRMBuscar) que se abra, doble clic en la fila cuyo id (columna 0) es el dado.
    Private Shared Sub ElegirEnFRMBuscar(ByVal id As Integer)
        Entorno.Cuando(Function(x) x.GetType.Name = "FRMBuscar",
                       Sub(x)
                           Dim grid = CType(Campo(x, "TDBGBuscar"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                           ' FindIndex gives the position of the row with the id in the grid's
                           ' DataTable, or -1 when no row has it.
                           grid.Row = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(0)) = id)
                           GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
                       End Sub)
    End Sub

    Private Shared Sub Pulsar(ByVal f As Control, ByVal boton As String)
        ' Does the same as Entorno.Pulsar, and this private copy is the one the calls in this
        ' class use. The 100 ms wait lets handlers queued by the click run.
        CType(f.Controls.Find(boton, True)(0), Button).PerformClick()
        Entorno.Esperar(100)
    End Sub

    ' Marca todas las filas, pulsa "Ejecutar proceso" y elige la opción (en Mono, PerformClick no lanza ItemClicked).
    Private Shared Sub EjecutarOpcion(ByVal f As frmEjecutarAccionAdvGrid, ByVal opcion As String, Optional ByVal marcar As Boolean = True)
        ' Every grid row gets the same Seleccion value. With marcar False, all rows are unmarked
        ' before the process runs.
        For i = 0 To f.GV.RowCount - 1
            f.GV.SetRowCellValue(i, "Seleccion", marcar)
        Next
        Pulsar(f, "btnEjecutarProceso")
        ' OnItemClicked is protected on ToolStrip. Reflection raises it for the menu item named by
        ' opcion, so the form's ItemClicked handler runs as it would for a user's click.
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.CmBtnEjecutarProceso, {New ToolStripItemClickedEventArgs(f.CmBtnEjecutarProceso.Items(opcion))})
        Entorno.Esperar(200)
    End Sub

    Private Shared Function Precios(ByVal idEntidad As Integer) As String()
        ' Each row becomes "concept:price" with two decimals, ordered by concept id so arrays
        ' compare in a stable order. For example, concept 1700 at 40 gives "1700:40,00" under a
        ' comma-decimal culture.
        Return Leer("SELECT idCntFacturable, Precio FROM RlEntCnt WHERE idEntFacturable = " & idEntidad & " ORDER BY idCntFacturable").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & ":" & CDbl(r(1)).ToString("0.00")).ToArray
    End Function

    ' Dos citas de noviembre de dos pacientes de la entidad 1790 (facturación por entidad, IVA en la cabecera al 21 %),
    ' cada una con un concepto; otro banco propio de la empresa.
    Private Shared Sub Citas()
        Entidades()
        ' Dependent rows go before the rows they refer to: concepts before appointments, and
        ' invoice lines before invoices. Each AgeConcepto then links an appointment to one agreed
        ' price of entity 1790, 40 and 20, which gives the 60 subtotal checked later.
        Ejecutar("DELETE FROM AgeConcepto WHERE idAgeConcepto IN (1790, 1791)", "DELETE FROM AgeCita WHERE idAgeCita IN (1790, 1791)",
                 "DELETE FROM Paciente WHERE idPaciente IN (1790, 1791)", "DELETE FROM EntCnfFactura WHERE idEntCnfFactura = 1790",
                 "DELETE FROM EntAnexo WHERE idEntAnexo = 1790", "DELETE FROM EntDomicilio WHERE idEntDomicilio = 1790", "DELETE FROM EntBanco WHERE idEntBanco = 1790", "DELETE FROM EmpBanco WHERE idEmpBanco = 1790",
                 "DELETE FROM FaVentaLin WHERE idFaVenta IN (SELECT idFaVenta FROM FaVenta WHERE idEntFacturable = 1790)", "DELETE FROM FaVenta WHERE idEntFacturable = 1790",
                 "INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (1790, 'ANA', 'PRUEBA', 'UNO'), (1791, 'LUIS', 'PRUEBA', 'DOS')",
                 "INSERT INTO EntCnfFactura (idEntCnfFactura, idEntFacturable, idTipSistemaFacturacion, idTipCodificacion, idTipAplicacionIVA) VALUES (1790, 1790, 4, 1, 0)",
                 "INSERT INTO EntAnexo (idEntAnexo, idEntFacturable, idTipIva, idTipFormaPago, idCnPago, idTipDiaPago) VALUES (1790, 1790, 4, 2, 2, 1)",
                 "INSERT INTO EntDomicilio (idEntDomicilio, idEntFacturable, idTipDomicilio, Domicilio, Poblacion, idTipProvincia, CP, Predeterminado) VALUES (1790, 1790, 3, 'Calle Prueba 1', 'Santander', 39, '39001', 1)",
                 "INSERT INTO EntBanco (idEntBanco, idEntFacturable, idTipBanco, Entidad, Oficina, DigitoControl, NCuenta, Predeterminado) VALUES (1790, 1790, 1602, '0182', '0002', '11', '0987654321', 1)",
                 "INSERT INTO EmpBanco (idEmpBanco, Entidad, Oficina, DigitoControl, NCuenta, Predeterminado, idTipBanco) VALUES (1790, '0049', '0001', '00', '1234567890', 0, 1601)",
                 "INSERT INTO AgeCita (idAgeCita, Fecha, HoraInicio, idEntFacturable, idPaciente) VALUES (1790, '03/11/2026', '10:00', 1790, 1790), (1791, '04/11/2026', '11:00', 1790, 1791)",
                 "INSERT INTO AgeConcepto (idAgeConcepto, idAgeCita, idRlEntCnt) VALUES (1790, 1790, 1790), (1791, 1791, 1791)")
    End Sub

    Private Shared Function CitasListadas(ByVal f As frmEjecutarAccionAdvGrid) As List(Of Integer)
        ' Ids are read in DataTable order. The loops below pair index i of this list with grid row
        ' i when setting Seleccion.
        Return CType(f.GC.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("idAgecita"))).ToList
    End Function

    ' Las citas facturables de noviembre; sin contador, sin filas marcadas y con las dos citas marcadas: una factura
    ' de la entidad con sus dos líneas, el banco propio en su anexo y las citas facturadas, que ya no salen.
    <Fact>
    Public Sub FacturaLasCitasMarcadasDeLaEntidad()
        Citas()
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            ' 411 is the idCfgCampo passed for the billing action window.
            Dim f = AbrirAccion(mdi, "PREFacturacion.EA_Facturacion_T_General", 411)
            ' Chooses row 1790 in the search opened by btnBuscarBanco. The assertion then expects
            ' the text of the company's own bank account 1790, compared in upper case.
            ElegirEnFRMBuscar(1790)
            Pulsar(f, "btnBuscarBanco")
            Assert.Equal("BANCO SANTANDER 0049-0001-00-1234567890", Campo(f, "txtBanco").Text.ToUpper)
            CType(Campo(f, "dtFecInicio"), DateTimePicker).Value = #11/1/2026#
            CType(Campo(f, "dtFecFin"), DateTimePicker).Value = #11/30/2026#
            CType(Campo(f, "dtFecFactura"), DateTimePicker).Value = #11/30/2026#
            Pulsar(f, "btnBuscar")
            ' Intersect keeps only this test's appointments, because the list can also show other
            ' rows of the database.
            Assert.Equal({1790, 1791}, CitasListadas(f).Intersect({1790, 1791}).ToArray)

            ' With all rows marked but no counter chosen, the process must stop with a "Comprobar
            ' datos" box listing the missing counter.
            EjecutarOpcion(f, "ActualizarDatos")
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Comprobar datos: ") AndAlso m.Contains(" - Contador"))
            ElegirEnFRMBuscar(1)
            Pulsar(f, "BtnBuscarContador")
            Assert.Equal("1", Campo(f, "txtIdCfgContador").Text)
            Entorno.Mensajes.Clear()
            ' With a counter but no row marked, exactly one "EjecutarProceso" box must appear and
            ' no invoice may be written.
            EjecutarOpcion(f, "ActualizarDatos", False)
            Assert.Single(Entorno.Mensajes, Function(m) m.StartsWith("EjecutarProceso: "))
            Assert.Equal(0, Leer("SELECT * FROM FaVenta WHERE idEntFacturable = 1790").Rows.Count)

            Entorno.Mensajes.Clear()
            For i = 0 To f.GV.RowCount - 1
                ' Marks only the two test appointments, so other listed appointments are not
                ' billed.
                f.GV.SetRowCellValue(i, "Seleccion", {1790, 1791}.Contains(CitasListadas(f)(i)))
            Next
            Pulsar(f, "btnEjecutarProceso")
            GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.CmBtnEjecutarProceso, {New ToolStripItemClickedEventArgs(f.CmBtnEjecutarProceso.Items("ActualizarDatos"))})
            Entorno.Esperar(200)
            ' Exactly one box is expected, the success message, so any warning raised during
            ' billing fails the test.
            Assert.Equal({"Facturación: La facturación se ha realizado correctamente"}, Entorno.Mensajes)
            Dim factura = Leer("SELECT idFaVenta, NumOficial, SubTotal, IvaEuros, Total, Direccion, idCnPago, idBanco FROM FaVenta WHERE idEntFacturable = 1790").Rows.Cast(Of DataRow).Single
            Assert.StartsWith("FV", factura("NumOficial").ToString)
            ' 40 + 20 gives a subtotal of 60, IVA 12,6 and a total of 72,6. The address comes from
            ' EntDomicilio 1790, the payment condition 2 from EntAnexo, and the bank 1790 from
            ' EntBanco.
            Assert.Equal("60|12,6|72,6|Calle Prueba 1|2|1790", String.Join("|", CDbl(factura("SubTotal")), CDbl(factura("IvaEuros")), CDbl(factura("Total")), factura("Direccion"), factura("idCnPago"), factura("idBanco")))
            Assert.Equal({"Consulta médica|40", "Sesión de fisioterapia|20"}, Leer("SELECT DesLinea, PreUni FROM FaVentaLin WHERE idFaVenta = " & factura("idFaVenta").ToString & " ORDER BY DesLinea").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & CDbl(r(1)).ToString))
            ' The company bank chosen through btnBuscarBanco is stored in the invoice's anexo, not
            ' in FaVenta.
            Assert.Equal(1790, CInt(Leer("SELECT idEmpBanco FROM FaVentaAnexo WHERE idFaVenta = " & factura("idFaVenta").ToString).Rows(0)(0)))
            ' Both concepts must point to the new invoice and to one of its lines.
            Assert.Equal(2, Leer("SELECT * FROM AgeConcepto WHERE idFaVenta = " & factura("idFaVenta").ToString & " AND idFaVentaLin IS NOT NULL").Rows.Count)
            Assert.True(CBool(Leer("SELECT Recepcionada FROM AgeCita WHERE idAgeCita = 1790").Rows(0)(0)))
            ' Billed appointments drop out of the list, which the window refreshes after the
            ' process.
            Assert.Empty(CitasListadas(f).Intersect({1790, 1791}))
        End Using
    End Sub

    ' Facturación por expediente: cada uno de los dos pacientes con su propio nº de expediente recibe su factura.
    <Fact>
    Public Sub FacturaPorExpedienteUnaFacturaPorPaciente()
        Citas()
        ' Switches entity 1790 to the billing system this test treats as per record. Each
        ' appointment gets its own record number, EXP-1790 and EXP-1791, so the two patients must
        ' end up with separate invoices.
        Ejecutar("UPDATE EntCnfFactura SET idTipSistemaFacturacion = 8 WHERE idEntCnfFactura = 1790",
                 "UPDATE AgeCita SET NumExpediente = 'EXP-' + CAST(idAgeCita AS nvarchar(10)) WHERE idAgeCita IN (1790, 1791)")
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            FacturarCitasDeNoviembre(mdi)
            Assert.Equal({"Facturación: La facturación se ha realizado correctamente"}, Entorno.Mensajes)
            ' One invoice per patient, ordered by idPaciente: 40 for 1790 and 20 for 1791.
            Assert.Equal({"1790|40", "1791|20"}, Leer("SELECT idPaciente, SubTotal FROM FaVenta WHERE idEntFacturable = 1790 ORDER BY idPaciente").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & CDbl(r(1)).ToString))
        End Using
    End Sub

    ' Tras la entidad 1790 con el IVA en cada línea, la cita de la entidad 1791, que factura por paciente, da una factura
    ' del paciente con el IVA en la cabecera y ninguno en su línea.
    <Fact>
    Public Sub FacturaDelPacienteTrasEntidadConIvaPorLinea()
        Citas()
        ' Entity 1791 gets its own config and patient 1791 a PacAnexo. Appointment 1791 moves to
        ' entity 1791, leaving one appointment per entity.
        Ejecutar("DELETE FROM EntCnfFactura WHERE idEntCnfFactura = 1791", "DELETE FROM PacAnexo WHERE idPacAnexo = 1791",
                 "DELETE FROM FaVentaLin WHERE idFaVenta IN (SELECT idFaVenta FROM FaVenta WHERE idPaciente = 1791)", "DELETE FROM FaVenta WHERE idPaciente = 1791",
                 "UPDATE EntCnfFactura SET idTipAplicacionIVA = 1 WHERE idEntCnfFactura = 1790",
                 "INSERT INTO EntCnfFactura (idEntCnfFactura, idEntFacturable, idTipSistemaFacturacion, idTipCodificacion, idTipAplicacionIVA) VALUES (1791, 1791, 1, 1, 0)",
                 "INSERT INTO PacAnexo (idPacAnexo, idPaciente, idTipIva, idTipFormaPago, idCnPago, idTipDiaPago) VALUES (1791, 1791, 4, 2, 2, 1)",
                 "UPDATE AgeCita SET idEntFacturable = 1791 WHERE idAgeCita = 1791")
        Entorno.Responder()
        Using mdi = NuevoMdi()
            FacturarCitasDeNoviembre(mdi)
            ' La de la entidad: 40 con el IVA (8,4) en la línea.
            Assert.Equal("0|8,4|48,4", String.Join("|", Leer("SELECT V.IvaEuros, L.IVAEuros, V.Total FROM FaVenta V INNER JOIN FaVentaLin L ON L.idFaVenta = V.idFaVenta WHERE V.idEntFacturable = 1790").Rows.Cast(Of DataRow).Single.ItemArray.Select(Function(v) CDbl(v).ToString)))
            ' The patient's invoice of 20 carries IVA 4,2 in the header and 0 in its line, for a
            ' total of 24,2.
            Assert.Equal("4|4,2|0|24,2", String.Join("|", Leer("SELECT V.idTipIva, V.IvaEuros, L.IVAEuros, V.Total FROM FaVenta V INNER JOIN FaVentaLin L ON L.idFaVenta = V.idFaVenta WHERE V.idPaciente = 1791").Rows.Cast(Of DataRow).Single.ItemArray.Select(Function(v) CDbl(v).ToString)))
        End Using
    End Sub

    ' Facturación de noviembre con el banco 1 y el contador 1, las citas 1790 y 1791 marcadas, por el menú del botón.
    Private Shared Sub FacturarCitasDeNoviembre(ByVal mdi As Form)
        ' Same steps as FacturaLasCitasMarcadasDeLaEntidad without its intermediate checks. The
        ' invoice date picker is left at its default.
        Dim f = AbrirAccion(mdi, "PREFacturacion.EA_Facturacion_T_General", 411)
        ' Each ElegirEnFRMBuscar is registered just before the button whose search it answers,
        ' because each registration runs only once.
        ElegirEnFRMBuscar(1790)
        Pulsar(f, "btnBuscarBanco")
        ElegirEnFRMBuscar(1)
        Pulsar(f, "BtnBuscarContador")
        CType(Campo(f, "dtFecInicio"), DateTimePicker).Value = #11/1/2026#
        CType(Campo(f, "dtFecFin"), DateTimePicker).Value = #11/30/2026#
        Pulsar(f, "btnBuscar")
        For i = 0 To f.GV.RowCount - 1
            f.GV.SetRowCellValue(i, "Seleccion", {1790, 1791}.Contains(CitasListadas(f)(i)))
        Next
        Pulsar(f, "btnEjecutarProceso")
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.CmBtnEjecutarProceso, {New ToolStripItemClickedEventArgs(f.CmBtnEjecutarProceso.Items("ActualizarDatos"))})
        Entorno.Esperar(200)
    End Sub

    ' Una factura de la entidad 1790 (la de Citas) con dos líneas, como la deja la facturación.
    Private Shared Sub Factura()
        Citas()
        ' Builds invoice 1792 as billing leaves it: 60 of lines, 12,6 of IVA in the header and
        ' 72,6 total, with the two lines and the anexo naming company bank 1790. Lines and anexo
        ' are deleted before the invoice.
        Ejecutar("DELETE FROM FaVentaLin WHERE idFaVenta = 1792", "DELETE FROM FaVentaAnexo WHERE idFaVenta = 1792", "DELETE FROM FaVenta WHERE idFaVenta = 1792",
                 "INSERT INTO FaVenta (idFaVenta, NumOficial, Fecha, idEntFacturable, idDomicilio, Direccion, Poblacion, CP, idCfgContador, idTipEstadoFaVenta, idTipFormaPago, idCnPago, " &
                 "SubTotal, DescPor, DescEur, BaseImponible, idTipIva, IvaEuros, RecargEquivPor, RecargEquivEur, RecargFinanPor, RecargFinanEur, Total, idTipDiaPago, idBanco, DescProPagoPor, " &
                 "DescProPagoEur, idTipIRPF, IRPFEur, TotalSinRetencion, Contabilizado, idPaciente, PacientePrivado) VALUES (1792, 'FV001792', '30/11/2026', 1790, 1790, 'Calle Prueba 1', " &
                 "'Santander', '39001', 1, 1, 2, 2, 60, 0, 0, 60, 4, 12.6, 0, 0, 0, 0, 72.6, 1, 1790, 0, 0, 0, 0, 72.6, 0, 1790, 0)",
                 "INSERT INTO FaVentaLin (idFaVentaLin, idFaVenta, Orden, idCntFacturable, DesLinea, Cantidad, PreUni, Subtotal, DescPor, DescEur, idTipIva, IVAEuros, Total, idTipEstadoFaVentaLin) VALUES " &
                 "(1792, 1792, 1, 1700, 'Consulta médica', 1, 40, 40, 0, 0, 0, 0, 40, 1), (1793, 1792, 2, 1701, 'Sesión de fisioterapia', 1, 20, 20, 0, 0, 0, 0, 20, 1)",
                 "INSERT INTO FaVentaAnexo (idFaVentaAnexo, idFaVenta, idEmpBanco, DesEmpBanco) VALUES (1792, 1792, 1790, 'Banco Santander 0049-0001-00-1234567890')")
    End Sub

    ' Como MenuMDI.CrearEnsambladoTabla para una entrada con CargaTabla (opFaVenta_T_General): la clase de la tabla de DLLEXTERNAS.
    Private Shared Function AbrirFacturas(ByVal mdi As Form) As Object
        ' Opens the table the way Entorno.AbrirTabla does, but loads the class from DLLEXTERNAS
        ' and uses the fixed query 412 instead of looking up the predefined one. tipoFormulario is
        ' not set.
        Entorno.Preparar()
        Dim seguridad = New NEGMenuMDI.General().CargarSeguridad(New ComponentFactory.Krypton.Navigator.KryptonNavigator, "TMPPRUEBAS", New DevExpress.XtraNavBar.NavBarControl, 1)
        seguridad.TableName = "TMPPRUEBAS"
        Dim tabla As Object = Activator.CreateInstance(Reflection.Assembly.LoadFrom(IO.Path.Combine(Entorno.Carpeta, "DLLEXTERNAS", "PREFaVenta.dll")).GetType("PREFaVenta.FaVenta_T_General"))
        tabla.NombreForm = "FaVenta_T_General"
        tabla.idConsulta = 412
        tabla.DtSeguridad = seguridad
        tabla.idUsuario = 1
        tabla.idCfgCampo = 412
        ' The grid is filled before the window is shown, so the caller can focus a row right after
        ' this returns.
        tabla.RefrescarGrid()
        Call New NEGGeneral.General().AbrirVentana(tabla, mdi, 0)
        Entorno.Esperar()
        Return tabla
    End Function

    ' La factura elegida en la lista, impresa con "Factura venta": el informe del sistema de facturación de su
    ' entidad en el visor, con sus líneas.
    <Fact>
    Public Sub ImprimeLaFacturaDeLaLista()
        Factura()
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            Dim tabla = AbrirFacturas(mdi)
            ' Focuses the row of invoice 1792 by its position in the grid's DataTable, which is
            ' the invoice the print option reads.
            tabla.GV.FocusedRowHandle = Filas(tabla).IndexOf(1792)
            Dim menu = CType(tabla.CmBtnImprimir, ContextMenuStrip)
            GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(menu, {New ToolStripItemClickedEventArgs(menu.Items("FacturaVentaMenu"))})
            Entorno.Esperar()
            Dim visor = mdi.MdiChildren.Single(Function(x) x.GetType.Name = "frmReport")
            ' CallByName reads the visor's reportDocument1 member late-bound, without a reference
            ' to its type.
            Dim informe = CallByName(visor, "reportDocument1", CallType.Get)
            ' Backslashes are turned into slashes so that the suffix check works whatever path
            ' separator the report path uses.
            Assert.EndsWith("FacturaVenta.rpt", informe.FileName.ToString.Replace("\", "/"))
            ' Datos is non-public, so reflection reads the rows handed to the report: one per
            ' invoice line, each with the invoice number.
            Dim datos = CType(informe.GetType.GetProperty("Datos", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(informe), DataTable)
            Assert.Equal({"FV001792|Consulta médica", "FV001792|Sesión de fisioterapia"}, datos.Rows.Cast(Of DataRow).Select(Function(r) r("NumOficial").ToString & "|" & r("Concepto").ToString))
            Assert.Empty(Entorno.Mensajes)
        End Using
    End Sub

    ' La factura abierta desde la lista: su entidad elegida otra vez (carga su domicilio y banco), un paciente de la
    ' entidad, la condición de pago (pronto pago), una línea nueva con el precio pactado del concepto, los totales
    ' recalculados, aceptar y cerrar; una factura nueva sin entidad no se acepta.
    <Fact>
    Public Sub FichaDeLaFactura()
        Factura()
        ' Enables the patient field for entity 1790 and links patient 1791 to it, so the patient
        ' search offers 1791.
        Ejecutar("UPDATE EntCnfFactura SET Paciente = 1 WHERE idEntCnfFactura = 1790", "DELETE FROM RlEntPac WHERE idRlEntPac = 1790",
                 "INSERT INTO RlEntPac (idRlEntPac, idEntFacturable, idPaciente, FecInicio, Tarjeta, Activo) VALUES (1790, 1790, 1791, '01/01/2026', 'T-1791', 1)")
        Entorno.Mensajes.Clear()
        ' Yes answers any question the form asks while saving or closing.
        Entorno.Responder(DialogResult.Yes)
        Using mdi = NuevoMdi()
            Dim tabla = AbrirFacturas(mdi)
            Dim f = AbrirFicha(Of PREFormFichaFinanciero.FormFichaFinanciero)(tabla, 1792)
            Assert.Equal("PREFaVenta.FaVenta_F_General", f.GetType.FullName)
            ' The form opens with the number, entity, address and the total 72,6 of invoice 1792.
            Assert.Equal({"FV001792", "1790", "Calle Prueba 1", "72,6"}, {Campo(f, "text_1").Text, Campo(f, "text_3").Text, Campo(f, "text_5").Text, Campo(f, "text_23").Text})
            Assert.Empty(Entorno.Mensajes)

            ElegirEnFRMBuscar(1790)
            Pulsar(f, "BtnEntidadFacturable")
            ' Choosing the entity again reloads its name, its default address and its bank 1790.
            Assert.Equal({"ENTIDAD ORIGEN PRUEBA", "Calle Prueba 1", "1790"}, {Campo(f, "text_35").Text, Campo(f, "text_5").Text, Campo(f, "text_26").Text})
            ElegirEnFRMBuscar(1791)
            Pulsar(f, "BtnPaciente")
            Assert.Equal("1791", Campo(f, "text_33").Text)
            ElegirEnFRMBuscar(3)
            Pulsar(f, "BtnCnPago")
            ' Payment condition 3 fills its name and the value 2, which is saved later as
            ' DescProPagoPor.
            Assert.Equal({"3", "Pronto pago 2%", "2"}, {Campo(f, "text_12").Text, Campo(f, "text_37").Text, Campo(f, "text_27").Text})

            Pulsar(f, "TBtnNuevo")
            ElegirEnFRMBuscar(1700)
            Pulsar(f, "BtnCntFacturable")
            ' A new line picked from concept 1700 takes the price agreed with entity 1790, 40, and
            ' a quantity of 1.
            Assert.Equal({"1700", "Consulta médica", "1", "40"}, {Campo(f, "txtfaventalin_3").Text, Campo(f, "txtfaventalin_4").Text, Campo(f, "txtfaventalin_5").Text, Campo(f, "txtfaventalin_6").Text})
            Pulsar(f, "btnAceptar")
            Assert.Equal(3, Leer("SELECT * FROM FaVentaLin WHERE idFaVenta = 1792").Rows.Count)
            ' 40 + 20 + 40 gives 100,00 once the third line is saved.
            Assert.Equal("100,00", Campo(f, "text_13").Text)

            Entorno.Mensajes.Clear()
            Pulsar(f, "TBtnAceptar")
            Assert.Empty(Entorno.Mensajes)
            Dim fila = Leer("SELECT idCnPago, idPaciente, SubTotal, DescProPagoPor FROM FaVenta WHERE idFaVenta = 1792").Rows(0)
            ' The saved invoice keeps condition 3, patient 1791, subtotal 100 and the 2 from the
            ' condition.
            Assert.Equal("3|1791|100|2", String.Join("|", fila.ItemArray.Select(Function(v) CDbl(v).ToString)))
            Assert.True(f.IsDisposed)

            Entorno.Mensajes.Clear()
            Entorno.Responder(DialogResult.OK)
            ' Without an id, AbrirFicha opens an empty new invoice. Accepting it must warn about
            ' the missing entity and leave the form open.
            Dim nueva = AbrirFicha(Of PREFormFichaFinanciero.FormFichaFinanciero)(tabla)
            Pulsar(nueva, "TBtnAceptar")
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Datos Incompletos: ") AndAlso m.Contains("- Entidad Facturable"))
            Assert.False(nueva.IsDisposed)
        End Using
    End Sub

    ' Copiar los conceptos de una entidad a otra; subir sus precios en euros y en porcentaje.
    <Fact>
    Public Sub HerramientaPreciosCopiaConceptosYSubePrecios()
        Entidades()
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            ' 422 is the idCfgCampo for the price tool window.
            Dim f = AbrirAccion(mdi, "PREEAHerramientaPrecios.EA_HerramientaPrecios_T_General", 422)
            ' Sin entidad de partida, la copia lo pide.
            EjecutarOpcion(f, "copiarconceptos")
            Assert.Contains("Copiar conceptos: Primero debe elegir una entidad de partida.", Entorno.Mensajes)

            ElegirEnBuscar(1790)
            Pulsar(f, "BtnBuscarEntidad")
            ' Once entity 1790 is chosen, the grid lists its two agreed concepts.
            Assert.Equal(2, f.GV.RowCount)
            ElegirEnBuscar(1791)
            Pulsar(f, "BtnBuscarEntidad2")
            EjecutarOpcion(f, "copiarconceptos")
            Assert.Contains("Copiar conceptos: La copia de conceptos ha sido un éxito.", Entorno.Mensajes)
            ' Entity 1791 receives both concepts at the same prices.
            Assert.Equal({"1700:40,00", "1701:20,00"}, Precios(1791))

            CType(Campo(f, "radioAbsoluto"), RadioButton).Checked = True
            ' Absolute mode adds the amount to each price: 40 + 2,5 = 42,50 and 20 + 2,5 = 22,50.
            Campo(f, "txtPrecio").Text = "2.5"
            EjecutarOpcion(f, "actualizarprecios")
            Assert.Equal({"1700:42,50", "1701:22,50"}, Precios(1790))
            CType(Campo(f, "radioRelativo"), RadioButton).Checked = True
            Campo(f, "txtPrecio").Text = "10"
            ' Relative mode adds a percentage: 42,50 × 1,10 = 46,75 and 22,50 × 1,10 = 24,75.
            EjecutarOpcion(f, "actualizarprecios")
            Assert.Equal({"1700:46,75", "1701:24,75"}, Precios(1790))
            ' Only the starting entity is updated, so 1791 keeps the copied prices.
            Assert.Equal({"1700:40,00", "1701:20,00"}, Precios(1791))
        End Using
    End Sub

    ' Un importe que no es número (solo el signo menos tecleado) da el aviso y no cambia precios.
    <Fact>
    Public Sub HerramientaPreciosConImporteNoNumericoAvisa()
        Entidades()
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            Dim f = AbrirAccion(mdi, "PREEAHerramientaPrecios.EA_HerramientaPrecios_T_General", 422)
            ElegirEnBuscar(1790)
            Pulsar(f, "BtnBuscarEntidad")
            CType(Campo(f, "radioAbsoluto"), RadioButton).Checked = True
            ' "-" cannot be read as a number. The test expects a single "EjecutarProceso" box and
            ' unchanged prices.
            Campo(f, "txtPrecio").Text = "-"
            EjecutarOpcion(f, "actualizarprecios")
            Assert.Single(Entorno.Mensajes, Function(m) m.StartsWith("EjecutarProceso: "))
            Assert.Equal({"1700:40,00", "1701:20,00"}, Precios(1790))
        End Using
    End Sub

    Private Shared Function Facturas(ByVal f As frmEjecutarAccionAdvGrid) As List(Of Integer)
        Return CType(f.GC.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("idFaVenta"))).ToList
    End Function

    ' Las facturas elegidas, exportadas a STI Gest y a Visual Conta (con el nombre de la empresa): los ficheros y las
    ' facturas ya contabilizadas, que no vuelven a salir.
    <Fact>
    Public Sub ExportaFacturasAStiGestYVisualConta()
        Entidades()
        ' Two unposted invoices of entity 1790 are created: 1790 with IVA (100 + 21 = 121) and
        ' 1791 without (50).
        Ejecutar("DELETE FROM FaVenta WHERE idFaVenta IN (1790, 1791)",
                 "INSERT INTO FaVenta (idFaVenta, NumOficial, Fecha, idEntFacturable, BaseImponible, idTipIva, IvaEuros, Total, Contabilizado) VALUES " &
                 "(1790, 'FVP001790', '01/12/2026', 1790, 100, 4, 21, 121, 0), (1791, 'FVP001791', '02/12/2026', 1790, 50, 1, 0, 50, 0)")
        Dim carpeta = IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "CONTABILIDAD")
        ' The export folder is emptied so that the Single calls below only find files from this
        ' run.
        If IO.Directory.Exists(carpeta) Then IO.Directory.Delete(carpeta, True)
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            Dim f = AbrirAccion(mdi, "PREExportarContabilidad.EA_ExportarContabilidad_T_General", 431)
            Assert.Equal({1790, 1791}, Facturas(f).Intersect({1790, 1791}).ToArray)
            ' Running STI Gest with every row unmarked must only warn that no line is selected.
            EjecutarOpcion(f, "STIGest", False)
            Assert.Contains("Ejecutar Proceso: Debe seleccionar alguna línea", Entorno.Mensajes)

            ' The rows are still unmarked from the previous call, so only invoice 1790 is marked.
            f.GV.SetRowCellValue(Facturas(f).IndexOf(1790), "Seleccion", True)
            Pulsar(f, "btnEjecutarProceso")
            GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.CmBtnEjecutarProceso, {New ToolStripItemClickedEventArgs(f.CmBtnEjecutarProceso.Items("STIGest"))})
            Entorno.Esperar(200)
            Dim sti = IO.Directory.GetFiles(carpeta, "STIGEST_*.txt").Single
            ' The file is read as Windows-1252 and must hold one line for invoice 1790 with its
            ' date, the entity name and the amounts 100,00, 21,00, 21,00 and 121,00.
            Assert.Equal({"FVP001790;01/12/2026;;;ENTIDAD ORIGEN PRUEBA;100,00;21,00;21,00;121,00"}, IO.File.ReadAllLines(sti, Text.Encoding.GetEncoding(1252)))
            ' Exported invoices are marked as posted and leave the list.
            Assert.DoesNotContain(1790, Facturas(f))

            ' Visual Conta pide antes el nombre de la empresa en el panel de abajo.
            Dim panel = CType(Campo(f, "SplitContainer1"), SplitContainer)
            Assert.True(panel.Panel2Collapsed)
            For i = 0 To f.GV.RowCount - 1
                ' Marks only invoice 1791, reading its id from the grid row itself.
                f.GV.SetRowCellValue(i, "Seleccion", CInt(f.GV.GetRowCellValue(i, "idFaVenta")) = 1791)
            Next
            Pulsar(f, "btnEjecutarProceso")
            GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.CmBtnEjecutarProceso, {New ToolStripItemClickedEventArgs(f.CmBtnEjecutarProceso.Items("VisualConta"))})
            Entorno.Esperar(200)
            ' Visual Conta does not export at once; it opens the lower panel to ask for the
            ' company name.
            Assert.False(panel.Panel2Collapsed)
            Pulsar(f, "BtnAcep")
            ' Accepting with an empty company name warns and writes no file.
            Assert.Contains("Exportar a Visual Conta: Debes rellenar el nombre de la empresa para poder realizar la exportación correctamente.", Entorno.Mensajes)
            Campo(f, "TxTnomempresa").Text = "CLINICA"
            Pulsar(f, "BtnAcep")
            ' The file name carries the company name. Invoice 1791 must give three lines, each
            ' headed by the company and naming the invoice and the entity, with its 50,00 on the
            ' first two lines.
            Dim vc = IO.Directory.GetFiles(carpeta, "VISUALCONTA_CLINICA_*.txt").Single
            Assert.Equal({"CLINICA;1;02/12/2026;;Factura FVP001791 ENTIDAD ORIGEN PRUEBA;FVP001791;50,00;0,00",
                          "CLINICA;1;02/12/2026;70000000;Factura FVP001791 ENTIDAD ORIGEN PRUEBA;FVP001791;0,00;50,00",
                          "CLINICA;1;02/12/2026;47700000;Factura FVP001791 ENTIDAD ORIGEN PRUEBA;FVP001791;0,00;0,00"}, IO.File.ReadAllLines(vc, Text.Encoding.GetEncoding(1252)))
            ' A completed export collapses the panel again.
            Assert.True(panel.Panel2Collapsed)
            Assert.DoesNotContain(1791, Facturas(f))
        End Using
        ' Both exported invoices end with Contabilizado set.
        Assert.Equal({True, True}, Leer("SELECT Contabilizado FROM FaVenta WHERE idFaVenta IN (1790, 1791)").Rows.Cast(Of DataRow).Select(Function(r) CBool(r(0))).ToArray)
    End Sub

End Class

''' <summary>
''' Tests of the entity form opened from its menu table. The shared helpers are private in
''' FacturacionTests, so this class keeps its own copies.
''' </summary>
Public Class EntFacturableTests

    ' Como el clic en la fila de la relación en la rejilla de pestañas de la ficha.
    Private Shared Sub Pestaña(ByVal f As Form, ByVal relacion As String)
        Dim botones = CType(Campo(f, "TDBGridBTN"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        ' TDBGridBTN lists one row per relation, keyed by the name in its first column. The row
        ' found is made current before the click.
        botones.Row = CType(botones.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) r(0).ToString = relacion)
        ' OnClick is protected, so it is raised by reflection to open the tab of the current row.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(botones, {EventArgs.Empty})
        Entorno.Esperar(100)
    End Sub

    ' En la búsqueda (047 FRMBuscar) que se abra, doble clic en la fila cuyo id (columna 0) es el dado.
    Private Shared Sub ElegirEnBuscar(ByVal id As Integer)
        Entorno.Cuando(Function(x) x.GetType.Name = "FRMBuscar",
                       Sub(x)
                           Dim grid = CType(Campo(x, "TDBGBuscar"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                           grid.Row = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(0)) = id)
                           GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
                       End Sub)
    End Sub

    ' El botón como lo pulsa el usuario: visible y entero dentro de lo que se ve de cada contenedor suyo (la
    ' pestaña, los paneles, la ficha y la ventana principal).
    Private Shared Sub PulsarVisible(ByVal f As Form, ByVal boton As String)
        ' Walks up from the button to the top form. At each level the control must be visible, and
        ' the button's screen rectangle must lie wholly inside the parent's client area; otherwise
        ' the message names the parent that hides it.
        Dim b = Campo(f, boton)
        Dim zona = b.RectangleToScreen(b.ClientRectangle)
        Dim c As Control = b
        Do While c.Parent IsNot Nothing
            Assert.True(c.Visible AndAlso c.Parent.RectangleToScreen(c.Parent.ClientRectangle).Contains(zona), boton & " no se ve en " & c.Parent.Name)
            c = c.Parent
        Loop
        Pulsar(f, boton)
    End Sub

    ' Lo escrito en la caja y la salida de ella (que le da su formato).
    Private Shared Sub Escribir(ByVal f As Form, ByVal caja As String, ByVal texto As String)
        Campo(f, caja).Text = texto
        ' OnLeave is raised by reflection so the box's leave handling gives the typed value its
        ' format, as leaving the box would.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Campo(f, caja), {EventArgs.Empty})
    End Sub

    ' Una entidad facturable nueva desde su tabla del menú, con un paciente (su búsqueda llena nombre y apellidos),
    ' un concepto (su búsqueda, con su precio y sesiones) y un documento (el fichero elegido en el diálogo), con los
    ' botones de la fila que se ven; grabada (Aceptar la cierra), listada y abierta otra vez con sus tres filas; Cerrar la cierra.
    <Fact>
    Public Sub EntidadNuevaConConceptoYDocumento()
        ' Yes answers any question raised during the test, and Mensajes is cleared so the final
        ' Assert.Empty covers only this test.
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        ' Using Datos for the first time rewrites gest_bd.cfg. Patient 1793 is recreated so its
        ' search always finds the same name.
        Datos.EjecutarSQL("DELETE FROM Paciente WHERE idPaciente = 1793")
        Datos.EjecutarSQL("INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (1793, 'EVA', 'PRUEBA', 'TRES')")
        Dim documento = IO.Path.Combine(IO.Path.GetTempPath, "contrato_prueba.pdf")
        ' A real file is written so that the file dialog can accept it.
        IO.File.WriteAllText(documento, "contrato")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1100, .Height = 850}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "EntFacturable_T_General", 421, "NORMAL")
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla)
            ' The new entity's id is read while the form is still open; every later query and the
            ' reopening use it.
            Dim id As Integer = f.idTabla
            Assert.Equal("PREEntFacturable.EntFacturable_F_General", f.GetType.FullName)
            Campo(f, "text_1").Text = "ENTIDAD NUEVA PRUEBA"

            Pestaña(f, "rlentpac")
            PulsarVisible(f, "TBtnNuevo")
            ElegirEnBuscar(1793)
            PulsarVisible(f, "BtnPaciente")
            Assert.Equal({"1793", "EVA", "PRUEBA", "TRES"}, {"txtrlentpac_2", "paciente_1", "paciente_2", "paciente_3"}.Select(Function(c) Campo(f, c).Text))
            PulsarVisible(f, "btnAceptar")
            Assert.Equal(1793, CInt(Leer("SELECT idPaciente FROM RlEntPac WHERE idEntFacturable = " & id).Rows(0)(0)))

            Pestaña(f, "rlentcnt")
            PulsarVisible(f, "TBtnNuevo")
            ElegirEnBuscar(1701)
            PulsarVisible(f, "BtnCntFacturable")
            ' The concept search fills the concept id, its name and a price of 30, and leaves the
            ' sessions empty. The next two calls overwrite price and sessions.
            Assert.Equal({"1701", "Sesión de fisioterapia", "30", ""}, {"txtrlentcnt_2", "txtrlentcnt_5", "txtrlentcnt_3", "txtrlentcnt_4"}.Select(Function(c) Campo(f, c).Text))
            Escribir(f, "txtrlentcnt_3", "27")
            Escribir(f, "txtrlentcnt_4", "10")
            PulsarVisible(f, "btnAceptar")
            ' The saved relation must hold the typed 27 and 10, not the values the search filled
            ' in.
            Assert.Equal("1701|27|10|Sesión de fisioterapia", String.Join("|", Leer("SELECT idCntFacturable, Precio, NumSesiones, Concepto FROM RlEntCnt WHERE idEntFacturable = " & id).Rows(0).ItemArray))

            Pestaña(f, "entdocumento")
            PulsarVisible(f, "TBtnNuevo")
            Campo(f, "txtentdocumento_3").Text = "Contrato"
            ' El diálogo de Mono (DialogForm): el nombre del fichero escrito en su caja y Abrir.
            Dim dialogo = CType(f.GetType.GetProperty("OFFichero", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), FileDialog)
            ' Registered before btnBuscarFichero because the dialog opens modally and only the
            ' timer action can close it.
            Entorno.Cuando(Function(x) x.GetType.Name = "DialogForm",
                           Sub(x)
                               CType(GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialogo), ComboBox).Text = documento
                               CType(x.AcceptButton, Button).PerformClick()
                           End Sub)
            PulsarVisible(f, "btnBuscarFichero")
            Assert.Equal(documento, Campo(f, "txtentdocumento_4").Text)
            PulsarVisible(f, "btnAceptar")
            Assert.Equal("Contrato|" & documento, String.Join("|", Leer("SELECT Descripcion, Ruta FROM EntDocumento WHERE idEntFacturable = " & id).Rows(0).ItemArray))

            PulsarVisible(f, "TBtnAceptar")
            ' Accepting the form saves the name typed at the start.
            Assert.Equal("ENTIDAD NUEVA PRUEBA", Leer("SELECT RazonSocial FROM EntFacturable WHERE idEntFacturable = " & id).Rows(0)(0))
            ' The table's grid lists the new id once the form is accepted.
            Assert.Contains(id, Filas(tabla))
            Assert.True(f.IsDisposed)
            f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla, id)
            For Each relacion In {"rlentpac", "rlentcnt", "entdocumento"}
                Pestaña(f, relacion)
                ' Reopened, each of the three tabs shows exactly the one row saved through it.
                Assert.Equal(1, CType(CType(Campo(f, "TDBGrid1"), C1.Win.C1TrueDBGrid.C1TrueDBGrid).DataSource, DataTable).Rows.Count)
            Next
            PulsarVisible(f, "TBtnCerrar")
            Assert.True(f.IsDisposed)
            ' The whole sequence must pass without any message box.
            Assert.Empty(Entorno.Mensajes)
        End Using
    End Sub

    ' Una entidad nueva con un domicilio grabado en su pestaña, cerrada sin Aceptar: se borra con sus filas de relación.
    <Fact>
    Public Sub EntidadNuevaCerradaSinGrabarNoDejaFilas()
        ' Yes answers the questions the form may ask when closed without accepting.
        Entorno.Responder(DialogResult.Yes)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1100, .Height = 850}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "EntFacturable_T_General", 421, "NORMAL")
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla)
            Dim id As Integer = f.idTabla
            Pestaña(f, "entdomicilio")
            PulsarVisible(f, "TBtnNuevo")
            Campo(f, "txtentdomicilio_3").Text = "Calle Sola 1"
            PulsarVisible(f, "btnAceptar")
            ' The address row is already in the database while the entity has not been accepted.
            Assert.Equal(1, Leer("SELECT * FROM EntDomicilio WHERE idEntFacturable = " & id).Rows.Count)
            PulsarVisible(f, "TBtnCerrar")
            ' Closing without Aceptar must remove both the new entity and its address.
            Assert.Equal(0, Leer("SELECT * FROM EntFacturable WHERE idEntFacturable = " & id).Rows.Count)
            Assert.Equal(0, Leer("SELECT * FROM EntDomicilio WHERE idEntFacturable = " & id).Rows.Count)
        End Using
    End Sub

End Class
