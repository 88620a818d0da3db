Imports System.Windows.Forms
Imports PREEjecutarAccionAdvGrid
Imports Xunit

''' <summary>
''' Recepción de citas (024), histórico de citas (025), listado de facturación (018) y eliminar líneas de
''' facturas (017): las pantallas de acción abiertas como las abre MenuMDI.CrearEnsambladoEAExterna, sobre citas,
''' conceptos y facturas propias (ids 1301..1399).
''' </summary>
Public Class AccionesTests

    ''' <summary>
    ''' The test day, 10 November 2026. The inserts write dates day first, so '10/11/2026' is this
    ''' day and cita 1304 on '12/11/2026' falls inside Dia..Dia.AddDays(2) but outside a search of
    ''' Dia alone.
    ''' </summary>
    Private Shared ReadOnly Dia As New Date(2026, 11, 10)

    ''' <summary>
    ''' Brings the data back to a known state for each test. Every id in 1300..1399 is wiped from
    ''' the tables used and rebuilt, so rows that one test received, edited or deleted are gone
    ''' before the next one starts.
    ''' </summary>
    Private Shared Sub Preparar()
        Entorno.Preparar()
        ' Deletes go from rows that point to others toward the rows they point to: concepts before
        ' citas, invoice lines before invoices, entity-concept links before entities and concepts.
        ' The inserts go the other way. Concepts are also deleted by idAgeCita because rows the
        ' screens add for these citas may get ids outside the range. Cita 1303 gets no AgeConcepto
        ' row, which NoRecepcionaLaCitaSinConcepto relies on.
        For Each orden In {"DELETE FROM AgeConcepto WHERE idAgeConcepto BETWEEN 1300 AND 1399 OR idAgeCita BETWEEN 1300 AND 1399",
                           "DELETE FROM AgeCita WHERE idAgeCita BETWEEN 1300 AND 1399",
                           "DELETE FROM FaVentaLin WHERE idFaVenta BETWEEN 1300 AND 1399",
                           "DELETE FROM FaVenta WHERE idFaVenta BETWEEN 1300 AND 1399",
                           "DELETE FROM RlEntCnt WHERE idRlEntCnt BETWEEN 1300 AND 1399",
                           "DELETE FROM CntFacturable WHERE idCntFacturable BETWEEN 1300 AND 1399",
                           "DELETE FROM EntFacturable WHERE idEntFacturable BETWEEN 1300 AND 1399",
                           "DELETE FROM Paciente WHERE idPaciente BETWEEN 1300 AND 1399",
                           "DELETE FROM Personal WHERE idPersonal BETWEEN 1300 AND 1399",
                           "INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (1301, 'Ana', 'Ruiz', 'Gil'), (1302, 'Luis', 'Pardo', 'Sanz')",
                           "INSERT INTO Personal (idPersonal, Nombre, Apellido1, Apellido2) VALUES (1301, 'Marta', 'Vidal', 'Ros')",
                           "INSERT INTO EntFacturable (idEntFacturable, RazonSocial) VALUES (1301, 'FREMAP MUTUA DE PRUEBA'), (1302, 'Otra mutua de prueba')",
                           "INSERT INTO CntFacturable (idCntFacturable, Descripcion, Precio, idTipIva) VALUES (1301, 'Sesión de rehabilitación', 25, 0)",
                           "INSERT INTO RlEntCnt (idRlEntCnt, idEntFacturable, idCntFacturable, Concepto, Precio, NumSesiones) VALUES (1301, 1301, 1301, 'Sesión de rehabilitación', 25, 1), (1302, 1302, 1301, 'Sesión de rehabilitación', 30, 1)",
                           "INSERT INTO AgeCita (idAgeCita, idTipAgecita, Fecha, HoraInicio, HoraFin, idEntFacturable, idPaciente, idPersonal, idTipSala, idTipRegistro, Recepcionada, Confirmar) VALUES " &
                           "(1301, 1, '10/11/2026', '09:00', '09:30', 1301, 1301, 1301, 0, 0, 0, 0), (1302, 1, '10/11/2026', '10:00', '10:30', 1302, 1302, 1301, 0, 0, 0, 0), " &
                           "(1303, 1, '10/11/2026', '11:00', '11:30', 1301, 1302, 1301, 0, 0, 0, 0), (1304, 1, '12/11/2026', '09:00', '09:30', 1301, 1301, 1301, 0, 0, 0, 0)",
                           "INSERT INTO AgeConcepto VALUES (1301, 1301, 1301, NULL, NULL, 0, 0), (1302, 1302, 1302, NULL, NULL, 0, 0), (1304, 1304, 1301, NULL, NULL, 0, 0)"}
            Datos.EjecutarSQL(orden)
        Next
        ' Messages from Entorno.Preparar are dropped, so each test's checks on Entorno.Mensajes
        ' see only what its own screens produce. Responder is called here with no argument; the
        ' invoice tests call it again with DialogResult.Yes.
        Entorno.Mensajes.Clear()
        Entorno.Responder()
    End Sub

    ' Como CrearEnsambladoEAExterna: la clase de la entrada del menú, NombreForm, usuario, idCfgCampo y ventana hija del MDI.
    Private Shared Function Abrir(Of T As frmEjecutarAccionAdvGrid)(ByVal mdi As Form, ByVal idCfgCampo As Integer) As T
        ' The form is built through Activator, so T needs a public parameterless constructor.
        ' NombreForm is the bare type name, idUsuario is 1 and idCfgCampo is the menu entry passed
        ' in (112, 113, 414 or 413 here); all three are set before AbrirVentana places the form in
        ' mdi, and Esperar runs before the test touches it.
        Dim formu = CType(Activator.CreateInstance(GetType(T)), frmEjecutarAccionAdvGrid)
        formu.NombreForm = GetType(T).Name
        formu.idUsuario = 1
        formu.idCfgCampo = idCfgCampo
        Call New NEGGeneral.General().AbrirVentana(formu, mdi, 0)
        Entorno.Esperar()
        Return CType(formu, T)
    End Function

    ''' <summary>
    ''' A shown MDI container gives AbrirVentana a parent window, and the reports opened later are
    ''' looked up among its MdiChildren.
    ''' </summary>
    Private Shared Function NuevoMdi() As Form
        Dim mdi As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1200, 800)}
        mdi.Show()
        Return mdi
    End Function

    ''' <summary>
    ''' Depth-first search: the control itself wins, otherwise the first child subtree, in Controls
    ''' order, that holds a DataGridView. It gives Nothing when there is none, because
    ''' FirstOrDefault finds no match.
    ''' </summary>
    Private Shared Function Rejilla(ByVal c As Control) As DataGridView
        If TypeOf c Is DataGridView Then Return CType(c, DataGridView)
        Return c.Controls.Cast(Of Control).Select(Function(h) Rejilla(h)).FirstOrDefault(Function(d) d IsNot Nothing)
    End Function

    ' El usuario pulsa con el ratón la casilla Seleccion de la fila.
    Private Shared Sub Marcar(ByVal f As frmEjecutarAccionAdvGrid, ByVal fila As Integer, Optional ByVal campo As String = "Seleccion")
        ' The column is found by its bound field, not its header text, and the click aims at the
        ' middle of the cell rectangle: a cell at X 200 and 80 wide is hit at X 240. With
        ' cutOverflow False, the full cell rectangle is used even when the cell is partly scrolled
        ' off.
        Dim r = Rejilla(f.GC)
        Dim columna = r.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = campo)
        Dim celda = r.GetCellDisplayRectangle(columna.Index, fila, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, celda.X + celda.Width \ 2, celda.Y + celda.Height \ 2, 0)
        ' The protected handlers are called through reflection in the order of a real click (down,
        ' up, then click), so whatever the grid does on each one runs. Esperar(50) lets queued
        ' work settle.
        For Each metodo In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(r, {e})
        Next
        Entorno.Esperar(50)
    End Sub

    ' Ejecutar proceso y el clic en la opción del menú (en Mono, PerformClick no lanza ItemClicked).
    Private Shared Sub Ejecutar(ByVal f As frmEjecutarAccionAdvGrid)
        ' Only the first item of the process menu is clicked, so the run action of each screen is
        ' taken from that position.
        Entorno.Pulsar(f, "btnEjecutarProceso")
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.CmBtnEjecutarProceso, {New ToolStripItemClickedEventArgs(f.CmBtnEjecutarProceso.Items(0))})
        Entorno.Esperar()
    End Sub

    ' En la búsqueda (019 frmBuscar) el usuario hace doble clic en la fila del id dado.
    Private Shared Sub ElegirEnBusqueda(ByVal id As Integer)
        ' The reply is registered before the caller presses the button that opens the search,
        ' which is the order every caller uses. It focuses the row whose first column equals id
        ' (First throws if none matches), points at it and double-clicks the grid.
        Entorno.Cuando(Function(d) TypeOf d Is PREHerramientaBuscarAG.frmBuscar,
                       Sub(d)
                           Dim b = CType(d, PREHerramientaBuscarAG.frmBuscar)
                           b.GV.FocusedRowHandle = Enumerable.Range(0, b.GV.RowCount).First(Function(i) CInt(b.GV.GetRowCellValue(i, b.GV.Columns(0))) = id)
                           BuscarTests.Apuntar(Rejilla(b.GC), b.GV.FocusedRowHandle)
                           GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Rejilla(b.GC), {EventArgs.Empty})
                       End Sub)
    End Sub

    ''' <summary>
    ''' Every row of the column is read as text, so the checks compare with string arrays such as
    ''' {"1301", "1302"}.
    ''' </summary>
    Private Shared Function Filas(ByVal f As frmEjecutarAccionAdvGrid, ByVal columna As String) As List(Of String)
        Return Enumerable.Range(0, f.GV.RowCount).Select(Function(i) f.GV.GetRowCellValue(i, columna).ToString).ToList
    End Function

    ' Busca las citas del día, marca dos y las recepciona; sin ninguna marcada, el aviso del código.
    <Fact>
    Public Sub RecepcionaLasCitasMarcadas()
        Preparar()
        Using mdi = NuevoMdi()
            Dim f = Abrir(Of PRERecepcionCitas.EA_RecepcionCitas_T_General)(mdi, 112)
            CType(Entorno.Campo(f, "dtFecInicio"), DateTimePicker).Value = Dia
            CType(Entorno.Campo(f, "dtFecFin"), DateTimePicker).Value = Dia
            ' With both dates on Dia, citas 1301, 1302 and 1303 are listed and 1304 is not. Row 1
            ' is cita 1302, whose concept row is 1302.
            Entorno.Pulsar(f, "btnBuscar")
            Assert.Equal({"1301", "1302", "1303"}, Filas(f, "idAgeCita"))
            Assert.Equal({"Sesión de rehabilitación", "1"}, {f.GV.GetRowCellValue(0, "Concepto facturable").ToString, f.GV.GetRowCellValue(0, "Cantidad").ToString})
            ' Pago con talón: marca la casilla y pulsa Intro.
            Marcar(f, 1, "Talon")
            ' Enter goes to the grid's protected OnKeyDown. The check reads AgeConcepto directly,
            ' so the talón must be stored by this key, before any process runs.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Rejilla(f.GC), {New KeyEventArgs(Keys.Enter)})
            Assert.Equal(True, Leer("SELECT Talon FROM AgeConcepto WHERE idAgeConcepto = 1302").Rows(0)(0))
            ' Rows 0 and 1 are citas 1301 and 1302. Cita 1303 stays unmarked and 1304 was never
            ' listed, so only the first two are expected as received.
            Marcar(f, 0)
            Marcar(f, 1)
            Ejecutar(f)
            Assert.Equal({"1301|True", "1302|True", "1303|False", "1304|False"},
                         Leer("SELECT idAgeCita, Recepcionada FROM AgeCita WHERE idAgeCita BETWEEN 1300 AND 1399 ORDER BY idAgeCita").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & r(1).ToString))
            Assert.Equal({"Citas recepcionadas: Las citas se han recepcionado correctamente"}, Entorno.Mensajes)

            ' Messages are cleared so the second run is checked on its own; with no row marked it
            ' must give the warning.
            Entorno.Mensajes.Clear()
            Ejecutar(f)
            Assert.Equal({"Recepcionar citas: No ha seleccionado ninguna cita para recepcionar"}, Entorno.Mensajes)
        End Using
    End Sub

    ' Cambia a 2 la cantidad del concepto de la primera cita (Intro) y después le marca el talón: el talón queda guardado.
    <Fact>
    Public Sub TalonTrasCambiarLaCantidadDelConcepto()
        Preparar()
        Using mdi = NuevoMdi()
            Dim f = Abrir(Of PRERecepcionCitas.EA_RecepcionCitas_T_General)(mdi, 112)
            CType(Entorno.Campo(f, "dtFecInicio"), DateTimePicker).Value = Dia
            CType(Entorno.Campo(f, "dtFecFin"), DateTimePicker).Value = Dia
            Entorno.Pulsar(f, "btnBuscar")
            ' Clicking the Cantidad cell makes it current, so BeginEdit edits that cell and
            ' ProcessDialogKey with Enter ends the edit as the key would.
            Marcar(f, 0, "Cantidad")
            Dim r = Rejilla(f.GC)
            r.BeginEdit(True)
            r.EditingControl.Text = "2"
            GetType(DataGridView).GetMethod("ProcessDialogKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(r, {Keys.Enter})
            Entorno.Esperar(50)
            Marcar(f, 0, "Talon")
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Rejilla(f.GC), {New KeyEventArgs(Keys.Enter)})
            ' After the quantity change, cita 1301 is expected to have two concept rows. MAX over
            ' Talon cast to int being 1 means at least one of them holds the talón, and no message
            ' may appear.
            Assert.Equal({2, 1}, Leer("SELECT COUNT(*), MAX(CAST(Talon AS int)) FROM AgeConcepto WHERE idAgeCita = 1301").Rows(0).ItemArray.Select(Function(v) CInt(v)))
            Assert.Empty(Entorno.Mensajes)
        End Using
    End Sub

    ' Una cita marcada sin concepto facturable no se recepciona y el aviso la nombra; las demás, sí.
    <Fact>
    Public Sub NoRecepcionaLaCitaSinConcepto()
        Preparar()
        Using mdi = NuevoMdi()
            Dim f = Abrir(Of PRERecepcionCitas.EA_RecepcionCitas_T_General)(mdi, 112)
            CType(Entorno.Campo(f, "dtFecInicio"), DateTimePicker).Value = Dia
            CType(Entorno.Campo(f, "dtFecFin"), DateTimePicker).Value = Dia
            Entorno.Pulsar(f, "btnBuscar")
            Marcar(f, 0)
            ' Row 2 is cita 1303 of patient 1302, which has no AgeConcepto row. Row 0 is cita 1301
            ' with its concept, and cita 1302 is left unmarked.
            Marcar(f, 2)
            Ejecutar(f)
            Assert.Equal({"1301|True", "1302|False", "1303|False"},
                         Leer("SELECT idAgeCita, Recepcionada FROM AgeCita WHERE idAgeCita BETWEEN 1301 AND 1303 ORDER BY idAgeCita").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & r(1).ToString))
            Assert.Single(Entorno.Mensajes)
            Assert.StartsWith("Citas no recepcionadas: Las siguientes citas no se han podido recepcionar", Entorno.Mensajes(0))
            ' The warning names the patient of cita 1303 with its date, and not Ana Ruiz Gil,
            ' whose cita 1301 went through.
            Assert.Contains("- Luis Pardo Sanz, día 10/11/2026", Entorno.Mensajes(0))
            Assert.DoesNotContain("Ana Ruiz Gil", Entorno.Mensajes(0))
        End Using
    End Sub

    ' Las citas de un paciente elegido en la búsqueda y, sin paciente, las de todos; los dos informes en el visor.
    <Fact>
    Public Sub HistoricoDeUnPacienteYDeTodosConSusInformes()
        Preparar()
        Using mdi = NuevoMdi()
            Dim f = Abrir(Of PREEAHistoricoCitas.EA_HistoricoCitas_T_General)(mdi, 113)
            CType(Entorno.Campo(f, "DTPFechaDesde"), DateTimePicker).Value = Dia
            CType(Entorno.Campo(f, "DTPFechaHasta"), DateTimePicker).Value = Dia.AddDays(2)
            ' The search reply is set before BtnBuscarPaciente opens it. Patient 1301 has citas
            ' 1301 and 1304 in the three days.
            ElegirEnBusqueda(1301)
            Entorno.Pulsar(f, "BtnBuscarPaciente")
            Entorno.Pulsar(f, "BtnFiltrar")
            Assert.Equal({"1301", "1304"}, Filas(f, "idAgeCita"))
            ' After BtnLimpiar no patient filters the list, so other citas in the database may
            ' show; only ids starting with 13 are compared.
            Entorno.Pulsar(f, "BtnLimpiar")
            Entorno.Pulsar(f, "BtnFiltrar")
            Assert.Equal({"1301", "1302", "1303", "1304"}, Filas(f, "idAgeCita").Where(Function(s) s.StartsWith("13")))

            ' Sin citas en las fechas: el aviso, y la rejilla sigue como estaba.
            CType(Entorno.Campo(f, "DTPFechaHasta"), DateTimePicker).Value = Dia.AddYears(-20)
            ' DTPFechaHasta is 20 years before Dia, so the range is empty: the grid keeps its four
            ' test citas and the warning is the only effect.
            Entorno.Pulsar(f, "BtnFiltrar")
            Assert.Equal(4, Filas(f, "idAgeCita").Where(Function(s) s.StartsWith("13")).Count)
            Assert.Equal({"Histórico Citas - Busqueda: No hay información para la busqueda realizada."}, Entorno.Mensajes)
            ' Restores the range Dia..Dia+2 before the reports are opened.
            CType(Entorno.Campo(f, "DTPFechaHasta"), DateTimePicker).Value = Dia.AddDays(2)

            Entorno.Pulsar(f, "btnInformeFremap")
            Entorno.Pulsar(f, "btnCitasDia")
            Dim informes = mdi.MdiChildren.OfType(Of frmReport).ToList
            ' The file names are cut from "\RECURSOS" on, so the check does not depend on the
            ' folder the program runs from. FREMAP is expected first, in opening order.
            Assert.Equal({"\RECURSOS\RPT\Facturacion_FREMAP.rpt", "\RECURSOS\RPT\Citas_Dia.rpt"}, informes.Select(Function(i) i.reportDocument1.FileName.Substring(i.reportDocument1.FileName.IndexOf("\RECURSOS"))))
            Dim fremap = CType(Rejilla(informes(0)).DataSource, DataTable)
            ' Distinct folds Ana's two FREMAP citas, 1301 and 1304, into one pair. The expected
            ' list has only Ana, although cita 1303 of Luis is under the same entity.
            Assert.Equal({"Ana Ruiz Gil|Sesión de rehabilitación"},
                         fremap.Rows.Cast(Of DataRow).Where(Function(r) r("Entidad").ToString = "FREMAP MUTUA DE PRUEBA").Select(Function(r) r("Paciente").ToString & "|" & r("Concepto").ToString).Distinct)
            Dim citasDia = CType(Rejilla(informes(1)).DataSource, DataTable)
            ' All four test citas have professional 1301, Marta Vidal Ros, and three rows are
            ' expected for her.
            Assert.Equal(3, citasDia.Rows.Cast(Of DataRow).Count(Function(r) r("Profesional").ToString = "Marta Vidal Ros"))
        End Using
        ' This is checked after the Using, so the empty-range warning must be the only message of
        ' the whole test.
        Assert.Single(Entorno.Mensajes)
    End Sub

    ' Cada opción del menú Imprimir (los informes de la entrada, CfgInforme) abre su informe con las citas listadas.
    <Fact>
    Public Sub ImprimeLosInformesDelMenuConLasCitasListadas()
        Preparar()
        Using mdi = NuevoMdi()
            Dim f = Abrir(Of PREEAHistoricoCitas.EA_HistoricoCitas_T_General)(mdi, 113)
            CType(Entorno.Campo(f, "DTPFechaDesde"), DateTimePicker).Value = Dia
            CType(Entorno.Campo(f, "DTPFechaHasta"), DateTimePicker).Value = Dia.AddDays(2)
            ElegirEnBusqueda(1301)
            Entorno.Pulsar(f, "BtnBuscarPaciente")
            Entorno.Pulsar(f, "BtnFiltrar")
            Assert.Equal({"1301", "1304"}, Filas(f, "idAgeCita"))
            Entorno.Pulsar(f, "btnImprimir")
            ' Every item of the print menu is clicked through the protected OnItemClicked, and
            ' each one is expected to open one frmReport.
            For Each opcion As ToolStripItem In f.CmBtnImprimir.Items
                GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.CmBtnImprimir, {New ToolStripItemClickedEventArgs(opcion)})
            Next
            Dim informes = mdi.MdiChildren.OfType(Of frmReport).ToList
            Assert.Equal({"\RECURSOS\RPT\Facturacion_FREMAP.rpt", "\RECURSOS\RPT\Citas_Dia.rpt"}, informes.Select(Function(i) i.reportDocument1.FileName.Substring(i.reportDocument1.FileName.IndexOf("\RECURSOS"))))
            ' Las dos citas listadas de Ana Ruiz, con su concepto de FREMAP; las de Luis Pardo (1302, 1303) no están listadas.
            Assert.Equal({"10/11/2026|Sesión de rehabilitación", "12/11/2026|Sesión de rehabilitación"},
                         CType(Rejilla(informes(0)).DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CDate(r("Fecha")).ToString("dd/MM/yyyy") & "|" & r("Concepto").ToString))
            ' The Citas_Dia report holds the same two listed citas, so both rows are Ana's.
            Assert.Equal({"Ana Ruiz Gil", "Ana Ruiz Gil"}, CType(Rejilla(informes(1)).DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Paciente").ToString))
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Las citas de una entidad elegida, solo las recepcionadas, y el listado a PDF.
    <Fact>
    Public Sub ListaLasCitasDeLaEntidadRecepcionadas()
        Preparar()
        ' Only citas 1301 and 1304 are marked received. Entity 1301 has citas 1301, 1303 and 1304,
        ' so the first search lists three and the received-only search lists two.
        Datos.EjecutarSQL("UPDATE AgeCita SET Recepcionada = 1 WHERE idAgeCita IN (1301, 1304)")
        Using mdi = NuevoMdi()
            Dim f = Abrir(Of PREEAListadoFacturacion.EA_ListadoFacturacion_T_General)(mdi, 414)
            CType(Entorno.Campo(f, "dtFechaDesde"), DateTimePicker).Value = Dia
            CType(Entorno.Campo(f, "dtFechaHasta"), DateTimePicker).Value = Dia.AddDays(2)
            CType(Entorno.Campo(f, "rbEntidad"), RadioButton).Checked = True
            ElegirEnBusqueda(1301)
            Entorno.Pulsar(f, "BtnBuscarEntidad")
            ' The entity picked in the search comes back by name in txtEntidad.
            Assert.Equal("FREMAP MUTUA DE PRUEBA", Entorno.Campo(f, "txtEntidad").Text)
            Entorno.Pulsar(f, "BtnBuscar")
            Assert.Equal({"1301", "1303", "1304"}, Filas(f, "idAgeCita"))
            CType(Entorno.Campo(f, "rbRecepcionadas"), RadioButton).Checked = True
            Entorno.Pulsar(f, "BtnBuscar")
            Assert.Equal({"1301", "1304"}, Filas(f, "idAgeCita"))
            Assert.Equal("Sesión de rehabilitación", f.GV.GetRowCellValue(0, "Concepto"))

            ' PDF output is counted as files in RECURSOS\PDF under Entorno.Carpeta. The folder is
            ' created first, so GetFiles works on the first run.
            Dim carpeta = IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "PDF")
            IO.Directory.CreateDirectory(carpeta)
            Dim antes = IO.Directory.GetFiles(carpeta).Length
            Dim menu = CType(Entorno.Campo(f, "btnHerramientas"), Button).ContextMenuStrip
            Try
                ' Invoke wraps the screen's exception in TargetInvocationException, so the filter
                ' looks at GetBaseException. Any other exception still fails the test.
                GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(menu, {New ToolStripItemClickedEventArgs(menu.Items("GenerarPDFTStripMItem"))})
            Catch ex As Exception When TypeOf ex.GetBaseException Is System.ComponentModel.Win32Exception
                ' Tras escribirlo lo abre con su programa (Process.Start), que en Mono sin escritorio no hay.
            End Try
            ' Exactly one new file must have been written.
            Assert.Equal(antes + 1, IO.Directory.GetFiles(carpeta).Length)
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Las líneas de la factura de una entidad; al borrar las marcadas salen de FaVentaLin, la cita queda libre y la
    ' cabecera se recalcula (IVA de la cabecera); la factura sin líneas se borra.
    <Fact>
    Public Sub EliminaLasLineasMarcadasYRecalculaLaFactura()
        Preparar()
        ' Invoice 1301, of entity 1301, has three lines of 25: SubTotal 75 and IvaEuros 7.5, a
        ' tenth of the base. Invoice 1302 belongs to entity 1302 and is never listed. Concepts
        ' 1301 and 1304 point at their lines, as invoiced citas would.
        For Each orden In {"INSERT INTO FaVenta (idFaVenta, NumOficial, Fecha, idEntFacturable, idTipIva, SubTotal, DescPor, BaseImponible, IvaEuros, Total, idPaciente) VALUES " &
                           "(1301, 'F-1301', '15/11/2026', 1301, 3, 75, 0, 75, 7.5, 82.5, -1), (1302, 'F-1302', '15/11/2026', 1302, 3, 30, 0, 30, 3, 33, -1)",
                           "INSERT INTO FaVentaLin (idFaVentaLin, idFaVenta, Orden, idCntFacturable, DesLinea, Cantidad, PreUni, Subtotal, Total) VALUES " &
                           "(1301, 1301, 1, 1301, 'Sesión 1301', 1, 25, 25, 25), (1303, 1301, 2, 1301, 'Sesión 1303', 1, 25, 25, 25), (1304, 1301, 3, 1301, 'Sesión 1304', 1, 25, 25, 25), " &
                           "(1302, 1302, 1, 1301, 'Sesión 1302', 1, 30, 30, 30)",
                           "UPDATE AgeConcepto SET idFaVenta = 1301, idFaVentaLin = idAgeConcepto WHERE idAgeConcepto IN (1301, 1304)",
                           "UPDATE AgeConcepto SET idFaVenta = 1302, idFaVentaLin = 1302 WHERE idAgeConcepto = 1302"}
            Datos.EjecutarSQL(orden)
        Next
        ' Yes answers the delete confirmations.
        Entorno.Responder(DialogResult.Yes)
        Using mdi = NuevoMdi()
            Dim f = Abrir(Of PREEAEliminarFacturas.EA_EliminarFacturas_T_General)(mdi, 413)
            ElegirEnBusqueda(1301)
            Entorno.Pulsar(f, "btnBuscarEntidad")
            Entorno.Pulsar(f, "btnBuscar")
            Assert.Equal({"Sesión 1301", "Sesión 1303", "Sesión 1304"}, Filas(f, "Concepto"))
            ' Sin nada marcado, no se borra nada.
            Ejecutar(f)
            ' With nothing marked, the four lines remain: three of invoice 1301 and one of 1302.
            Assert.Equal(4, Leer("SELECT * FROM FaVentaLin WHERE idFaVenta BETWEEN 1300 AND 1399").Rows.Count)
            Marcar(f, 0)
            Marcar(f, 2)
            Ejecutar(f)
            Assert.Equal({"Sesión 1303"}, Filas(f, "Concepto"))
            Assert.Equal({"1302", "1303"}, Leer("SELECT idFaVentaLin FROM FaVentaLin WHERE idFaVenta BETWEEN 1300 AND 1399 ORDER BY idFaVentaLin").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
            ' The concepts of the deleted lines lose both invoice links, which frees their citas.
            Assert.Equal(0, Leer("SELECT * FROM AgeConcepto WHERE idAgeConcepto IN (1301, 1304) AND (idFaVenta IS NOT NULL OR idFaVentaLin IS NOT NULL)").Rows.Count)
            Dim cabecera = Leer("SELECT SubTotal, BaseImponible, IvaEuros, Total FROM FaVenta WHERE idFaVenta = 1301").Rows(0)
            ' The header is recomputed from the one remaining line of 25: SubTotal and base 25,
            ' IVA 2.5 at the same tenth as 7.5 on 75, and total 27.5.
            Assert.Equal({25.0, 25.0, 2.5, 27.5}, cabecera.ItemArray.Select(Function(v) CDbl(v)))

            ' Marking the last line and running again empties the invoice, so the whole invoice is
            ' deleted.
            Marcar(f, 0)
            Ejecutar(f)
            Assert.Equal(0, Leer("SELECT * FROM FaVenta WHERE idFaVenta = 1301").Rows.Count)
        End Using
        ' Messages starting "Eliminar lineas de factura:" are allowed; any other message fails.
        Assert.Empty(Entorno.Mensajes.Where(Function(m) Not m.StartsWith("Eliminar lineas de factura:")))
    End Sub

    ' Eliminar líneas con el IVA por línea (la cabecera sin IVA, como la deja 041): la cabecera se rehace con el IVA de las líneas que quedan.
    <Fact>
    Public Sub RecalculaLaFacturaConElIvaPorLinea()
        Preparar()
        ' The header has IVA 0 and base 50, while each of the two lines of 25 carries its own 2.5
        ' of IVA and a total of 27.5.
        For Each orden In {"INSERT INTO FaVenta (idFaVenta, NumOficial, Fecha, idEntFacturable, idTipIva, SubTotal, DescPor, BaseImponible, IvaEuros, Total, idPaciente) VALUES (1303, 'F-1303', '15/11/2026', 1302, 0, 55, 0, 50, 0, 55, -1)",
                           "INSERT INTO FaVentaLin (idFaVentaLin, idFaVenta, Orden, idCntFacturable, DesLinea, Cantidad, PreUni, Subtotal, IVAEuros, Total) VALUES " &
                           "(1307, 1303, 1, 1301, 'Sesión A', 1, 25, 25, 2.5, 27.5), (1308, 1303, 2, 1301, 'Sesión B', 1, 25, 25, 2.5, 27.5)"}
            Datos.EjecutarSQL(orden)
        Next
        Entorno.Responder(DialogResult.Yes)
        Using mdi = NuevoMdi()
            Dim f = Abrir(Of PREEAEliminarFacturas.EA_EliminarFacturas_T_General)(mdi, 413)
            ElegirEnBusqueda(1302)
            Entorno.Pulsar(f, "btnBuscarEntidad")
            Entorno.Pulsar(f, "btnBuscar")
            Assert.Equal({"Sesión A", "Sesión B"}, Filas(f, "Concepto"))
            ' Line Sesión A is removed and Sesión B remains.
            Marcar(f, 0)
            Ejecutar(f)
        End Using
        Dim cabecera = Leer("SELECT SubTotal, BaseImponible, IvaEuros, Total FROM FaVenta WHERE idFaVenta = 1303").Rows(0)
        ' Read after the window is closed: SubTotal and base are 25 from the remaining line, the
        ' header IvaEuros stays 0, and Total 27.5 is 25 plus that line's 2.5.
        Assert.Equal({25.0, 25.0, 0.0, 27.5}, cabecera.ItemArray.Select(Function(v) CDbl(v)))
    End Sub
End Class
