Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' La agenda médica (037 frmAgendaMedicoHC) como la abre el menú, con la cita (036), el episodio
''' clínico y la asignación de consulta. Cada prueba trabaja en su propio día de 2027 (filas 1250..1299).
''' </summary>
Public Class AgendaMedicoTests

    ''' <summary>
    ''' Builds the agenda the way every test opens it. Entorno.Preparar runs first, and earlier
    ''' captured messages are cleared so assertions on Entorno.Mensajes only see this form's
    ''' messages. Yes is set as the answer before the form exists, so prompts raised while loading,
    ''' or later by deletes and pastes, get Yes. The constructor argument 1 is the same idPersonal
    ''' that the tests' SQL filters on. Show is non-modal, so the test keeps the thread, and callers
    ''' wrap the form in Using to dispose it.
    ''' </summary>
    Private Shared Function Agenda() As PREAgendaMedicoHC.frmAgendaMedicoHC
        Entorno.Preparar()
        Entorno.Mensajes.Clear()
        Entorno.Responder(DialogResult.Yes)
        Dim f As New PREAgendaMedicoHC.frmAgendaMedicoHC(1)
        f.Show()
        Entorno.Esperar()
        Return f
    End Function

    Private Shared Sub Lanzar(ByVal f As Form, ByVal manejador As String, ByVal ParamArray args As Object())
        ' Looks up the private handler by name through reflection, passes it the sender and event
        ' args from the ParamArray, then calls Entorno.Esperar. A private handler must be declared
        ' on that form class itself. GetMethod returns Nothing for an unknown name, so a misspelt
        ' handler fails with NullReferenceException. An exception thrown inside the handler
        ' reaches the test wrapped in TargetInvocationException.
        f.GetType.GetMethod(manejador, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, args)
        Entorno.Esperar()
    End Sub

    ' El usuario pulsa un día del calendario (vacío: la agenda lo llena con los huecos del horario).
    Private Shared Sub Dia(ByVal f As Form, ByVal fecha As Date)
        ' Every AgeCita row of that date is deleted first, for all staff, so the DayClick finds
        ' the day empty and fills it again from the schedule. That gives each test a known set of
        ' slots whatever earlier runs left. The date is written as dd/MM/yyyy, the same text form
        ' the other queries compare Fecha against.
        Entorno.Datos.EjecutarSQL("DELETE FROM AgeCita WHERE Fecha='" & Format(fecha, "dd/MM/yyyy") & "'")
        ' The calendar control is fetched by name and passed as sender, as a real click would pass
        ' it, with DayClickEventArgs carrying the clicked day.
        Lanzar(f, "Calendario_DayClick", Entorno.Campo(f, "Calendario"), New Pabo.Calendar.DayClickEventArgs(fecha))
    End Sub

    Private Shared Function Citas(ByVal f As PREAgendaMedicoHC.frmAgendaMedicoHC) As DataTable
        ' Reads whatever table the grid holds at the moment of the call. Tests call it again after
        ' each reload rather than keeping a table from before.
        Return CType(f.GCCitas.DataSource, DataTable)
    End Function

    ' Da la cita de esa hora al paciente y enfoca su fila.
    Private Shared Function Reservar(ByVal f As PREAgendaMedicoHC.frmAgendaMedicoHC, ByVal fecha As String, ByVal hora As String, ByVal idPaciente As Integer, Optional ByVal confirmada As Integer = 0) As Integer
        ' Writes the booking straight into AgeCita for idPersonal 1, with billing entity 1200 and
        ' appointment type 1; Confirmar takes the optional flag, 0 by default. fecha must be
        ' dd/MM/yyyy text and hora HH:mm as stored, for example "09:30". If no slot matches,
        ' nothing is updated, the FindIndex below yields -1, and Rows(-1) throws.
        Entorno.Datos.EjecutarSQL("UPDATE AgeCita SET idPaciente=" & idPaciente & ", idEntFacturable=1200, idTipAgecita=1, Confirmar=" & confirmada & " WHERE idPersonal=1 AND Fecha='" & fecha & "' AND HoraInicio='" & hora & "'")
        ' The grid only shows the direct database change after btnActualizar reloads it.
        Entorno.Pulsar(f, "btnActualizar")
        ' The row is found by comparing HoraInicio as text, so the first slot with that start time
        ' wins.
        Dim fila = Citas(f).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) r("HoraInicio").ToString = hora)
        ' Focusing the row makes later toolbar actions such as copy, cut, clear or the double
        ' click act on this appointment. The row handle is taken to be the table's row index.
        f.GVCitas.FocusedRowHandle = fila
        ' Returns idAgeCita, which stays the same across reloads and is what later lookups use.
        Return CInt(Citas(f).Rows(fila)("idAgeCita"))
    End Function

    ' Como Modificar (EditarCita): la cita de esa fila en su ventana, abierta sin esperar a que se cierre.
    Private Shared Function Editar(ByVal f As PREAgendaMedicoHC.frmAgendaMedicoHC, ByVal id As Integer) As PREAgendaMedicoHC.frmCita
        ' The table's DefaultView is filtered down to the one id, so dv(0) is that appointment.
        ' frmCita receives the view itself, the row's start and end text, and 1. The filter stays
        ' set on the DefaultView after return.
        Dim dv = Citas(f).DefaultView
        dv.RowFilter = "idAgeCita=" & id
        Dim c As New PREAgendaMedicoHC.frmCita(dv, dv(0)("HoraInicio").ToString, dv(0)("HoraFin").ToString, 1)
        ' Show rather than ShowDialog keeps the test running while the window is open; callers
        ' dispose it with Using.
        c.Show()
        Entorno.Esperar()
        Return c
    End Function

    ' En la búsqueda que se abra (frmBuscar), doble clic en la fila del id dado (primera columna).
    Private Shared Sub ElegirEnBuscar(ByVal id As Integer)
        ' Registers a handler for the next frmBuscar, so callers call this before the click that
        ' opens the search. In the handler, the first column of each row of b.GC's DataTable is
        ' compared with id as Integer; when no row matches, FindIndex gives -1 and that handle is
        ' focused. BuscarTests.Apuntar is then given the first DataGridView among b.GC's
        ' descendants together with the focused handle, and the double click is raised on that
        ' same grid.
        Entorno.Cuando(Function(x) TypeOf x Is PREHerramientaBuscarAG.frmBuscar,
            Sub(x)
                Dim b = CType(x, PREHerramientaBuscarAG.frmBuscar)
                b.GV.FocusedRowHandle = CType(b.GC.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(0)) = id)
                BuscarTests.Apuntar(Todos(b.GC).OfType(Of DataGridView).First, b.GV.FocusedRowHandle)
                ' OnDoubleClick is protected on Control, hence the reflection; it raises
                ' DoubleClick as a real double click on the grid would.
                GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Todos(b.GC).OfType(Of DataGridView).First, {EventArgs.Empty})
            End Sub)
    End Sub

    ' Clic derecho en el control (WM_CONTEXTMENU abre su menú) y clic en la opción dada del menú.
    Private Shared Sub ElegirDelMenu(ByVal control As Control, ByVal opcion As String)
        ' The strip is read before the message is sent, so the item lookup below uses the menu the
        ' control owns. control.ContextMenuStrip must be set, or the later calls fail on Nothing.
        Dim menu = control.ContextMenuStrip
        ' &H7B is WM_CONTEXTMENU. wParam carries the control's own handle, and an lParam of -1
        ' marks a request without a mouse position, as from the keyboard. Reading control.Handle
        ' creates the window handle if it does not exist yet.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {Message.Create(control.Handle, &H7B, control.Handle, New IntPtr(-1))})
        ' Raises OnItemClicked with the item found by name in menu.Items; an unknown name yields
        ' Nothing for the item. Callers then expect the strip to be closed after this click.
        menu.GetType.GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(menu, {New ToolStripItemClickedEventArgs(menu.Items(opcion))})
        Entorno.Esperar()
    End Sub

    ''' <summary>
    ''' Two legend rows for user 1 are deleted first, clearing any left by an aborted run. They are
    ''' then inserted around the check and deleted again in Finally, so they are gone even when an
    ''' assertion fails. The colours are signed integers of the kind Color.ToArgb returns.
    ''' </summary>
    <Fact>
    Public Sub PersonalYHuecosDelDiaColoreadosDiaYProfesionalCambian()
        Entorno.Preparar()
        Entorno.Datos.EjecutarSQL("DELETE FROM PerLeyenda WHERE idPerLeyenda IN (1250, 1251)")
        Entorno.Datos.EjecutarSQL("INSERT INTO PerLeyenda VALUES (1250, 1, 'Libre', -7278960, -16777216, 0), (1251, 1, 'Consulta', -7876870, -16777216, 1)")
        Try
            ComprobarPersonalYHuecosDelDia()
        Finally
            Entorno.Datos.EjecutarSQL("DELETE FROM PerLeyenda WHERE idPerLeyenda IN (1250, 1251)")
        End Try
    End Sub

    ''' <summary>
    ''' The staff grid must list both idPersonal 1 and 1200. The title must show today in dd/M/yyyy
    ''' form, with the day padded and the month not.
    ''' </summary>
    Private Sub ComprobarPersonalYHuecosDelDia()
        Using f = Agenda()
            Dim personal = CType(f.GCPersonal.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("idPersonal"))).ToList
            Assert.Contains(1, personal)
            Assert.Contains(1200, personal)
            Assert.Contains(Format(Today, "dd/M/yyyy"), Entorno.Campo(f, "btnTituloCitas").Text)

            ' After the day is cleared and clicked, user 1 gets six slots, the first starting
            ' 09:00 and the sixth ending 17:00. A non-empty FormatConditions collection shows the
            ' rows are coloured, and the title moves to the clicked day.
            Dia(f, #3/10/2027#)
            Assert.Equal(6, Citas(f).Rows.Count)
            Assert.Equal("09:00", Citas(f).Rows(0)("HoraInicio"))
            Assert.Equal("17:00", Citas(f).Rows(5)("HoraFin"))
            Assert.True(f.GVCitas.FormatConditions.Count > 0)
            Assert.Contains("10/3/2027", Entorno.Campo(f, "btnTituloCitas").Text)

            ' Focusing staff 1200 reloads the appointments for that person: the first slot starts
            ' at 10:00. Its six slots for the same day are also written to AgeCita, not only
            ' shown. personal.IndexOf gives the row handle because the list was built in the
            ' table's row order.
            f.GVPersonal.FocusedRowHandle = personal.IndexOf(1200)
            Entorno.Esperar()
            Assert.Equal("10:00", Citas(f).Rows(0)("HoraInicio"))
            Assert.Equal(6, CInt(Leer("SELECT COUNT(*) FROM AgeCita WHERE idPersonal=1200 AND Fecha='10/03/2027'").Rows(0)(0)))
        End Using
    End Sub

    ''' <summary>
    ''' The patient's HC rows are deleted first, so the single HC row found at the end has to come
    ''' from saving the confirmed appointment.
    ''' </summary>
    <Fact>
    Public Sub CitaConPacienteBuscadoYConfirmadaCreaLaHistoria()
        Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE IdPaciente=1200")
        Using f = Agenda()
            Dia(f, #3/11/2027#)
            ' Como Modificar (EditarCita) sobre el primer hueco del día.
            Dim dv = Citas(f).DefaultView
            dv.RowFilter = "idAgeCita=" & CInt(Citas(f).Rows(0)("idAgeCita"))
            ' Opened on the first slot of the cleared day with "09:00" to "09:30" and 1, the way
            ' Modificar opens it.
            Using c As New PREAgendaMedicoHC.frmCita(dv, "09:00", "09:30", 1)
                c.Show()
                Entorno.Esperar()
                ' A first Aceptar with no patient must leave the window open and add a "Datos
                ' incompletos" message naming "- Paciente" to Entorno.Mensajes.
                Entorno.Pulsar(c, "TBtnAceptar")
                ' Sin paciente, la cita no se guarda y lo dice.
                Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Datos incompletos") AndAlso m.Contains("- Paciente"))
                Assert.True(c.Visible)

                ' The search handler is registered before BtnBuscarPaciente is pressed; it types
                ' the search text, runs the search and accepts. Choosing patient 1200 also fills
                ' billing entity 1200 and card TAR-1200, which the next two assertions check.
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmBuscarPacienteWeb,
                    Sub(b)
                        Entorno.Campo(b, "txtBuscar").Text = "martín"
                        Entorno.Pulsar(b, "btnBuscar")
                        Entorno.Pulsar(b, "btnAceptar")
                    End Sub)
                Entorno.Pulsar(c, "BtnBuscarPaciente")
                Assert.Equal("1200", Entorno.Campo(c, "txtidEntFacturable").Text)
                Assert.Equal("TAR-1200", Entorno.Campo(c, "txtTarjeta").Text)
                CType(Entorno.Campo(c, "cmbTipoCita"), ComboBox).SelectedValue = 1
                ' Declared As Object, so Checked is reached by late binding whatever the control's
                ' type is.
                Dim confirmada As Object = Entorno.Campo(c, "chkConfirmada")
                confirmada.Checked = True
                Entorno.Pulsar(c, "TBtnAceptar")
            End Using
            ' Reloading the agenda is what puts the new patient's name into the grid row checked
            ' below.
            Entorno.Pulsar(f, "btnActualizar")

            ' The saved slot must hold patient 1200, entity 1200, type 1 and a non-zero Confirmar.
            ' Exactly one HC row for the patient shows that the confirmed save created the
            ' history.
            Dim cita = Leer("SELECT idPaciente, idEntFacturable, idTipAgecita, Confirmar FROM AgeCita WHERE idPersonal=1 AND Fecha='11/03/2027' AND HoraInicio='09:00'").Rows(0)
            Assert.Equal(1200, CInt(cita(0)))
            Assert.Equal(1200, CInt(cita(1)))
            Assert.Equal(1, CInt(cita(2)))
            Assert.NotEqual(0, CInt(cita(3)))
            Assert.Equal("ANA MARTÍN LÓPEZ", Citas(f).Rows(0)("Paciente"))
            Assert.Equal(1, Leer("SELECT idHC FROM HC WHERE IdPaciente=1200").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub NuevaEntidadYNuevoPacienteDesdeElMenuDeLosBotonesBuscar()
        Using f = Agenda()
            Dia(f, #3/26/2027#)
            ' Works on the first slot of the cleared day. Choosing MItemNuevoReg on the patient
            ' button while no entity is chosen must only raise a "Crear paciente" message.
            Using c = Editar(f, CInt(Citas(f).Rows(0)("idAgeCita")))
                ' Sin entidad elegida, el paciente nuevo no se crea y lo dice.
                ElegirDelMenu(Entorno.Campo(c, "BtnBuscarPaciente"), "MItemNuevoReg")
                Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Crear paciente"))

                ' The entity is created through frmNuevoReg from the entity button's menu, and
                ' that menu must be closed afterwards. Its id is then read back by RazonSocial and
                ' chosen in the search that BtnBuscarEntFacturable opens, so the appointment now
                ' has an entity.
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmNuevoReg,
                    Sub(n)
                        Entorno.Campo(n, "txtNombre").Text = "CLÍNICA PRUEBA M2"
                        Entorno.Pulsar(n, "TBtnAceptar")
                    End Sub)
                ElegirDelMenu(Entorno.Campo(c, "BtnBuscarEntFacturable"), "MItemNuevoReg")
                Assert.False(Entorno.Campo(c, "BtnBuscarEntFacturable").ContextMenuStrip.Visible)
                Dim entidad = CInt(Leer("SELECT idEntFacturable FROM EntFacturable WHERE RazonSocial='CLÍNICA PRUEBA M2'").Rows(0)(0))
                ElegirEnBuscar(entidad)
                Entorno.Pulsar(c, "BtnBuscarEntFacturable")

                ' With an entity chosen, the same menu option on the patient button creates the
                ' patient. txtPaciente shows the three name parts joined by spaces, txtidPaciente
                ' gives the new id, and RlEntPac must hold exactly one active link between that
                ' patient and the entity.
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmNuevoReg,
                    Sub(n)
                        Entorno.Campo(n, "txtNombre").Text = "PABLO"
                        Entorno.Campo(n, "txtApellido1").Text = "NUEVO"
                        Entorno.Campo(n, "txtApellido2").Text = "M2"
                        Entorno.Pulsar(n, "TBtnAceptar")
                    End Sub)
                ElegirDelMenu(Entorno.Campo(c, "BtnBuscarPaciente"), "MItemNuevoReg")
                Assert.Equal("PABLO NUEVO M2", Entorno.Campo(c, "txtPaciente").Text)
                Dim paciente = CInt(Entorno.Campo(c, "txtidPaciente").Text)
                Assert.Equal(1, Leer("SELECT * FROM RlEntPac WHERE Activo=1 AND idPaciente=" & paciente & " AND idEntFacturable=" & entidad).Rows.Count)
                CType(Entorno.Campo(c, "cmbTipoCita"), ComboBox).SelectedValue = 1
                ' Saving with type 1 must write both new ids onto the 09:00 slot of that day.
                Entorno.Pulsar(c, "TBtnAceptar")
                Dim cita = Leer("SELECT idPaciente, idEntFacturable FROM AgeCita WHERE idPersonal=1 AND Fecha='26/03/2027' AND HoraInicio='09:00'").Rows(0)
                Assert.Equal(paciente, CInt(cita(0)))
                Assert.Equal(entidad, CInt(cita(1)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ConceptosDeLaCitaAnadidosListadosYUnoQuitado()
        Using f = Agenda()
            Dia(f, #3/30/2027#)
            ' Reservar books 10:00 for patient 1200 and returns its id, which Editar then opens.
            Using c = Editar(f, Reservar(f, "30/03/2027", "10:00", 1200))
                ' Each pass arms the search for one concept id before btnBuscarRlEntCnt opens it,
                ' then btnAñadirConcepto adds that concept. After both passes, btnVerConcepto must
                ' be enabled.
                For Each concepto In {1200, 1201}
                    ElegirEnBuscar(concepto)
                    Entorno.Pulsar(c, "btnBuscarRlEntCnt")
                    Entorno.Pulsar(c, "btnAñadirConcepto")
                Next
                Assert.True(Entorno.Campo(c, "btnVerConcepto").Enabled)
                Dim listados As New List(Of String)
                ' The handler records each Concepto text shown, focuses row 1 (the second concept)
                ' and defers the removal. listados ends as the two names followed by the row count
                ' after Eliminar, so "1" proves exactly one row was removed.
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmConceptos,
                    Sub(v)
                        Dim gv = CType(v, PREAgendaMedicoHC.frmConceptos).GVConceptos
                        listados.AddRange(Enumerable.Range(0, gv.RowCount).Select(Function(i) gv.GetRowCellValue(i, "Concepto").ToString))
                        gv.FocusedRowHandle = 1
                        ' Tras este aviso, para que la pregunta de Eliminar se conteste.
                        v.BeginInvoke(Sub()
                                          Entorno.Pulsar(v, "TBtnEliminar")
                                          listados.Add(gv.RowCount.ToString)
                                          Entorno.Pulsar(v, "TBtnAceptar")
                                      End Sub)
                    End Sub)
                Entorno.Pulsar(c, "btnVerConcepto")
                Assert.Equal({"Primera consulta", "Revisión", "1"}, listados)
                ' The agenda grid's focused row is still the booked appointment. Only concept 1200
                ' must remain, so Eliminar removed the focused second row, 1201.
                Dim id = CInt(f.GVCitas.GetFocusedRowCellValue("idAgeCita"))
                Dim quedan = Leer("SELECT idRlEntCnt FROM AgeConcepto WHERE idAgeCita=" & id)
                Assert.Equal(1, quedan.Rows.Count)
                Assert.Equal(1200, CInt(quedan.Rows(0)(0)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CopiarCortarPegarLimpiarYEliminar()
        Using f = Agenda()
            Dia(f, #3/12/2027#)
            ' Slot 09:30 is booked for patient 1201 and focused by Reservar, so TBtnCopiar copies
            ' it. Concept 1200 is attached directly in AgeConcepto to check that a paste carries
            ' concepts.
            Dim id = Reservar(f, "12/03/2027", "09:30", 1201)
            Entorno.Datos.EjecutarSQL("INSERT INTO AgeConcepto VALUES (1250, " & id & ", 1200, NULL, NULL, 0, 0)")
            Entorno.Pulsar(f, "TBtnCopiar")
            ' Dia clears the other day and fills six slots. TBtnPegar then adds the copy as a
            ' seventh row instead of filling a slot, so the new day has one row for 1201, seven
            ' rows in the grid, and one concept on the copy.
            Dia(f, #3/15/2027#)
            Entorno.Pulsar(f, "TBtnPegar")
            Dim copia = Leer("SELECT idAgeCita FROM AgeCita WHERE Fecha='15/03/2027' AND idPaciente=1201")
            Assert.Equal(1, copia.Rows.Count)
            Assert.Equal(7, Citas(f).Rows.Count)
            Assert.Equal(1, Leer("SELECT * FROM AgeConcepto WHERE idAgeCita=" & copia.Rows(0)(0)).Rows.Count)

            ' Limpiar deja el hueco sin paciente y sin conceptos.
            Dim enfocarCopia = Sub() f.GVCitas.FocusedRowHandle = Citas(f).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r("idAgeCita")) = CInt(copia.Rows(0)(0)))
            ' Each action reloads the grid, so enfocarCopia finds the copy again by idAgeCita
            ' before every button.
            enfocarCopia()
            ' Limpiar keeps the row but leaves idPaciente NULL and removes its concepts.
            Entorno.Pulsar(f, "btnLimpiar")
            Assert.True(Leer("SELECT idPaciente FROM AgeCita WHERE idAgeCita=" & copia.Rows(0)(0)).Rows(0)(0) Is DBNull.Value)
            Assert.Equal(0, Leer("SELECT * FROM AgeConcepto WHERE idAgeCita=" & copia.Rows(0)(0)).Rows.Count)

            enfocarCopia()
            ' Eliminar removes the row itself, leaving the six slots; the Yes set in Agenda
            ' answers any confirmation.
            Entorno.Pulsar(f, "TBtnEliminar")
            Assert.Equal(0, Leer("SELECT * FROM AgeCita WHERE idAgeCita=" & copia.Rows(0)(0)).Rows.Count)
            Assert.Equal(6, Citas(f).Rows.Count)

            ' Cortar y pegar en otro día mueve la misma cita.
            Dia(f, #3/12/2027#)
            ' The original day was cleared and refilled just above, so the cut starts from fresh
            ' slots. Reservar focuses the 10:00 booking, whose id is read from the focused row.
            ' After cutting and pasting on another day, that same id must carry the new date: the
            ' appointment is moved, not duplicated.
            Reservar(f, "12/03/2027", "10:00", 1201)
            Dim cortada = CInt(f.GVCitas.GetFocusedRowCellValue("idAgeCita"))
            Entorno.Pulsar(f, "TBtnCortar")
            Dia(f, #3/16/2027#)
            Entorno.Pulsar(f, "TBtnPegar")
            Assert.Equal(#3/16/2027#, CDate(Leer("SELECT Fecha FROM AgeCita WHERE idAgeCita=" & cortada).Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub CambiarFechaMueveYCopiaLaCitaConSusConceptos()
        Using f = Agenda()
            Dia(f, #3/23/2027#)
            ' Slot 16:00 is booked for 1201, and concept row 1252 is deleted and inserted again
            ' for it, so the insert does not clash with a row left by an earlier run.
            Dim id = Reservar(f, "23/03/2027", "16:00", 1201)
            Entorno.Datos.EjecutarSQL("DELETE FROM AgeConcepto WHERE idAgeConcepto=1252")
            Entorno.Datos.EjecutarSQL("INSERT INTO AgeConcepto VALUES (1252, " & id & ", 1200, NULL, NULL, 0, 0)")
            Dim menu = CType(Entorno.Campo(f, "GCCitas"), Control).ContextMenuStrip
            ' elegir only registers the frmCambiarFecha handler, which sets the new date and 12:00
            ' and presses the given button. It must be called before the menu item that opens the
            ' dialog.
            Dim elegir = Sub(boton As String) Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmCambiarFecha,
                Sub(c)
                    Entorno.Campo(c, "dtFecha").Text = "24/03/2027"
                    Entorno.Campo(c, "dtHora").Text = "12:00"
                    Entorno.Pulsar(c, boton)
                End Sub)
            ' Menú de la rejilla, Cambiar fecha, Copiar.
            elegir("TBtnCopiar")
            ' The copy goes through the right-click path. The menu must close, and the other day
            ' must gain one row for 1201 starting at 12:00 with its one concept. That copy is then
            ' deleted by id.
            ElegirDelMenu(Entorno.Campo(f, "GCCitas"), "CambiarFechaTStripMtem")
            Assert.False(menu.Visible)
            Dim copia = Leer("SELECT idAgeCita, idPaciente, HoraInicio FROM AgeCita WHERE Fecha='24/03/2027' AND idPaciente=1201")
            Assert.Equal(1, copia.Rows.Count)
            Assert.Equal("12:00", copia.Rows(0)(2))
            Assert.Equal(1, Leer("SELECT * FROM AgeConcepto WHERE idAgeCita=" & copia.Rows(0)(0)).Rows.Count)
            Entorno.Datos.EjecutarSQL("DELETE FROM AgeCita WHERE idAgeCita=" & copia.Rows(0)(0))

            ' Mover: la misma cita pasa al otro día y hora.
            f.GVCitas.FocusedRowHandle = Citas(f).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r("idAgeCita")) = id)
            ' The grid was reloaded, so the original is focused again by id before the dialog is
            ' armed to press Mover.
            elegir("TBtnMover")
            ' This time the handler behind the menu is called directly with the same item. The
            ' same id must now carry the other date and 12:00, and the grid drops to five rows
            ' because the slot left the shown day.
            Lanzar(f, "CmTDBGrid_ItemClicked", menu, New ToolStripItemClickedEventArgs(menu.Items("CambiarFechaTStripMtem")))
            Dim movida = Leer("SELECT Fecha, HoraInicio FROM AgeCita WHERE idAgeCita=" & id).Rows(0)
            Assert.Equal(#3/24/2027#, CDate(movida(0)))
            Assert.Equal("12:00", movida(1))
            Assert.Equal(5, Citas(f).Rows.Count)
        End Using
    End Sub

    ' Una revisión (dos intervalos) a las 09:00 choca con la cita de las 09:30: en frmCitasOcupadas se marca y se libera
    ' (LimpiarCita, con sus conceptos); al aceptar, la revisión ocupa el hueco liberado hasta las 10:00.
    <Fact>
    Public Sub ExtenderUnaCitaSobreOtraLiberaLaOcupada()
        Using f = Agenda()
            Dia(f, #3/29/2027#)
            ' The 09:30 booking gets concept 1251 and is the one that will collide. Then 09:00 is
            ' booked for 1200 and opened for editing.
            Dim ocupada = Reservar(f, "29/03/2027", "09:30", 1201)
            Entorno.Datos.EjecutarSQL("DELETE FROM AgeConcepto WHERE idAgeConcepto=1251")
            Entorno.Datos.EjecutarSQL("INSERT INTO AgeConcepto VALUES (1251, " & ocupada & ", 1200, NULL, NULL, 0, 0)")
            Dim id = Reservar(f, "29/03/2027", "09:00", 1200)
            Using c = Editar(f, id)
                ' Registered before Aceptar, since choosing type 11 and saving is what brings up
                ' frmCitasOcupadas. The checkbox is found by its "Seleccion" header in the first
                ' DataGridView inside GCCitas. CurrentCell is set and OnCellContentClick is
                ' raised, as a click on the box would do.
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmCitasOcupadas,
                    Sub(o)
                        ' Clic en la casilla Seleccion de la cita que choca.
                        Dim rejilla = Todos(Entorno.Campo(o, "GCCitas")).OfType(Of DataGridView).First
                        Dim casilla = rejilla.Rows(0).Cells(rejilla.Columns.Cast(Of DataGridViewColumn).First(Function(k) k.HeaderText = "Seleccion").Index)
                        rejilla.CurrentCell = casilla
                        rejilla.GetType.GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(rejilla, {New DataGridViewCellEventArgs(casilla.ColumnIndex, 0)})
                        Entorno.Pulsar(o, "btnLiberarOcupada")
                        Entorno.Pulsar(o, "TBtnAceptar")
                    End Sub)
                CType(Entorno.Campo(c, "cmbTipoCita"), ComboBox).SelectedValue = 11
                Entorno.Pulsar(c, "TBtnAceptar")
            End Using
            ' The freed appointment and its concepts must be gone. The edited one keeps type 11
            ' and ends at 10:00, two 30-minute intervals after 09:00.
            Assert.Equal(0, Leer("SELECT * FROM AgeCita WHERE idAgeCita=" & ocupada).Rows.Count)
            Assert.Equal(0, Leer("SELECT * FROM AgeConcepto WHERE idAgeCita=" & ocupada).Rows.Count)
            Dim cita = Leer("SELECT idTipAgecita, HoraFin FROM AgeCita WHERE idAgeCita=" & id).Rows(0)
            Assert.Equal(11, CInt(cita(0)))
            Assert.Equal("10:00", cita(1))
        End Using
    End Sub

    <Fact>
    Public Sub ImprimirLasCitasDelDia()
        Using f = Agenda()
            Dia(f, #3/17/2027#)
            ' Only the 16:00 slot gets a patient, 1202; the other slots stay empty.
            Reservar(f, "17/03/2027", "16:00", 1202)
            ' The print handler is armed before btnImprimir. The report opened last is then taken
            ' from Application.OpenForms and disposed after reading.
            Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmImprimirCitas, Sub(p) Entorno.Pulsar(p, "TBtnImprimir"))
            Entorno.Pulsar(f, "btnImprimir")
            Entorno.Esperar()
            Using informe = Application.OpenForms.OfType(Of PREAgendaMedicoHC.frmReport).Last
                Dim rejilla = Todos(informe).OfType(Of DataGridView).First
                Dim tabla = CType(rejilla.DataSource, DataTable)
                ' The report table has one row, the booked 16:00 appointment, so slots without a
                ' patient are left out.
                Assert.Equal(1, tabla.Rows.Count)
                Assert.Equal("MARÍA GARCÍA VIDAL", tabla.Rows(0)("Paciente"))
                Assert.Equal("16:00", tabla.Rows(0)("HoraInicio"))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns every descendant of c, but not c itself, in depth-first pre-order: each child comes
    ''' before its own children, then the next child. For a grid holding A, where A holds B, the
    ''' order is A, B. The walk is lazy, so First stops at the first match.
    ''' </summary>
    Private Shared Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Todos(h)))
    End Function

    <Fact>
    Public Sub DobleClickEnUnaCitaConfirmadaAbreElEpisodioYGuardaLaEvolucion()
        Entorno.Preparar()
        ' HC 1250 is created for patient 1202, and any other HC for that patient is removed first,
        ' so the episode must attach to this one history.
        Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE idHC=1250 OR IdPaciente=1202")
        Entorno.Datos.EjecutarSQL("INSERT INTO HC (idHC, IdPaciente, Nombre, Ape1, Ape2) VALUES (1250, 1202, 'MARÍA', 'GARCÍA', 'VIDAL')")
        Using f = Agenda()
            Dia(f, #3/18/2027#)
            ' The 09:00 booking is confirmed with a last argument of 1, and Reservar leaves it
            ' focused for the double click below.
            Reservar(f, "18/03/2027", "09:00", 1202, 1)
            ' The episode window's handler fills the episode, exploration and evolution and
            ' accepts. It is armed before the double click that opens the window.
            Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmEpiClinico,
                Sub(e)
                    Entorno.Campo(e, "txtEpiEpisodio").Text = "Lumbalgia"
                    Entorno.Campo(e, "txtEvoExploracion").Text = "Dolor lumbar"
                    Entorno.Campo(e, "txtEvoEvolucion").Text = "Mejora"
                    Entorno.Pulsar(e, "TBtnAceptar")
                End Sub)
            Lanzar(f, "GVCitas_DoubleClick", f.GVCitas, EventArgs.Empty)
            Entorno.Esperar()
            ' Exactly one HCEpisodio row must exist for the history, written with idPersonal 1,
            ' the agenda's user. Its HCEpiEvolucion row must hold both texts.
            Dim episodio = Leer("SELECT idHCEpisodio, EpisodioClinico, idPersonal FROM HCEpisodio WHERE idHC=1250")
            Assert.Equal(1, episodio.Rows.Count)
            Assert.Equal("Lumbalgia", episodio.Rows(0)(1))
            Assert.Equal(1, CInt(episodio.Rows(0)(2)))
            Dim evolucion = Leer("SELECT Exploracion, Evolucion FROM HCEpiEvolucion WHERE idHCEpisodio=" & episodio.Rows(0)(0))
            Assert.Equal("Dolor lumbar", evolucion.Rows(0)(0))
            Assert.Equal("Mejora", evolucion.Rows(0)(1))
        End Using
    End Sub

    ' El formulario de un diálogo común de Mono (impresora, abrir fichero) y el diálogo que lo abrió.
    Private Shared Function Dueño(ByVal f As Form) As Object
        ' Any form whose type is not named DialogForm yields Nothing, and TypeOf Nothing Is
        ' PrintDialog is False, so predicates built on this skip every other form. For a
        ' DialogForm, the private field "owner" is read by reflection.
        If f.GetType.Name <> "DialogForm" Then Return Nothing
        Return f.GetType.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    <Fact>
    Public Sub CitaNuevaConfirmadaImprimeSuTicketYLaTeleLaLlama()
        Entorno.Preparar()
        ' The ticket parameter is switched on for this test. Finally sets it back to '0' and
        ' removes that day's AvisoTV rows, even if an assertion fails.
        Entorno.Datos.EjecutarSQL("UPDATE CfgParametro SET Valor='1' WHERE RefParametro='IMPRIMIRTICKETAGENDA'")
        Try
            Dim ticket As String = ""
            Using f = Agenda()
                Dia(f, #4/5/2027#)
                ' Como Nuevo (TBtnNuevo) sobre el primer hueco del día.
                Using c As New PREAgendaMedicoHC.frmCita("5/4/2027", 1, "09:00", "09:30", 1)
                    ' The new-appointment constructor used here takes the day as text, 1, the
                    ' slot's start and end, and 1.
                    c.Show()
                    Entorno.Esperar()
                    Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmBuscarPacienteWeb,
                        Sub(b)
                            Entorno.Campo(b, "txtBuscar").Text = "martín"
                            Entorno.Pulsar(b, "btnBuscar")
                            Entorno.Pulsar(b, "btnAceptar")
                        End Sub)
                    Entorno.Pulsar(c, "BtnBuscarPaciente")
                    CType(Entorno.Campo(c, "cmbTipoCita"), ComboBox).SelectedValue = 1
                    ' cmbTipRegistro is set by position to its second entry.
                    CType(Entorno.Campo(c, "cmbTipRegistro"), ComboBox).SelectedIndex = 1
                    Dim confirmada As Object = Entorno.Campo(c, "chkConfirmada")
                    confirmada.Checked = True
                    ' Registered before Aceptar. When the print dialog's form appears, the
                    ' document's DocumentName is kept and the dialog is cancelled, so nothing
                    ' reaches a printer and the save goes on.
                    Entorno.Cuando(Function(x) TypeOf Dueño(x) Is PrintDialog,
                        Sub(p)
                            ticket = CType(Dueño(p), PrintDialog).Document.DocumentName
                            p.DialogResult = DialogResult.Cancel
                        End Sub)
                    Entorno.Pulsar(c, "TBtnAceptar")
                    Entorno.Esperar()
                End Using
            End Using
            ' Exactly one appointment must exist for patient 1200 on that day, and the print
            ' document must be named "TicketCita". Its idTipSala is kept for the room check.
            Dim cita = Leer("SELECT idAgeCita, idTipSala FROM AgeCita WHERE Fecha='05/04/2027' AND idPaciente=1200")
            Assert.Equal(1, cita.Rows.Count)
            Assert.Equal("TicketCita", ticket)
            ' El aviso lleva la cita guardada; cuando la llaman, la tele de la sala de espera la lista con su consulta.
            Dim aviso = Leer("SELECT idAvisoTV, Llamado FROM AvisoTV WHERE idAgeCita=" & cita.Rows(0)(0))
            ' There must be exactly one notice for that appointment, not yet called.
            Assert.Equal(1, aviso.Rows.Count)
            Assert.False(CBool(aviso.Rows(0)(1)))
            ' Marking the notice as called is what makes frmAvisosTV list it.
            Entorno.Datos.EjecutarSQL("UPDATE AvisoTV SET Llamado=1 WHERE idAvisoTV=" & aviso.Rows(0)(0))
            ' The TV form's first grid row must have Ticket equal to idAgeCita, and Consulta equal
            ' to the DesTipSala of the appointment's room.
            Using tv As New AvisosTV.frmAvisosTV
                tv.Show()
                Entorno.Esperar(500)
                Dim llamadas = CType(CType(Entorno.Campo(tv, "GCCitas"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                Assert.Equal(CInt(cita.Rows(0)(0)), CInt(llamadas.Rows(0)("Ticket")))
                Assert.Equal(Leer("SELECT DesTipSala FROM TipSala WHERE idTipSala=" & cita.Rows(0)(1)).Rows(0)(0), llamadas.Rows(0)("Consulta"))
            End Using
        Finally
            Entorno.Datos.EjecutarSQL("DELETE FROM AvisoTV WHERE idAgeCita IN (SELECT idAgeCita FROM AgeCita WHERE Fecha='05/04/2027')")
            Entorno.Datos.EjecutarSQL("UPDATE CfgParametro SET Valor='0' WHERE RefParametro='IMPRIMIRTICKETAGENDA'")
        End Try
    End Sub

    <Fact>
    Public Sub EpisodioConLaEdadRecetasImpresasAntecedentesYAlergias()
        Entorno.Preparar()
        ' limpiar deletes HCAlergia, HCAntecedentes and HCEpisodio before HC, children before the
        ' parent, plus the PacAnexo row. It runs both before the data is set up and in Finally.
        Dim limpiar = Sub()
                          For Each t In {"HCAlergia", "HCAntecedentes", "HCEpisodio", "HC"}
                              Entorno.Datos.EjecutarSQL("DELETE FROM " & t & " WHERE idHC=1290")
                          Next
                          Entorno.Datos.EjecutarSQL("DELETE FROM PacAnexo WHERE idPacAnexo=1290")
                      End Sub
        limpiar()
        Entorno.Datos.EjecutarSQL("INSERT INTO HC (idHC, IdPaciente, Nombre, Ape1, Ape2) VALUES (1290, 1201, 'JUAN', 'PÉREZ', 'SANZ')")
        ' The PacAnexo date is today minus 40 years, so the episode's age label must read "40".
        Entorno.Datos.EjecutarSQL("INSERT INTO PacAnexo (idPacAnexo, idPaciente, Fecha) VALUES (1290, 1201, '" & Format(Today.AddYears(-40), "dd/MM/yyyy") & "')")
        Try
            ' edad, receta and fallo are filled inside the episode's own loop. An exception there
            ' is caught into fallo and rethrown after the agenda closes, since it would not
            ' otherwise reach the test method.
            Dim edad As String = "", receta As DataTable = Nothing, fallo As Exception = Nothing
            Using f = Agenda()
                Dia(f, #4/6/2027#)
                Reservar(f, "06/04/2027", "10:00", 1201, 1)
                ' Both handlers are armed now, before the episode opens, because btnAntecedentes
                ' and btnAlergias are pressed inside the episode later.
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmAntecedentes,
                    Sub(a)
                        Entorno.Campo(a, "txtAntPersonales").Text = "Apendicectomía"
                        Entorno.Campo(a, "txtAntFamiliares").Text = "Padre diabético"
                        Entorno.Pulsar(a, "TBtnAceptar")
                    End Sub)
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmAlergias,
                    Sub(a)
                        Entorno.Pulsar(a, "TBtnNuevo")
                        CType(Entorno.Campo(a, "cmbTipAlergia"), ComboBox).SelectedValue = 1
                        Entorno.Campo(a, "txtAleDescripcion").Text = "Penicilina"
                        Entorno.Pulsar(a, "cmdGuardar")
                        Entorno.Pulsar(a, "TBtnCerrar")
                    End Sub)
                ' El episodio se maneja desde su propio bucle (sus botones abren diálogos modales).
                Dim e As Form = Nothing
                ' trabajo runs through BeginInvoke on the episode window once it is shown. It ends
                ' by pressing Aceptar in Finally, so the window closes whatever happens and the
                ' agenda's double click can return.
                Dim trabajo As MethodInvoker = Sub()
                        Try
                            edad = Entorno.Campo(e, "lblEdad").Text
                            Dim pestañas = CType(Entorno.Campo(e, "JTab"), Janus.Windows.UI.Tab.UITab)
                            ' The treatment tab is picked by its key and must be visible; First
                            ' throws otherwise.
                            pestañas.SelectedTab = pestañas.TabPages.Cast(Of Janus.Windows.UI.Tab.UITabPage).First(Function(p) p.Key = "HCEpiTratamiento" AndAlso p.TabVisible)
                            ' Printing on save is turned off, so the first save only stores
                            ' "Ibuprofeno 600".
                            Dim alGuardar As Object = Entorno.Campo(e, "chkImprimirAlGuardar")
                            alGuardar.Checked = False
                            Entorno.Campo(e, "txtTraMedicamento").Text = "Ibuprofeno 600"
                            Entorno.Pulsar(e, "btnGuardarySeguir")
                            ' Guardar - Imprimir: la receta nueva se guarda aparte y sale en la vista previa.
                            Entorno.Campo(e, "txtTraMedicamento").Text = "Omeprazol 20"
                            ' The second prescription is printed with preview through
                            ' btnImprimirReceta, which must save it and show only it: the report
                            ' table has one row, "Omeprazol 20".
                            Dim previa As Object = Entorno.Campo(e, "chkVistaPrevia")
                            previa.Checked = True
                            Entorno.Pulsar(e, "btnImprimirReceta")
                            Using informe = Application.OpenForms.OfType(Of PREAgendaMedicoHC.frmReport).Last
                                receta = CType(Todos(informe).OfType(Of DataGridView).First.DataSource, DataTable)
                            End Using
                            Entorno.Pulsar(e, "btnAntecedentes")
                            Entorno.Pulsar(e, "btnAlergias")
                        Catch ex As Exception
                            fallo = ex
                        Finally
                            Entorno.Pulsar(e, "TBtnAceptar")
                        End Try
                    End Sub
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmEpiClinico,
                    Sub(x)
                        e = x
                        x.BeginInvoke(trabajo)
                    End Sub)
                Lanzar(f, "GVCitas_DoubleClick", f.GVCitas, EventArgs.Empty)
            End Using
            ' Rethrown here, after the Using has disposed the agenda.
            If fallo IsNot Nothing Then Throw fallo
            Assert.Equal(CStr(40), edad)
            ' Both prescriptions must be stored, ordered by id in the order they were saved.
            Dim recetas = Leer("SELECT T.Medicamento FROM HCEpiTratamiento T INNER JOIN HCEpisodio E ON T.idHCEpisodio=E.idHCEpisodio WHERE E.idHC=1290 ORDER BY T.idHCEpiTratamiento")
            Assert.Equal({"Ibuprofeno 600", "Omeprazol 20"}, recetas.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray)
            Assert.Equal(1, receta.Rows.Count)
            Assert.Equal("Omeprazol 20", receta.Rows(0)("Medicamento"))
            Dim antecedentes = Leer("SELECT AntPersonales, AntFamiliares FROM HCAntecedentes WHERE idHC=1290").Rows(0)
            Assert.Equal("Apendicectomía", antecedentes(0))
            Assert.Equal("Padre diabético", antecedentes(1))
            Dim alergia = Leer("SELECT idTipAlergia, DescripcionAlergia FROM HCAlergia WHERE idHC=1290").Rows(0)
            Assert.Equal(1, CInt(alergia(0)))
            Assert.Equal("Penicilina", alergia(1))
        Finally
            ' Treatments hang off episodes, so they are deleted through the episode subquery
            ' before limpiar removes the episodes.
            Entorno.Datos.EjecutarSQL("DELETE FROM HCEpiTratamiento WHERE idHCEpisodio IN (SELECT idHCEpisodio FROM HCEpisodio WHERE idHC=1290)")
            limpiar()
        End Try
    End Sub

    <Fact>
    Public Sub DigitalizarLaHistoriaAnteriorLaCopiaYElEpisodioLaOfrece()
        Entorno.Preparar()
        ' La ruta de CfgRutaHisAnterior (RECURSOS\HISANTERIOR\) es relativa a la carpeta del programa, donde arranca.
        Dim carpeta = IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "HISANTERIOR", "1291"), actual = IO.Directory.GetCurrentDirectory
        ' carpeta is the folder named after history 1291 where the copy must land. actual keeps
        ' the current directory so Finally can restore it. The source file holds a known text so
        ' the copy can be checked by content.
        Dim origen = IO.Path.Combine(IO.Path.GetTempPath, "historia_papel.pdf")
        IO.File.WriteAllText(origen, "historia anterior")
        Entorno.Datos.EjecutarSQL("DELETE FROM HCHisAnterior WHERE idHC=1291")
        Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE idHC=1291 OR IdPaciente=1202")
        Entorno.Datos.EjecutarSQL("INSERT INTO HC (idHC, IdPaciente, Nombre, Ape1, Ape2) VALUES (1291, 1202, 'MARÍA', 'GARCÍA', 'VIDAL')")
        IO.Directory.SetCurrentDirectory(Entorno.Carpeta)
        Try
            Dim boton As String = ""
            Using f = Agenda()
                Dia(f, #4/7/2027#)
                Dim id = Reservar(f, "07/04/2027", "09:30", 1202, 1)
                ' For the open-file dialog, FileDialog's private fileNameComboBox gets the source
                ' path and its private openSaveButton is clicked, as a user choosing the file
                ' would.
                Entorno.Cuando(Function(x) TypeOf Dueño(x) Is OpenFileDialog,
                    Sub(d)
                        Dim tipo = GetType(FileDialog), campo = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                        CType(tipo.GetField("fileNameComboBox", campo).GetValue(Dueño(d)), ComboBox).Text = origen
                        CType(tipo.GetField("openSaveButton", campo).GetValue(Dueño(d)), Button).PerformClick()
                    End Sub)
                ' btnDigitalizar acts on the 09:30 booking that Reservar left focused, and the
                ' confirmation text must appear in Entorno.Mensajes.
                Entorno.Pulsar(f, "btnDigitalizar")
                Entorno.Esperar()
                Assert.Contains("Digitalizar Historia Anterior: Fichero digitalizado correctamente", Entorno.Mensajes)
                ' The booking is focused again by id before the double click opens its episode.
                ' The handler reads the btnHistoriaDigital text and closes the window.
                f.GVCitas.FocusedRowHandle = Citas(f).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r("idAgeCita")) = id)
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmEpiClinico,
                    Sub(e)
                        boton = Entorno.Campo(e, "btnHistoriaDigital").Text
                        Entorno.Pulsar(e, "TBtnCerrar")
                    End Sub)
                Lanzar(f, "GVCitas_DoubleClick", f.GVCitas, EventArgs.Empty)
            End Using
            ' The stored name is the history id, "_HisAnterior_" and today's year, month and day
            ' as unpadded integers joined by underscores, ending ".pdf". The file under carpeta
            ' must hold the original text.
            Dim fichero = "1291_HisAnterior_" & Today.Year & "_" & Today.Month & "_" & Today.Day & ".pdf"
            Assert.Equal(fichero, Leer("SELECT Fichero FROM HCHisAnterior WHERE idHC=1291").Rows(0)(0))
            Assert.Equal("historia anterior", IO.File.ReadAllText(IO.Path.Combine(carpeta, fichero)))
            Assert.Equal("Ver Hist. Digital Ant.", boton)
        Finally
            ' The current directory is restored first; then the rows and the whole folder are
            ' removed.
            IO.Directory.SetCurrentDirectory(actual)
            Entorno.Datos.EjecutarSQL("DELETE FROM HCHisAnterior WHERE idHC=1291")
            Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE idHC=1291")
            If IO.Directory.Exists(carpeta) Then IO.Directory.Delete(carpeta, True)
        End Try
    End Sub

    <Fact>
    Public Sub DiseñoDeLaRejillaGuardadoYAplicadoDesdeSuMenu()
        Entorno.Preparar()
        ' Designs saved for this form are deleted, so the new one is the only one the menu lists.
        ' The TMP folder is created because the design file this test cleans up lives there.
        Entorno.Datos.EjecutarSQL("DELETE FROM ConDiseño WHERE NombreFormulario='frmAgendaMedicoHC'")
        IO.Directory.CreateDirectory(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "TMP"))
        Dim fichero As String = ""
        Try
            Using f = Agenda()
                Dia(f, #4/8/2027#)
                Dim menu = CType(Entorno.Campo(f, "GCCitas"), Control).ContextMenuStrip
                ' The column is hidden before the design is saved, so the saved layout records it
                ' as hidden.
                f.GVCitas.Columns("Observaciones").Visible = False
                Entorno.Cuando(Function(x) TypeOf x Is PREHerramientaDiseñoAdvGrid.frmHerramientaDiseños,
                    Sub(d)
                        Entorno.Pulsar(d, "TBtnNuevo")
                        Entorno.Campo(d, "txtNombreDiseño").Text = "Sin observaciones"
                        Entorno.Pulsar(d, "btnAceptar")
                        Entorno.Pulsar(d, "TBtnCerrar")
                    End Sub)
                ' ConfigurarStripMItem opens the design tool; its handler creates and saves "Sin
                ' observaciones" and closes.
                Lanzar(f, "CmTDBGrid_ItemClicked", menu, New ToolStripItemClickedEventArgs(menu.Items("ConfigurarStripMItem")))
                ' Con la columna otra vez a la vista, el diseño del menú Diseños la oculta.
                f.GVCitas.Columns("Observaciones").Visible = True
                Dim diseños = CType(menu.Items("DiseñosTStripMItem"), ToolStripMenuItem)
                ' Single requires exactly one item with that text, which the delete above ensures.
                ' The item's Tag builds the file name, and any file of that name is removed before
                ' the design is applied.
                Dim item = diseños.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Sin observaciones")
                fichero = IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "TMP", "TMPDiseño_" & item.Tag.ToString & ".xml")
                If IO.File.Exists(fichero) Then IO.File.Delete(fichero)
                ' Applying the design must hide Observaciones again while HoraInicio stays
                ' visible.
                Lanzar(f, "DiseñosTStripMItem_DropDownItemClicked", diseños, New ToolStripItemClickedEventArgs(item))
                Assert.False(f.GVCitas.Columns("Observaciones").Visible)
                Assert.True(f.GVCitas.Columns("HoraInicio").Visible)
            End Using
        Finally
            Entorno.Datos.EjecutarSQL("DELETE FROM ConDiseño WHERE NombreFormulario='frmAgendaMedicoHC'")
            If fichero <> "" AndAlso IO.File.Exists(fichero) Then IO.File.Delete(fichero)
        End Try
    End Sub

    <Fact>
    Public Sub AsignarConsultaAlProfesionalDesdeLaAgenda()
        Using f = Agenda()
            Dia(f, #3/22/2027#)
            ' Row 0 of the staff grid is taken as user 1, the person the PerConsulta query checks.
            f.GVPersonal.FocusedRowHandle = 0
            ' The room dialog comes from PREAgendaMedico, not PREAgendaMedicoHC; its handler picks
            ' room 1101 and accepts.
            Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedico.frmConsulta,
                Sub(c)
                    CType(Entorno.Campo(c, "cmbTipSala"), ComboBox).SelectedValue = 1101
                    Entorno.Pulsar(c, "TBtnAceptar")
                End Sub)
            Lanzar(f, "GVPersonal_DoubleClick", f.GVPersonal, EventArgs.Empty)
            Entorno.Esperar()
            ' PerConsulta for user 1 must become 1101. No slot of that day for user 1 may keep
            ' another room, and the grid's Lugar must show "Consulta 2".
            Assert.Equal(1101, CInt(Leer("SELECT idTipSala FROM PerConsulta WHERE idPersonal=1").Rows(0)(0)))
            Assert.Equal(0, CInt(Leer("SELECT COUNT(*) FROM AgeCita WHERE idPersonal=1 AND Fecha='22/03/2027' AND idTipSala<>1101").Rows(0)(0)))
            Assert.Equal("Consulta 2", Citas(f).Rows(0)("Lugar"))
        End Using
    End Sub

    <Fact>
    Public Sub LeyendaHechaEnConfigLeyendasRecategorizaYColoreaConUnTipoDeLaCita()
        ' Any legend named "Leyenda M1" is removed first and again in Finally.
        Entorno.Datos.EjecutarSQL("DELETE FROM PerLeyenda WHERE NomLeyenda='Leyenda M1'")
        Try
            Using f = Agenda()
                Dia(f, #4/12/2027#)
                Dim tipo As String = ""
                ' The legend window is matched by its type name. Its handler creates the legend
                ' with an orange background and the combo's third entry (index 2) as type. It
                ' keeps that entry's text for the check after Editar.
                Entorno.Cuando(Function(x) x.GetType.Name = "PerLeyenda",
                    Sub(x)
                        Entorno.Pulsar(x, "TBtnNuevo")
                        Entorno.Campo(x, "txtNombreLeyenda").Text = "Leyenda M1"
                        Entorno.Campo(x, "txtColorFondo").BackColor = Color.Orange
                        Dim combo = CType(Entorno.Campo(x, "cmbTipoCita"), ComboBox)
                        combo.SelectedIndex = 2
                        tipo = combo.Text
                        Entorno.Pulsar(x, "btnAceptar")
                        Entorno.Pulsar(x, "TBtnCerrar")
                    End Sub)
                ' KryptonButton1 is what opens the legend window here.
                Entorno.Pulsar(f, "KryptonButton1")
                Entorno.Esperar()
                ' La barra lista las leyendas del usuario, sin las de los demás.
                Dim bar = CType(Entorno.Campo(f, "BntRelaciones"), Janus.Windows.ButtonBar.ButtonBar)
                Dim items = bar.Groups("LeyendaPersonalizada").Items.Cast(Of Janus.Windows.ButtonBar.ButtonBarItem).ToList
                ' A distinct count equal to the item count means no text is listed twice.
                Assert.Equal(items.Count, items.Select(Function(i) i.Text).Distinct.Count)
                bar.SelectedGroup = bar.Groups("LeyendaPersonalizada")
                bar.SelectedItem = items.Single(Function(i) i.Text = "Leyenda M1")
                ' The first slot's id is kept because the grid reloads after the double click.
                ' Messages are cleared, so Assert.Empty at the end covers only the recategorising
                ' and the editing.
                Dim id = CInt(Citas(f).Rows(0)("idAgeCita"))
                Entorno.Mensajes.Clear()
                Lanzar(f, "BntRelaciones_DoubleClick", bar, EventArgs.Empty)
                Dim fila = Citas(f).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r("idAgeCita")) = id)
                ' The format condition whose Value1 equals the row's idTipAgecita must have the
                ' orange background. Editar must then show the legend's type in cmbTipoCita.
                Assert.Equal(Color.Orange.ToArgb, f.GVCitas.FormatConditions.Cast(Of DevExpress.XtraGrid.StyleFormatCondition).First(Function(c) c.Value1.Equals(f.GVCitas.GetRowCellValue(fila, "idTipAgecita"))).Appearance.BackColor.ToArgb)
                Using c = Editar(f, id)
                    Assert.Equal(tipo, Entorno.Campo(c, "cmbTipoCita").Text)
                End Using
                Assert.Empty(Entorno.Mensajes)
            End Using
        Finally
            Entorno.Datos.EjecutarSQL("DELETE FROM PerLeyenda WHERE NomLeyenda='Leyenda M1'")
        End Try
    End Sub

    <Fact>
    Public Sub AbrirLaAgendaSoloLlenaElDiaQueMuestra()
        ' Counts rows on every day except today, compared as dd/MM/yyyy text. Opening the agenda
        ' must fill today's grid while leaving that count unchanged.
        Dim otrosDias = "SELECT COUNT(*) FROM AgeCita WHERE Fecha<>'" & Format(Today, "dd/MM/yyyy") & "'"
        Dim antes = CInt(Leer(otrosDias).Rows(0)(0))
        Using f = Agenda()
            Assert.True(Citas(f).Rows.Count > 0)
        End Using
        Assert.Equal(antes, CInt(Leer(otrosDias).Rows(0)(0)))
    End Sub

    ' Nuevo tratamiento desde el menú del botón buscar, sin paciente elegido: lo dice y no se cae.
    <Fact>
    Public Sub NuevoTratamientoSinPacientePideElPaciente()
        Using f = Agenda()
            Dia(f, #6/14/2027#)
            ' Opens the first slot of the cleared day, which has no patient.
            Using c = Editar(f, CInt(Citas(f).Rows(0)("idAgeCita")))
                ElegirDelMenu(Entorno.Campo(c, "btnBuscarAgeTratamiento"), "MItemNuevoReg")
                Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Crear tratamiento"))
            End Using
        End Using
    End Sub

    ' Cambiar fecha, Copiar y Mover: la cita de 16:00 a 16:30 llevada a las 12:00 de otro día dura lo mismo, hasta las 12:30.
    <Fact>
    Public Sub CopiarYMoverLaCitaConservanSuDuracion()
        Using f = Agenda()
            Dia(f, #6/15/2027#)
            ' Start 16:00 and end 16:30 give a 30-minute length, so the copy and the moved
            ' appointment, both placed at 12:00, must each end at 12:30.
            Dim id = Reservar(f, "15/06/2027", "16:00", 1201)
            Dim elegir = Sub(boton As String) Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmCambiarFecha,
                Sub(c)
                    Entorno.Campo(c, "dtFecha").Text = "16/06/2027"
                    Entorno.Campo(c, "dtHora").Text = "12:00"
                    Entorno.Pulsar(c, boton)
                End Sub)
            elegir("TBtnCopiar")
            ElegirDelMenu(Entorno.Campo(f, "GCCitas"), "CambiarFechaTStripMtem")
            ' The copy reloaded the grid, so the original is focused again by id before the move.
            f.GVCitas.FocusedRowHandle = Citas(f).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r("idAgeCita")) = id)
            elegir("TBtnMover")
            ElegirDelMenu(Entorno.Campo(f, "GCCitas"), "CambiarFechaTStripMtem")
            Dim llevadas = Leer("SELECT HoraInicio, HoraFin FROM AgeCita WHERE Fecha='16/06/2027' AND idPaciente=1201")
            ' The day must hold exactly two rows for 1201, the copy and the moved one. The day is
            ' cleared afterwards.
            Assert.Equal(2, llevadas.Rows.Count)
            For Each cita As DataRow In llevadas.Rows
                Assert.Equal("12:00", cita(0))
                Assert.Equal("12:30", cita(1))
            Next
            Entorno.Datos.EjecutarSQL("DELETE FROM AgeCita WHERE Fecha='16/06/2027'")
        End Using
    End Sub

    ' Alergias: Nuevo y Cancelar, luego Editar y Guardar dejan la alergia como estaba; una alergia sin tipo ni
    ' descripción enfocada después no se queda con los datos de la anterior al guardarla.
    <Fact>
    Public Sub AlergiaCanceladaOSinDatosNoPisaOtra()
        Entorno.Preparar()
        Entorno.Datos.EjecutarSQL("DELETE FROM HCAlergia WHERE idHC=1275")
        ' Row 1275 has type 1 and a description; row 1276 has both NULL.
        Entorno.Datos.EjecutarSQL("INSERT INTO HCAlergia VALUES (1275, 1275, 1, 'Penicilina'), (1276, 1275, NULL, NULL)")
        Try
            Using a As New PREAgendaMedicoHC.frmAlergias(1275)
                a.Show()
                Entorno.Esperar()
                ' filas is read once, and row handles are taken to follow that order when focusing
                ' by idHCAlergia.
                Dim filas = CType(a.GCAlergias.DataSource, DataTable).Rows.Cast(Of DataRow).ToList
                a.GVAlergias.FocusedRowHandle = filas.FindIndex(Function(r) CInt(r("idHCAlergia")) = 1275)
                Entorno.Esperar()
                ' Nuevo then Cancelar, followed by Editar and Guardar on the first allergy, must
                ' leave its type and description as they were.
                Entorno.Pulsar(a, "TBtnNuevo")
                Entorno.Pulsar(a, "cmdCancelar")
                Entorno.Pulsar(a, "TBtnEditar")
                Entorno.Pulsar(a, "cmdGuardar")
                ' Focusing the empty allergy and saving it must not copy the first one's data.
                ' Convert.ToString gives "" for DBNull, so either a NULL or an empty description
                ' passes.
                a.GVAlergias.FocusedRowHandle = filas.FindIndex(Function(r) CInt(r("idHCAlergia")) = 1276)
                Entorno.Esperar()
                Entorno.Pulsar(a, "TBtnEditar")
                Entorno.Pulsar(a, "cmdGuardar")
            End Using
            Dim alergias = Leer("SELECT idTipAlergia, DescripcionAlergia FROM HCAlergia WHERE idHC=1275 ORDER BY idHCAlergia")
            Assert.Equal(1, CInt(alergias.Rows(0)(0)))
            Assert.Equal("Penicilina", alergias.Rows(0)(1))
            Assert.Equal("", Convert.ToString(alergias.Rows(1)(1)))
        Finally
            Entorno.Datos.EjecutarSQL("DELETE FROM HCAlergia WHERE idHC=1275")
        End Try
    End Sub

    ' El episodio de una cita confirmada, con su histórico vacío: doble clic en la rejilla del histórico
    ' (Evolución y Tratamiento) y Eliminar no encuentran fila y el episodio sigue sin error.
    <Fact>
    Public Sub HistoricoVacioDelEpisodioDobleClicYEliminarSinError()
        Entorno.Preparar()
        ' HC 1253 is created fresh for patient 1202, with no episode history.
        Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE idHC=1253 OR IdPaciente=1202")
        Entorno.Datos.EjecutarSQL("INSERT INTO HC (idHC, IdPaciente, Nombre, Ape1, Ape2) VALUES (1253, 1202, 'MARÍA', 'GARCÍA', 'VIDAL')")
        Try
            Dim fallo As Exception = Nothing
            Using f = Agenda()
                Dia(f, #6/21/2027#)
                Reservar(f, "21/06/2027", "09:00", 1202, 1)
                ' Messages are cleared after booking, so Assert.Empty covers only the episode's
                ' work.
                Entorno.Mensajes.Clear()
                Dim e As Form = Nothing
                Dim trabajo As MethodInvoker = Sub()
                        Try
                            ' The first DataGridView inside GCHistorico is double clicked with no
                            ' rows, then btnEliminarEvolucion is pressed. The same pair is
                            ' repeated after switching to the treatment tab, and neither may throw
                            ' nor raise a message.
                            Dim rejilla = Todos(Entorno.Campo(e, "GCHistorico")).OfType(Of DataGridView).First
                            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(rejilla, {EventArgs.Empty})
                            Entorno.Pulsar(e, "btnEliminarEvolucion")
                            Dim pestañas = CType(Entorno.Campo(e, "JTab"), Janus.Windows.UI.Tab.UITab)
                            pestañas.SelectedTab = pestañas.TabPages.Cast(Of Janus.Windows.UI.Tab.UITabPage).First(Function(p) p.Key = "HCEpiTratamiento" AndAlso p.TabVisible)
                            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(rejilla, {EventArgs.Empty})
                            Entorno.Pulsar(e, "btnEliminarEvolucion")
                        Catch ex As Exception
                            fallo = ex
                        Finally
                            ' Cerrar in Finally closes the episode whatever happens, so the
                            ' agenda's double click returns.
                            Entorno.Pulsar(e, "TBtnCerrar")
                        End Try
                    End Sub
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmEpiClinico,
                    Sub(x)
                        e = x
                        x.BeginInvoke(trabajo)
                    End Sub)
                Lanzar(f, "GVCitas_DoubleClick", f.GVCitas, EventArgs.Empty)
            End Using
            If fallo IsNot Nothing Then Throw fallo
            Assert.Empty(Entorno.Mensajes)
        Finally
            Entorno.Datos.EjecutarSQL("DELETE FROM HCEpisodio WHERE idHC=1253")
            Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE idHC=1253")
        End Try
    End Sub

    ' Una receta cuyo guardado no terminó (la fila de insertarId, sin fecha ni datos) y otra completa: tras abrir
    ' la completa, abrir la incompleta no deja en la ficha los datos de la otra, y guardarla no se los copia.
    <Fact>
    Public Sub RecetaSinFechaAbiertaTrasOtraNoSeQuedaConSusDatos()
        Entorno.Preparar()
        Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE idHC=1254 OR IdPaciente=1202")
        Entorno.Datos.EjecutarSQL("INSERT INTO HC (idHC, IdPaciente, Nombre, Ape1, Ape2) VALUES (1254, 1202, 'MARÍA', 'GARCÍA', 'VIDAL')")
        Try
            Dim fallo As Exception = Nothing
            ' Captured inside the episode and checked after it closes.
            Dim numEnvases As String = Nothing, posologia As String = Nothing
            Using f = Agenda()
                Dia(f, #6/22/2027#)
                Reservar(f, "22/06/2027", "09:00", 1202, 1)
                Dim e As Form = Nothing
                Dim trabajo As MethodInvoker = Sub()
                        Try
                            Dim pestañas = CType(Entorno.Campo(e, "JTab"), Janus.Windows.UI.Tab.UITab)
                            Dim tratamiento = pestañas.TabPages.Cast(Of Janus.Windows.UI.Tab.UITabPage).First(Function(p) p.Key = "HCEpiTratamiento" AndAlso p.TabVisible)
                            pestañas.SelectedTab = tratamiento
                            Dim alGuardar As Object = Entorno.Campo(e, "chkImprimirAlGuardar")
                            alGuardar.Checked = False
                            ' The first save stores a complete prescription: the medicine, 2 packs
                            ' and the dosage.
                            Entorno.Campo(e, "txtTraMedicamento").Text = "Ibuprofeno 600"
                            Entorno.Campo(e, "txtTraNumEnvases").Text = "2"
                            Entorno.Campo(e, "txtTraPosologia").Text = "1 cada 8 h"
                            Entorno.Pulsar(e, "btnGuardarySeguir")
                            ' Lo que deja un guardado que falla tras insertarId: la fila con sus ids y nada más.
                            Dim episodio = CInt(e.GetType.GetField("idHCEpisodio", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(e))
                            Entorno.Datos.EjecutarSQL("INSERT INTO HCEpiTratamiento (idHCEpiTratamiento, idHCEpisodio) SELECT MAX(idHCEpiTratamiento) + 1, " & episodio & " FROM HCEpiTratamiento")
                            ' Switching to the evolution tab and back makes the treatment history
                            ' reload with the new row.
                            pestañas.SelectedTab = pestañas.TabPages.Cast(Of Janus.Windows.UI.Tab.UITabPage).First(Function(p) p.Key = "HCEpiEvolucion")
                            pestañas.SelectedTab = tratamiento
                            Dim gv = CType(CType(Entorno.Campo(e, "GCHistorico"), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                            Dim rejilla = Todos(Entorno.Campo(e, "GCHistorico")).OfType(Of DataGridView).First
                            ' doble focuses the history row whose Medicamento text matches and
                            ' double clicks the grid. The incomplete row's NULL medicine reads as
                            ' "", so doble("") picks it.
                            Dim doble = Sub(medicamento As String)
                                            Dim filas = CType(CType(Entorno.Campo(e, "GCHistorico"), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows.Cast(Of DataRow).ToList
                                            gv.FocusedRowHandle = filas.FindIndex(Function(r) r("Medicamento").ToString = medicamento)
                                            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(rejilla, {EventArgs.Empty})
                                        End Sub
                            doble("Ibuprofeno 600")
                            doble("")
                            ' Read right after the incomplete row is opened; both fields must be
                            ' empty rather than left over from the complete row.
                            numEnvases = Entorno.Campo(e, "txtTraNumEnvases").Text
                            posologia = Entorno.Campo(e, "txtTraPosologia").Text
                            Entorno.Campo(e, "txtTraMedicamento").Text = "Omeprazol 20"
                            ' Saving "Omeprazol 20" here must not leave a blank row beside it: the
                            ' final list holds two rows, the second with empty packs and dosage.
                            Entorno.Pulsar(e, "btnGuardarySeguir")
                        Catch ex As Exception
                            fallo = ex
                        Finally
                            Entorno.Pulsar(e, "TBtnAceptar")
                        End Try
                    End Sub
                Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmEpiClinico,
                    Sub(x)
                        e = x
                        x.BeginInvoke(trabajo)
                    End Sub)
                Lanzar(f, "GVCitas_DoubleClick", f.GVCitas, EventArgs.Empty)
            End Using
            If fallo IsNot Nothing Then Throw fallo
            Assert.Equal("", numEnvases)
            Assert.Equal("", posologia)
            Dim recetas = Leer("SELECT T.Medicamento, T.NumEnvases, T.Posologia FROM HCEpiTratamiento T INNER JOIN HCEpisodio E ON T.idHCEpisodio=E.idHCEpisodio WHERE E.idHC=1254 ORDER BY T.idHCEpiTratamiento")
            Assert.Equal({"Ibuprofeno 600|2|1 cada 8 h", "Omeprazol 20||"}, recetas.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & r(1).ToString & "|" & r(2).ToString).ToArray)
        Finally
            ' Children are deleted first: treatments, then episodes, then the history.
            Entorno.Datos.EjecutarSQL("DELETE FROM HCEpiTratamiento WHERE idHCEpisodio IN (SELECT idHCEpisodio FROM HCEpisodio WHERE idHC=1254)")
            Entorno.Datos.EjecutarSQL("DELETE FROM HCEpisodio WHERE idHC=1254")
            Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE idHC=1254")
        End Try
    End Sub

    ' Digitalizar con una historia ya digitalizada: Sí a borrarla y luego Cancelar al elegir el fichero la deja.
    <Fact>
    Public Sub DigitalizarCanceladoConservaLaHistoriaAnterior()
        Entorno.Preparar()
        ' Folder 1277 gets an existing file, and HCHisAnterior points to it with the folder path
        ' plus "/" and the file name.
        Dim carpeta = IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "HISANTERIOR", "1277")
        IO.Directory.CreateDirectory(carpeta)
        IO.File.WriteAllText(IO.Path.Combine(carpeta, "anterior.pdf"), "historia anterior")
        Entorno.Datos.EjecutarSQL("DELETE FROM HCHisAnterior WHERE idHC=1277")
        Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE idHC=1277 OR IdPaciente=1202")
        Entorno.Datos.EjecutarSQL("INSERT INTO HC (idHC, IdPaciente, Nombre, Ape1, Ape2) VALUES (1277, 1202, 'MARÍA', 'GARCÍA', 'VIDAL')")
        Entorno.Datos.EjecutarSQL("INSERT INTO HCHisAnterior VALUES (1277, 1277, '" & carpeta & "/', 'anterior.pdf')")
        Try
            Using f = Agenda()
                Dia(f, #6/17/2027#)
                Reservar(f, "17/06/2027", "09:30", 1202, 1)
                ' The handler clicks the open-file dialog's private cancelButton. Any question
                ' asked before the dialog opens gets the Yes set in Agenda.
                Entorno.Cuando(Function(x) TypeOf Dueño(x) Is OpenFileDialog,
                    Sub(d) CType(GetType(FileDialog).GetField("cancelButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dueño(d)), Button).PerformClick())
                Entorno.Pulsar(f, "btnDigitalizar")
                Entorno.Esperar()
            End Using
            ' After cancelling, both the row and the file must still be there.
            Assert.Equal(1, Leer("SELECT * FROM HCHisAnterior WHERE idHC=1277").Rows.Count)
            Assert.True(IO.File.Exists(IO.Path.Combine(carpeta, "anterior.pdf")))
        Finally
            Entorno.Datos.EjecutarSQL("DELETE FROM HCHisAnterior WHERE idHC=1277")
            Entorno.Datos.EjecutarSQL("DELETE FROM HC WHERE idHC=1277")
            If IO.Directory.Exists(carpeta) Then IO.Directory.Delete(carpeta, True)
        End Try
    End Sub

    ' Ausencias en el calendario de enero de 2027: la que cruza el año (30/12/2026, 4 días) se pinta, la de enero
    ' de 2026 no.
    <Fact>
    Public Sub AusenciasDelMesYAñoMostrados()
        Entorno.Preparar()
        Entorno.Datos.EjecutarSQL("DELETE FROM PerIncidencia WHERE idPerIncidencia IN (1275, 1276)")
        ' Incidence 1275 starts in the previous year and runs four days into the shown month; 1276
        ' lies in the same month a year earlier.
        Entorno.Datos.EjecutarSQL("INSERT INTO PerIncidencia (idPerIncidencia, idPersonal, FecInicio, FecFin, NumDias) VALUES (1275, 1, '30/12/2026', '02/01/2027', 4), (1276, 1, '18/01/2026', '19/01/2026', 2)")
        Try
            Using f = Agenda()
                Dia(f, #1/11/2027#)
                ' The calendar's dates tagged 5 are the ones taken as marked absences.
                Dim ausencias = CType(Entorno.Campo(f, "Calendario"), Pabo.Calendar.MonthCalendar).Dates.Where(Function(d) CInt(d.Tag) = 5).Select(Function(d) d.Date).ToList
                ' The two days of 1275 inside the shown month must be marked. The start day of
                ' 1276 must not be marked, neither in its own year nor in the shown year.
                Assert.Contains(#1/1/2027#, ausencias)
                Assert.Contains(#1/2/2027#, ausencias)
                Assert.DoesNotContain(#1/18/2027#, ausencias)
                Assert.DoesNotContain(#1/18/2026#, ausencias)
            End Using
        Finally
            Entorno.Datos.EjecutarSQL("DELETE FROM PerIncidencia WHERE idPerIncidencia IN (1275, 1276)")
        End Try
    End Sub

    ' Una sesión de tres intervalos a las 09:00 choca con las citas de 09:30 y 10:00: la primera se mueve al hueco de
    ' las 10:30, que sale de la lista de abajo; la segunda no puede ir al mismo hueco y va al siguiente, el de las 16:00.
    <Fact>
    Public Sub ExtenderYMoverDosCitasALibresDistintos()
        ' Type 7 is set for user 1 to take three intervals, so from 09:00 it reaches 10:30 and
        ' collides with the 09:30 and 10:00 bookings.
        Entorno.Datos.EjecutarSQL("INSERT INTO PerCfgAgeCita (idPerCfgAgeCita, idPersonal, idTipAgeCita, NumIntervalosOcupar) VALUES (1290, 1, 7, 3)")
        Try
            Using f = Agenda()
                Dia(f, #4/27/2027#)
                Dim primera = Reservar(f, "27/04/2027", "09:30", 1201)
                Dim segunda = Reservar(f, "27/04/2027", "10:00", 1202)
                Dim id = Reservar(f, "27/04/2027", "09:00", 1200)
                Using c = Editar(f, id)
                    Entorno.Cuando(Function(x) TypeOf x Is PREAgendaMedicoHC.frmCitasOcupadas,
                        Sub(o)
                            ' Clic en la casilla Seleccion de la fila dada de una rejilla.
                            Dim marcar = Sub(rejilla As String, fila As Integer)
                                             ' marcar ticks the "Seleccion" box of the given row
                                             ' in the first DataGridView inside the named grid, by
                                             ' setting CurrentCell and raising OnCellContentClick
                                             ' as a click would.
                                             Dim g = Todos(Entorno.Campo(o, rejilla)).OfType(Of DataGridView).First
                                             Dim casilla = g.Rows(fila).Cells(g.Columns.Cast(Of DataGridViewColumn).First(Function(k) k.HeaderText = "Seleccion").Index)
                                             g.CurrentCell = casilla
                                             g.GetType.GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(casilla.ColumnIndex, fila)})
                                         End Sub
                            ' HoraInicio in the free-slot table holds a date and time, so it is
                            ' formatted HH:mm to find the 10:30 row. That index is kept and used
                            ' for both moves.
                            Dim libres = CType(CType(Entorno.Campo(o, "GCCitasLibres"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                            Dim hueco = libres.DefaultView.Cast(Of DataRowView).ToList.FindIndex(Function(r) CDate(r("HoraInicio")).ToString("HH:mm") = "10:30")
                            ' Tras este aviso, para que las preguntas de Mover se contesten.
                            o.BeginInvoke(Sub()
                                              ' The first move pairs colliding row 0 with the
                                              ' 10:30 slot. The second try marks only the new row
                                              ' 0, so Mover asks for a lower slot. On the third,
                                              ' 10:30 has left the free list, so the same index
                                              ' lands on the next free slot, which the assertions
                                              ' expect at 16:00.
                                              marcar("GCCitas", 0)
                                              marcar("GCCitasLibres", hueco)
                                              Entorno.Pulsar(o, "btnMover")
                                              marcar("GCCitas", 0)
                                              Entorno.Pulsar(o, "btnMover")
                                              marcar("GCCitasLibres", hueco)
                                              Entorno.Pulsar(o, "btnMover")
                                              Entorno.Pulsar(o, "TBtnAceptar")
                                          End Sub)
                        End Sub)
                    CType(Entorno.Campo(c, "cmbTipoCita"), ComboBox).SelectedValue = 7
                    Entorno.Pulsar(c, "TBtnAceptar")
                End Using
                ' This message proves that the Mover pressed without a free slot was refused.
                Assert.Contains(Entorno.Mensajes, Function(m) m.Contains("Seleccione una cita del cuadro inferior"))
                Assert.Equal("10:30", Leer("SELECT HoraInicio FROM AgeCita WHERE idAgeCita=" & primera).Rows(0)(0))
                Assert.Equal("16:00", Leer("SELECT HoraInicio FROM AgeCita WHERE idAgeCita=" & segunda).Rows(0)(0))
                ' The edited appointment ends at 10:30, three 30-minute intervals after 09:00.
                Assert.Equal("10:30", Leer("SELECT HoraFin FROM AgeCita WHERE idAgeCita=" & id).Rows(0)(0))
            End Using
        Finally
            Entorno.Datos.EjecutarSQL("DELETE FROM PerCfgAgeCita WHERE idPerCfgAgeCita=1290")
        End Try
    End Sub

End Class
