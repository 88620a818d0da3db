Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' La agenda y los mensajes (005 Agenda_T_Comunicacion, Agenda_F_Comunicacion, PerLeyenda), los
''' mensajes que mandan las fichas al grabar (NEGAgenda), el aviso de la bandeja, la pantalla de la sala de
''' espera (034 AvisosTV) y la caja de confirmación (030 FrmMessagePersonal).
''' </summary>
Public Class AgendaTests

    ''' <summary>
    ''' Every reflection lookup in this class uses these flags, so private handlers and fields of
    ''' the forms can be reached as well as public ones. Static members are never found, because
    ''' only Instance is set.
    ''' </summary>
    Private Const Privado As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
    ''' <summary>
    ''' Fixed days keep the tests that do not depend on today on the same days on every run. Julio5
    ''' and Julio10 fall in the same month, so moving between them with Dia never changes the month
    ''' shown.
    ''' </summary>
    Private Shared ReadOnly Julio10 As New Date(2017, 7, 10)
    Private Shared ReadOnly Julio5 As New Date(2017, 7, 5)

    ' Como MenuMDI.CrearEnsamblado: Agenda_T_Comunicacion de DLLEXTERNAS con el id del usuario.
    Private Shared Function AbrirAgenda(ByVal mdi As Form, ByVal idUsuario As Integer) As Form
        ' Entorno.Preparar runs before the assembly is loaded from Entorno.Carpeta. The agenda
        ' form is built by reflection, shown inside the given MDI parent, and given time by
        ' Entorno.Esperar to load its grid before the caller reads it.
        Entorno.Preparar()
        Dim ens = Assembly.LoadFrom(Path.Combine(Entorno.Carpeta, "DLLEXTERNAS", "PREAgenda.dll"))
        ' The user id is the constructor's only argument and chooses whose agenda loads. The ficha
        ' test passes 1190, a user linked to personal 1100, to see that person's entries.
        Dim f As Form = CType(Activator.CreateInstance(ens.GetType("PREAgenda.Agenda_T_Comunicacion"), idUsuario), Form)
        Call New NEGGeneral.General().AbrirVentana(f, mdi, 0)
        Entorno.Esperar()
        Return f
    End Function

    Private Shared Function Llamar(ByVal o As Object, ByVal metodo As String, ParamArray args() As Object) As Object
        ' GetMethod looks the method up by name alone. An overloaded name raises
        ' AmbiguousMatchException, and an unknown name gives Nothing, so Invoke then fails with a
        ' null reference. For a Sub the result is Nothing.
        Return o.GetType.GetMethod(metodo, Privado).Invoke(o, args)
    End Function

    Private Shared Function Campo(ByVal o As Object, ByVal nombre As String) As Object
        ' Los campos WithEvents son propiedades.
        Dim p = o.GetType.GetProperty(nombre, Privado Or BindingFlags.IgnoreCase)
        ' The property is tried first and the field only when no property matches. IgnoreCase lets
        ' callers write the name in any case. If neither exists, GetField returns Nothing and the
        ' GetValue call throws.
        If p IsNot Nothing Then Return p.GetValue(o)
        Return o.GetType.GetField(nombre, Privado Or BindingFlags.IgnoreCase).GetValue(o)
    End Function

    ' El clic en un día del calendario, tras llevarlo a su mes con las flechas.
    Private Shared Sub Dia(ByVal f As Form, ByVal fecha As Date)
        ' The calendar is first moved to the target month through ActiveMonth. Then the form's own
        ' DayClick handler is called directly, with the calendar as sender, so no mouse hit test
        ' is involved, unlike ClicEnDia. The short wait gives the grid time to reload the chosen
        ' day.
        Dim cal = CType(Campo(f, "Calendario"), Pabo.Calendar.MonthCalendar)
        cal.ActiveMonth.Year = fecha.Year
        cal.ActiveMonth.Month = fecha.Month
        Llamar(f, "Calendario_DayClick", Campo(f, "Calendario"), New Pabo.Calendar.DayClickEventArgs(fecha))
        Entorno.Esperar(100)
    End Sub

    ' El clic del ratón en el calendario, en el punto dado.
    Private Shared Sub Clic(ByVal cal As Pabo.Calendar.MonthCalendar, ByVal x As Integer, ByVal y As Integer)
        ' OnMouseClick is protected on Control, so it is fetched from GetType(Control) and invoked
        ' on the calendar. Invoke dispatches virtually, so the calendar's own click handling runs.
        ' The point is in client coordinates, with one left click.
        GetType(Control).GetMethod("OnMouseClick", Privado).Invoke(cal, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
        Entorno.Esperar(100)
    End Sub

    ' El clic en la casilla del día (del mes que muestra): bajo la cabecera y los días de la semana, 7 columnas
    ' desde el lunes y 6 filas.
    Private Shared Sub ClicEnDia(ByVal cal As Pabo.Calendar.MonthCalendar, ByVal dia As Date)
        ' One header band is the font height plus 6 pixels. The day cells start below two such
        ' bands, the month header and the weekday names.
        Dim alto = cal.Font.Height + 6
        ' i is the cell index counted from the top-left cell. DayOfWeek gives Sunday as 0, so
        ' adding 6 Mod 7 turns Monday into 0 and Sunday into 6; that is the number of leading
        ' blank cells. Example: if the 1st is a Wednesday (3), the offset is (3+6) Mod 7 = 2, so
        ' day 20 gives i = 19 + 2 = 21.
        Dim i = dia.Day - 1 + (New Date(dia.Year, dia.Month, 1).DayOfWeek + 6) Mod 7
        ' The click lands in the centre of the cell: column i Mod 7 across seven equal columns,
        ' and row i \ 7 across six equal rows below the two bands. For i = 21 that is column 0, so
        ' x = width/14, and row 3, so y = 2*alto + 3.5*(height - 2*alto)/6.
        Clic(cal, CInt((i Mod 7 + 0.5) * cal.ClientSize.Width / 7), CInt(2 * alto + (i \ 7 + 0.5) * (cal.ClientSize.Height - 2 * alto) / 6))
    End Sub

    ' El clic en la flecha ">" que se ve en la cabecera: la segunda marca oscura desde la derecha (la primera es »).
    Private Shared Sub ClicEnMesSiguiente(ByVal cal As Pabo.Calendar.MonthCalendar)
        ' The arrow is found from what is actually drawn, not from fixed coordinates. The whole
        ' control is rendered into a bitmap first.
        Dim imagen As New Bitmap(cal.Width, cal.Height)
        cal.DrawToBitmap(imagen, New Rectangle(0, 0, cal.Width, cal.Height))
        ' Columns are scanned from right to left, and each x is kept when any pixel in the header
        ' band has brightness under 0.3. The result is a descending list of dark columns.
        Dim oscuras = Enumerable.Range(0, cal.ClientSize.Width).Reverse.Where(Function(x) Enumerable.Range(0, cal.Font.Height + 6).Any(Function(y) imagen.GetPixel(x, y).GetBrightness < 0.3)).ToList
        ' The first gap of more than 2 pixels between neighbouring dark columns ends the rightmost
        ' mark (») and begins the next one (>). Example: dark columns 190, 189, 188, 183, 182 give
        ' a gap at index 3 (188 - 183 = 5). With no dark columns, Range gets a count of -1 and
        ' throws; with no gap, First throws.
        Dim siguiente = Enumerable.Range(1, oscuras.Count - 1).First(Function(i) oscuras(i - 1) - oscuras(i) > 2)
        ' The click lands one pixel left of the rightmost dark column of the ">" mark, at half the
        ' header band's height.
        Clic(cal, oscuras(siguiente) - 1, (cal.Font.Height + 6) \ 2)
    End Sub

    Private Shared Function Asuntos(ByVal f As Form) As List(Of String)
        ' The subjects come from the DataTable bound to GCCitas, in table order rather than the
        ' grid's display order. Tests that check more than one entry sort them first.
        Return CType(CType(Campo(f, "GCCitas"), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Asunto").ToString).ToList
    End Function

    ' Sin entradas de agenda ni mensajes de red.
    Private Shared Sub Limpiar()
        ' Only the agenda link tables, AgeDiario and MensajeRed are emptied. Each test can then
        ' reuse the entry ids below and count only the network messages it produces itself.
        For Each tabla In {"RLAgePer", "RLAgeCli", "RLAgePro", "RLAgePry", "RLAgeRes", "AgeDiario", "MensajeRed"}
            Leer("DELETE FROM " & tabla)
        Next
    End Sub

    ' Una entrada del día dado (FecFin: el mismo día o NULL) y su reparto: el primero es el propietario.
    Private Shared Sub Cita(ByVal id As Integer, ByVal dia As Date, ByVal asunto As String, ByVal abierta As Boolean, ParamArray personas() As Integer)
        ' The day is stored as dd/MM/yyyy text in Fecha, FecInicio and FecFin. Later queries by
        ' FecInicio use the same text form.
        Dim f = Format(dia, "dd/MM/yyyy")
        ' Every entry gets the same hours, type 1 and state 1. An open entry (abierta) has FecFin
        ' NULL, so it also shows on later days; FinalizarConfirmarLeidoYHecho relies on this.
        Leer("INSERT INTO AgeDiario (idAgeDiario, Descripcion, Fecha, HoraInicio, HoraFinal, idClasificacionAgeDiario, idTipEstadoDia, Asunto, Ubicacion, FecInicio, FecFin, idTipCita, DiasAntelacion) " &
             "VALUES (" & id & ", 'Texto', '" & f & "', '09:00', '10:00', 0, 1, '" & asunto & "', '', '" & f & "', " & If(abierta, "NULL", "'" & f & "'") & ", 1, 0)")
        For i As Integer = 0 To personas.Length - 1
            ' The link id is id*10 + i, so Cita(1151, …, 1, 1100) writes 11510 for the owner and
            ' 11511 for 1100. Only the first person gets Propietario = 1, and the remaining flag
            ' columns start at 0.
            Leer("INSERT INTO RLAgePer VALUES (" & (id * 10 + i) & ", " & id & ", " & personas(i) & ", " & If(i = 0, 1, 0) & ", 0, 0, 0, 0)")
        Next
    End Sub

    Private Shared Function Agenda_F(ByVal x As Form) As Boolean
        ' The window is matched by type name, because its assembly is loaded from a path at run
        ' time and is not referenced.
        Return x.GetType.Name = "Agenda_F_Comunicacion"
    End Function

    ' Doble clic en la fila del grid C1 cuyo id (columna 0 o 1) es el dado.
    Private Shared Sub DobleClic(ByVal grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal columna As Integer, ByVal id As Integer)
        ' FindIndex returns the index of the first DataTable row whose id column matches, or -1 if
        ' there is none. Using that index as grid.Row relies on the grid showing rows in table
        ' order.
        grid.Row = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(columna)) = id)
        ' Raising DoubleClick through the protected OnDoubleClick runs the form's handler on the
        ' row set just above.
        GetType(Control).GetMethod("OnDoubleClick", Privado).Invoke(grid, {EventArgs.Empty})
        Entorno.Esperar(100)
    End Sub

    <Fact>
    Public Sub AgendaDeHoyDeOtroDiaYDeOtraPersonaConSusPaneles()
        Limpiar()
        Cita(1150, Date.Today, "Hoy", False, 1)
        Cita(1151, Julio5, "Cinco de julio", False, 1, 1100)
        Cita(1152, Julio5, "De Marta", False, 1100)
        ' The recorded message boxes are cleared, so the final Assert.Empty sees only boxes raised
        ' by this test.
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            ' El calendario abre en hoy.
            Assert.Equal({"Hoy"}, Asuntos(f))
            Dim cal = CType(Campo(f, "Calendario"), Pabo.Calendar.MonthCalendar)
            ' Both sides are reduced to the 1st of the month, so only the month shown is compared,
            ' not the day.
            Assert.Equal(New Date(Date.Today.Year, Date.Today.Month, 1), New Date(cal.ActiveMonth.Year, cal.ActiveMonth.Month, 1))
            Assert.Equal({Date.Today}, cal.SelectedDates)
            Dim bar = CType(Campo(f, "BntRelaciones"), Janus.Windows.ButtonBar.ButtonBar)
            ' The visible-agendas group holds one item per person, keyed by idPersonal.
            Assert.Equal({"1", "1100"}, bar.Groups("AgendasVisibles").Items.Select(Function(i) i.Key))
            Assert.Equal({"Mensaje", "Cita", "Reunión", "Tarea"}, bar.Groups("LeyendaPersonalizada").Items.Select(Function(i) i.Text))

            ' Entry 1152 links only personal 1100, so user 1 does not see it until that agenda is
            ' added below.
            Dia(f, Julio5)
            Assert.Equal({"Cinco de julio"}, Asuntos(f))
            Assert.Equal(Julio5, cal.SelectedDates(0))
            ' Dates is compared without its time part and must hold exactly the clicked day.
            Assert.Equal({Julio5}, cal.Dates.Select(Function(d) d.Date))
            ' Personas de la entrada: el propietario lo ha leído (azul = confirmado no; verde = leído), Marta no.
            Assert.Equal({"1", "1100"}, bar.Groups("Personal").Items.Select(Function(i) i.Key).OrderBy(Function(k) k.Length))

            ' Calling the SelectingItem handler with item 1100 adds that person's agenda. The grid
            ' then holds the shared entry 1151 and the other person's 1152, sorted here because
            ' row order is not asserted.
            Llamar(f, "BntRelaciones_SelectingItem", bar, New Janus.Windows.ButtonBar.ItemCancelEventArgs(bar.Groups("AgendasVisibles").Items("1100")))
            Assert.Equal({"Cinco de julio", "De Marta"}, Asuntos(f).OrderBy(Function(a) a))
            Assert.Empty(Entorno.Mensajes)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UnDiaDeEsteMesYOtroDelSiguienteSeEligenConElRaton()
        Limpiar()
        ' Day 20, or 21 when today is the 20th, is never the day the calendar opens on. The click
        ' therefore always changes the selection.
        Dim esteMes As New Date(Date.Today.Year, Date.Today.Month, If(Date.Today.Day = 20, 21, 20))
        ' Day 12 is built before AddMonths, so the date is valid in every month. A December run
        ' rolls over to January of the next year.
        Dim delSiguiente = New Date(Date.Today.Year, Date.Today.Month, 12).AddMonths(1)
        Cita(1160, esteMes, "Este mes", False, 1)
        Cita(1161, delSiguiente, "El mes siguiente", False, 1)
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            Dim cal = CType(Campo(f, "Calendario"), Pabo.Calendar.MonthCalendar)
            ClicEnDia(cal, esteMes)
            Assert.Equal({"Este mes"}, Asuntos(f))
            ClicEnMesSiguiente(cal)
            ' The month is checked before clicking, because ClicEnDia computes the cell from the
            ' month currently shown.
            Assert.Equal(New Date(delSiguiente.Year, delSiguiente.Month, 1), New Date(cal.ActiveMonth.Year, cal.ActiveMonth.Month, 1))
            ClicEnDia(cal, delSiguiente)
            Assert.Equal({"El mes siguiente"}, Asuntos(f))
            Assert.Empty(Entorno.Mensajes)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub NuevoFechaLaEntradaHoyOElDiaElegido()
        Limpiar()
        Dim elegido As New Date(Date.Today.Year, Date.Today.Month, If(Date.Today.Day = 20, 21, 20))
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            ' The entry window that the next button press opens is accepted unchanged.
            Entorno.Cuando(AddressOf Agenda_F, Sub(x) Entorno.Pulsar(x, "TBtnAceptar"))
            Entorno.Pulsar(f, "TBtnNuevo")
            Entorno.Esperar()
            ' The agenda opens on today, so the first new entry takes today as FecInicio.
            Assert.Equal(Date.Today, CDate(Leer("SELECT FecInicio FROM AgeDiario").Rows(0)(0)))

            ClicEnDia(CType(Campo(f, "Calendario"), Pabo.Calendar.MonthCalendar), elegido)
            Entorno.Cuando(AddressOf Agenda_F,
                           Sub(x)
                               ' The people grid is on the Involucrados page, so that page is
                               ' selected before the double-click adds personal 1100.
                               Campo(x, "KrNavAgenda").SelectedPage = Campo(x, "KrPageInvolucrados")
                               DobleClic(Campo(x, "TDBGridPersonal"), 0, 1100)
                               Entorno.Pulsar(x, "TBtnAceptar")
                           End Sub)
            Entorno.Pulsar(f, "TBtnNuevo")
            Entorno.Esperar()
            ' The second entry must carry the clicked day rather than today.
            Assert.Equal(elegido, CDate(Leer("SELECT MAX(FecInicio) FROM AgeDiario").Rows(0)(0)))
            ' The row for PUESTO1100 is the one sent to personal 1100's machine; UpdateEquipoRed
            ' holds that name, as the next test shows.
            Dim mensaje = Leer("SELECT Mensaje FROM MensajeRed WHERE Equipo = 'PUESTO1100'").Rows(0)(0).ToString
            ' The message quotes the entry's day in dd/MM/yyyy form.
            Assert.Contains("para el día " & Format(elegido, "dd/MM/yyyy"), mensaje)
            Assert.Empty(Entorno.Mensajes)
            f.Close()
        End Using
    End Sub

    ' El mensaje de red llega también al equipo cuyo nombre lleva un guion.
    <Fact>
    Public Sub ElMensajeLlegaAUnEquipoConGuion()
        Limpiar()
        ' The machine name is changed for this test only. The Finally block puts back PUESTO1100,
        ' which other tests query by name.
        Leer("UPDATE UpdateEquipoRed SET Nombre = 'PUESTO-1100' WHERE idPersonal = 1100")
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Try
            Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
                mdi.Show()
                Dim f = AbrirAgenda(mdi, 1)
                Entorno.Cuando(AddressOf Agenda_F,
                               Sub(x)
                                   Campo(x, "KrNavAgenda").SelectedPage = Campo(x, "KrPageInvolucrados")
                                   DobleClic(Campo(x, "TDBGridPersonal"), 0, 1100)
                                   ' Tras la acción, para que una caja de error que salga se conteste.
                                   x.BeginInvoke(New Action(Sub() Entorno.Pulsar(x, "TBtnAceptar")))
                               End Sub)
                Entorno.Pulsar(f, "TBtnNuevo")
                Entorno.Esperar()
                ' Exactly one message must reach the renamed machine.
                Assert.Equal(1, Leer("SELECT * FROM MensajeRed WHERE Equipo = 'PUESTO-1100'").Rows.Count)
                Assert.Empty(Entorno.Mensajes)
                f.Close()
            End Using
        Finally
            Leer("UPDATE UpdateEquipoRed SET Nombre = 'PUESTO1100' WHERE idPersonal = 1100")
        End Try
    End Sub

    <Fact>
    Public Sub CitaNuevaConDosPersonasEditadaCopiadaCortadaYBorrada()
        Limpiar()
        Entorno.Mensajes.Clear()
        ' Boxes are answered with Yes. The delete at the end raises an "Eliminar cita" box, which
        ' the last assertion allows.
        Entorno.Responder(DialogResult.Yes)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            Dia(f, Julio10)
            Entorno.Cuando(AddressOf Agenda_F,
                           Sub(x)
                               Entorno.Campo(x, "txtAsunto").Text = "Reunión"
                               ' text_1 is the field that ends up in Descripcion, as checked
                               ' below.
                               Entorno.Campo(x, "text_1").Text = "Plan del mes"
                               Campo(x, "KrNavAgenda").SelectedPage = Campo(x, "KrPageInvolucrados")
                               DobleClic(Campo(x, "TDBGridPersonal"), 0, 1100)
                               Entorno.Pulsar(x, "TBtnAceptar")
                           End Sub)
            Entorno.Pulsar(f, "TBtnNuevo")
            Entorno.Esperar()
            Dim cita = Leer("SELECT idAgeDiario, Asunto, Descripcion, FecInicio FROM AgeDiario")
            Assert.Equal(1, cita.Rows.Count)
            Dim id = CInt(cita.Rows(0)(0))
            Assert.Equal("Plan del mes", cita.Rows(0)("Descripcion"))
            Assert.Equal(Julio10, CDate(cita.Rows(0)("FecInicio")))
            ' Ordered by idPersonal, the owner 1 comes first with True and the added 1100 second
            ' with False.
            Assert.Equal({"1:True", "1100:False"}, Leer("SELECT idPersonal, Propietario FROM RLAgePer WHERE idAgeDiario = " & id & " ORDER BY idPersonal").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & CBool(r(1))))
            ' ENVIOMENSAJE llega al equipo de cada persona de la entrada.
            Assert.Equal({"PUESTO1", "PUESTO1100"}, Leer("SELECT Equipo FROM MensajeRed ORDER BY Equipo").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
            Assert.Equal({"Reunión"}, Asuntos(f))

            Dim asuntoEditado As String = ""
            Entorno.Cuando(AddressOf Agenda_F,
                           Sub(x)
                               ' The subject is captured on opening, to prove that Editar loads
                               ' the entry that was just saved.
                               asuntoEditado = Entorno.Campo(x, "txtAsunto").Text
                               Entorno.Campo(x, "txtAsunto").Text = "Reunión movida"
                               Entorno.Pulsar(x, "TBtnAceptar")
                           End Sub)
            Entorno.Pulsar(f, "TBtnEditar")
            Entorno.Esperar()
            Assert.Empty(Entorno.Mensajes)
            Assert.Equal("Reunión", asuntoEditado)
            Assert.Equal({"Reunión movida"}, Asuntos(f))

            ' Copiar and then Pegar on another day creates a second entry with a new id. That copy
            ' has both people linked.
            Entorno.Pulsar(f, "TBtnCopiar")
            Dia(f, Julio5)
            Entorno.Pulsar(f, "TBtnPegar")
            Assert.Equal({"Reunión movida"}, Asuntos(f))
            ' The copy is found by its FecInicio text in the same dd/MM/yyyy form used when
            ' saving.
            Dim copia = CInt(Leer("SELECT idAgeDiario FROM AgeDiario WHERE FecInicio = '05/07/2017'").Rows(0)(0))
            Assert.NotEqual(id, copia)
            Assert.Equal(2, Leer("SELECT * FROM RLAgePer WHERE idAgeDiario = " & copia).Rows.Count)

            Dia(f, Julio10)
            ' Cortar and then Pegar keeps the same id and only changes its day, so the source day
            ' ends up empty.
            Entorno.Pulsar(f, "TBtnCortar")
            Dia(f, New Date(2017, 7, 6))
            Entorno.Pulsar(f, "TBtnPegar")
            Assert.Equal({"Reunión movida"}, Asuntos(f))
            Assert.Equal(New Date(2017, 7, 6), CDate(Leer("SELECT FecInicio FROM AgeDiario WHERE idAgeDiario = " & id).Rows(0)(0)))
            Dia(f, Julio10)
            Assert.Empty(Asuntos(f))

            Dia(f, New Date(2017, 7, 6))
            ' Deleting removes the entry and its links. The pasted copy remains, which leaves one
            ' AgeDiario row.
            Entorno.Pulsar(f, "TBtnEliminar")
            Assert.Empty(Asuntos(f))
            Assert.Equal(0, Leer("SELECT * FROM RLAgePer WHERE idAgeDiario = " & id).Rows.Count)
            Assert.Equal(1, Leer("SELECT * FROM AgeDiario").Rows.Count)
            Assert.Empty(Entorno.Mensajes.Where(Function(m) Not m.StartsWith("Eliminar cita")))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FinalizarConfirmarLeidoYHecho()
        Limpiar()
        ' The entry has FecFin NULL, so it is still listed on the later day picked below.
        Cita(1155, Julio5, "Semanal", True, 1, 1100)
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            Dia(f, Julio10)
            Assert.Equal({"Semanal"}, Asuntos(f))
            ' The condition picks the owner's link row of the entry, where each button writes its
            ' flag.
            Dim donde = " FROM RLAgePer WHERE idAgeDiario = 1155 AND idPersonal = 1"
            Entorno.Pulsar(f, "TBtnLeido")
            Assert.True(CBool(Leer("SELECT Leido" & donde).Rows(0)(0)))
            Entorno.Pulsar(f, "TBtnConfirmar")
            Assert.True(CBool(Leer("SELECT Confirmado" & donde).Rows(0)(0)))
            Entorno.Pulsar(f, "TBtnHecho")
            Assert.True(CBool(Leer("SELECT Hecho" & donde).Rows(0)(0)))
            ' After Hecho, the same button offers to undo it.
            Assert.Equal("Rehacer", Entorno.Campo(f, "TBtnHecho").Text)
            Entorno.Pulsar(f, "TBtnFinalizar")
            ' Finalizar closes the open entry on the selected day. The next day therefore no
            ' longer lists it.
            Assert.Equal(Julio10, CDate(Leer("SELECT FecFin FROM AgeDiario WHERE idAgeDiario = 1155").Rows(0)(0)))
            Dia(f, New Date(2017, 7, 11))
            Assert.Empty(Asuntos(f))
            Assert.Empty(Entorno.Mensajes)
            f.Close()
        End Using
    End Sub

    ' El foco en la fila de la agenda (GVCitas) con el asunto dado.
    Private Shared Function Elegir(ByVal f As Form, ByVal asunto As String) As Integer
        Dim gv = CType(Campo(f, "GVCitas"), DevExpress.XtraGrid.Views.Grid.GridView)
        ' First throws when no row has that subject. The handle is returned so the colour test can
        ' use it as a row index.
        gv.FocusedRowHandle = Enumerable.Range(0, gv.RowCount).First(Function(i) gv.GetRowCellValue(i, "Asunto").ToString = asunto)
        Return gv.FocusedRowHandle
    End Function

    ' Cortar una entrada y copiar después otra: el pegado copia la segunda y no mueve ninguna.
    <Fact>
    Public Sub CortarYLuegoCopiarOtraPegaUnaCopia()
        Limpiar()
        Cita(1160, Julio10, "Cortada", False, 1)
        Cita(1161, Julio10, "Copiada", False, 1)
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            Dia(f, Julio10)
            Elegir(f, "Cortada")
            Entorno.Pulsar(f, "TBtnCortar")
            Elegir(f, "Copiada")
            Entorno.Pulsar(f, "TBtnCopiar")
            Dia(f, Julio5)
            Entorno.Pulsar(f, "TBtnPegar")
            ' The later Copiar replaces the pending cut. Only the copy appears on the new day.
            Assert.Equal({"Copiada"}, Asuntos(f))
            ' Both originals keep their day, so nothing was moved.
            Assert.Equal({Julio10, Julio10}, Leer("SELECT FecInicio FROM AgeDiario WHERE idAgeDiario IN (1160, 1161)").Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))))
            Assert.Empty(Entorno.Mensajes)
            f.Close()
        End Using
    End Sub

    ' Dos entradas del mismo tipo, una hecha: solo la hecha se ve en gris, también tras volver a cargar el día.
    <Fact>
    Public Sub SoloLaEntradaHechaSeVeEnGris()
        Limpiar()
        Cita(1162, Julio10, "Hecha", False, 1)
        Cita(1163, Julio10, "Pendiente", False, 1)
        ' The done flag is set straight on the link row of entry 1162.
        Leer("UPDATE RLAgePer SET Hecho = 1 WHERE idAgeDiario = 1162")
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            Dia(f, Julio5)
            ' Leaving the day and coming back loads it twice, so the grey must survive a reload.
            Dia(f, Julio10)
            Dim gv = CType(Campo(f, "GVCitas"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' The cell formatting is raised on the first DataGridView found among the children of
            ' GCCitas's first child control. First throws if there is none.
            Dim rejilla = CType(Campo(f, "GCCitas"), Control).Controls(0).Controls.OfType(Of DataGridView).First
            ' El color con que se pinta la celda de la fila (el formato de la celda, como al dibujarla).
            Dim letra = Function(asunto As String)
                            ' The args target column 0 of the row that Elegir focuses, using its
                            ' handle as the row index.
                            Dim e As New DataGridViewCellFormattingEventArgs(0, Elegir(f, asunto), "", GetType(String), New DataGridViewCellStyle)
                            ' Raising CellFormatting lets the form's handlers set ForeColor on the
                            ' style passed in. ToArgb compares the colour values alone, since
                            ' Color equality would also compare the names of named colours.
                            GetType(DataGridView).GetMethod("OnCellFormatting", Privado).Invoke(rejilla, {e})
                            Return e.CellStyle.ForeColor.ToArgb
                        End Function
            Assert.Equal(Color.Gray.ToArgb, letra("Hecha"))
            Assert.Equal(Color.Black.ToArgb, letra("Pendiente"))
            ' There is one format condition per row, so reloading the day must not keep adding
            ' conditions.
            Assert.Equal(gv.RowCount, gv.FormatConditions.Count)
            Assert.Empty(Entorno.Mensajes)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RecategorizarPorLeyendaYMantenerLeyendas()
        Limpiar()
        Cita(1156, Julio5, "Mia", False, 1, 1100)
        Cita(1157, Julio10, "De Marta", False, 1100, 1)
        ' The other person's type-3 legend is removed so that it can be seen being created. The
        ' 'Urgente' legend is removed so that the later insert is the only one.
        Leer("DELETE FROM PerLeyenda WHERE idPersonal = 1100 AND idTipCita = 3")
        Leer("DELETE FROM PerLeyenda WHERE idPersonal = 1 AND NomLeyenda = 'Urgente'")
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            Dim bar = CType(Campo(f, "BntRelaciones"), Janus.Windows.ButtonBar.ButtonBar)
            Dia(f, Julio5)
            bar.SelectedGroup = bar.Groups("LeyendaPersonalizada")
            bar.SelectedItem = bar.SelectedGroup.Items("3")
            ' Legend item "3" is selected and the double-click handler is called. This changes the
            ' type of the selected entry, owned by user 1, to 3.
            Llamar(f, "BntRelaciones_DoubleClick", bar, EventArgs.Empty)
            Assert.Equal(3, CInt(Leer("SELECT idTipCita FROM AgeDiario WHERE idAgeDiario = 1156").Rows(0)(0)))
            ' La otra persona de la entrada recibe la leyenda del tipo nuevo, copiada de la del propietario.
            Assert.Equal("Reunión", Leer("SELECT NomLeyenda FROM PerLeyenda WHERE idPersonal = 1100 AND idTipCita = 3").Rows(0)(0))

            ' Solo el propietario recategoriza.
            Dia(f, Julio10)
            ' On this day the selected entry belongs to 1100, so the same double-click only raises
            ' a box and the type stays 1.
            Llamar(f, "BntRelaciones_DoubleClick", bar, EventArgs.Empty)
            Assert.Equal({"Modificar cita: Solo se pueden cambiar las citas cuando se es el propietario del mensaje"}, Entorno.Mensajes)
            Assert.Equal(1, CInt(Leer("SELECT idTipCita FROM AgeDiario WHERE idAgeDiario = 1157").Rows(0)(0)))

            ' The legend window creates 'Urgente' with type 2, saves it and closes.
            Entorno.Cuando(Function(x) x.GetType.Name = "PerLeyenda",
                           Sub(x)
                               Entorno.Pulsar(x, "TBtnNuevo")
                               Entorno.Campo(x, "txtNombreLeyenda").Text = "Urgente"
                               CType(Entorno.Campo(x, "cmbTipoCita"), ComboBox).SelectedValue = 2
                               Entorno.Pulsar(x, "btnAceptar")
                               Entorno.Pulsar(x, "TBtnCerrar")
                           End Sub)
            ' KryptonButton1 opens the legend window handled above.
            Entorno.Pulsar(f, "KryptonButton1")
            Entorno.Esperar()
            Assert.Equal(2, CInt(Leer("SELECT idTipCita FROM PerLeyenda WHERE idPersonal = 1 AND NomLeyenda = 'Urgente'").Rows(0)(0)))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AvisoEnLaBandejaDeUnaEntradaNueva()
        Limpiar()
        Cita(1158, Date.Today, "Hoy", False, 1)
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            Dim reloj = CType(Campo(f, "timer"), Timer)
            Assert.True(reloj.Enabled)
            ' The timer starts enabled at 6000, and the test calls its Tick handler directly
            ' instead of waiting.
            Assert.Equal(6000, reloj.Interval)
            ' A new entry owned by 1100, with user 1 as a guest, is added after the agenda opened,
            ' so the next tick counts it as new.
            Cita(1159, Date.Today, "Nueva", False, 1100, 1)
            Llamar(f, "Timer_Tick", reloj, EventArgs.Empty)
            Dim icono = CType(Campo(f, "NotifyIcon"), NotifyIcon)
            Assert.Equal("Tiene 1 citas nuevas", icono.BalloonTipText)
            Assert.Equal({"Hoy", "Nueva"}, Asuntos(f).OrderBy(Function(a) a))
            f.Close()
            ' Closing the agenda stops the timer.
            Assert.False(reloj.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ElAvisoDejaElegidaLaEntradaDelUsuario()
        Limpiar()
        Cita(1162, Date.Today, "Primera", False, 1)
        Cita(1163, Date.Today, "Segunda", False, 1)
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            ' Row handle 1 is focused and compared with DataTable row 1, which assumes both follow
            ' the same order.
            CType(Campo(f, "GVCitas"), DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = 1
            Dim elegida = Asuntos(f)(1)
            Llamar(f, "Timer_Tick", Campo(f, "timer"), EventArgs.Empty)
            Dim abierta As String = ""
            Entorno.Cuando(AddressOf Agenda_F,
                           Sub(x)
                               abierta = Entorno.Campo(x, "txtAsunto").Text
                               Entorno.Pulsar(x, "TBtnCerrar")
                           End Sub)
            ' Editar opens the focused entry, so the subject read in the window shows whether the
            ' tick kept the focus.
            Entorno.Pulsar(f, "TBtnEditar")
            Entorno.Esperar()
            Assert.Equal(elegida, abierta)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SinAvisoCuandoSeVaUnaEntrada()
        Limpiar()
        Cita(1164, Date.Today, "Primera", False, 1)
        Cita(1165, Date.Today, "Segunda", False, 1)
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            ' The link rows are deleted before the entry itself.
            Leer("DELETE FROM RLAgePer WHERE idAgeDiario = 1165")
            Leer("DELETE FROM AgeDiario WHERE idAgeDiario = 1165")
            Llamar(f, "Timer_Tick", Campo(f, "timer"), EventArgs.Empty)
            Assert.Equal({"Primera"}, Asuntos(f))
            ' An entry that disappears is not counted as new, so no balloon text is set.
            Assert.Equal("", CType(Campo(f, "NotifyIcon"), NotifyIcon).BalloonTipText)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub QuitarYPonerPersonasDeLaEntrada()
        Limpiar()
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            Dia(f, Julio10)
            Dim personas As New List(Of Integer)
            Entorno.Cuando(AddressOf Agenda_F,
                           Sub(x)
                               Entorno.Campo(x, "txtAsunto").Text = "Aviso"
                               Campo(x, "KrNavAgenda").SelectedPage = Campo(x, "KrPageInvolucrados")
                               ' Personal 1100 is added first, so that both removals below can be
                               ' tried.
                               DobleClic(Campo(x, "TDBGridPersonal"), 0, 1100)
                               ' El propietario no se quita; Marta sí.
                               DobleClic(Campo(x, "TDBGInvolucradas"), 1, 1)
                               DobleClic(Campo(x, "TDBGInvolucradas"), 1, 1100)
                               ' The people are read before Aceptar closes the window.
                               personas = CType(Campo(x, "TDBGInvolucradas").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("idPersonal"))).ToList
                               Entorno.Pulsar(x, "TBtnAceptar")
                           End Sub)
            Entorno.Pulsar(f, "TBtnNuevo")
            Entorno.Esperar()
            Assert.Equal({1}, personas)
            ' Only the owner remains linked, so the only network message goes to the owner's
            ' machine.
            Assert.Equal({1}, Leer("SELECT idPersonal FROM RLAgePer WHERE idAgeDiario IS NOT NULL").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
            Assert.Equal({"PUESTO1"}, Leer("SELECT Equipo FROM MensajeRed").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
            Assert.Contains("Ha recibido un nuevo mensaje de ADMINISTRADOR", Leer("SELECT Mensaje FROM MensajeRed").Rows(0)(0).ToString)
            Assert.Empty(Entorno.Mensajes)
            f.Close()
        End Using
    End Sub

    ' El propietario sin segundo apellido (la ficha de Personal lo graba NULL si se deja vacío) firma la entrada.
    <Fact>
    Public Sub PropietarioSinSegundoApellidoFirmaLaEntrada()
        Limpiar()
        ' The owner's second surname is set to NULL for this test only. The Finally block restores
        ' the empty string.
        Leer("UPDATE Personal SET Apellido2 = NULL WHERE idPersonal = 1")
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Try
            Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
                mdi.Show()
                Dim f = AbrirAgenda(mdi, 1)
                Dim enviadoPor As String = Nothing
                Entorno.Cuando(AddressOf Agenda_F,
                               Sub(x)
                                   enviadoPor = Entorno.Campo(x, "txtEnviadoPor").Text
                                   x.BeginInvoke(New Action(Sub() Entorno.Pulsar(x, "TBtnAceptar")))
                               End Sub)
                Entorno.Pulsar(f, "TBtnNuevo")
                Entorno.Esperar()
                Assert.Empty(Entorno.Mensajes)
                ' Trim ignores any padding around the sender's name.
                Assert.Equal("ADMINISTRADOR", enviadoPor.Trim)
                Assert.Contains("Ha recibido un nuevo mensaje de ADMINISTRADOR", Leer("SELECT Mensaje FROM MensajeRed WHERE Equipo = 'PUESTO1'").Rows(0)(0).ToString)
                f.Close()
            End Using
        Finally
            Leer("UPDATE Personal SET Apellido2 = '' WHERE idPersonal = 1")
        End Try
    End Sub

    <Fact>
    Public Sub ElMensajeDeUnaFichaGrabadaSaleEnLaAgendaDelDestinatario()
        Limpiar()
        ' The security object returned here is passed on to FormFichaTests.Abrir.
        Dim seguridad = FormFichaTests.Preparar()
        ' Avisos de agenda (046): la pestaña Líneas (99002) de la ficha de prueba avisa a Marta (usuario 1190).
        Leer("DELETE FROM CfgUsuario WHERE idCfgUsuario = 1190")
        ' Login 1190 is linked to personal 1100.
        Leer("INSERT INTO CfgUsuario (idCfgUsuario, Usuario, Password, idPersonal) VALUES (1190, 'MARTA', 'MARTA', 1100)")
        Leer("DELETE FROM CfgAgenda WHERE idCfgAgenda = 1190")
        Leer("DELETE FROM CfgAgeEnvio WHERE idCfgAgeEnvio = 1190")
        Leer("INSERT INTO CfgAgenda (idCfgAgenda, idCfgCampo, idCfgGrupo, Mensaje) VALUES (1190, 99002, 1, 'Nueva línea de ficha')")
        Leer("INSERT INTO CfgAgeEnvio (idCfgAgeEnvio, idCfgAgenda, idCfgUsuario) VALUES (1190, 1190, 1190)")
        Entorno.Mensajes.Clear()
        Entorno.Responder(DialogResult.Yes)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim ficha = FormFichaTests.Abrir(mdi, seguridad, 0)
            FormFichaTests.Pulsar(ficha, "TBtnNuevo")
            ficha.txtprufichalin_2.Text = "Primera"
            FormFichaTests.Pulsar(ficha, "btnAceptar")
            ' The id of the saved line is read so that it can be compared with the entry's link.
            Dim linea = CInt(Leer("SELECT idPruFichaLin FROM PruFichaLin WHERE idPruFicha = " & ficha.idTabla).Rows(0)(0))

            ' The agenda is opened as user 1190, the recipient configured above.
            Dim f = AbrirAgenda(mdi, 1190)
            Assert.Equal({"Nueva línea de ficha"}, Asuntos(f))
            Dim fila = CType(CType(Campo(f, "GCCitas"), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows(0)
            Assert.False(CBool(fila("Propietario")))
            Assert.False(CBool(fila("Leido")))
            ' The entry points back to the saved line by its id, and to its table by name,
            ' compared without case.
            Assert.Equal(linea, CInt(fila("idTablaRel")))
            Assert.Equal("prufichalin", fila("NomTablaRel").ToString.ToLower)
            f.Close()

            ' Al borrar la línea el mensaje se va.
            FormFichaTests.Pulsar(ficha, "TBtnEliminar")
            ' Deleting the line removes the entry and its links. Only the "Eliminar relación" box
            ' is allowed.
            Assert.Equal(0, Leer("SELECT * FROM AgeDiario").Rows.Count)
            Assert.Equal(0, Leer("SELECT * FROM RLAgePer").Rows.Count)
            Assert.Empty(Entorno.Mensajes.Where(Function(m) Not m.StartsWith("Eliminar relación")))
            ficha.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LaPantallaDeLaSalaDeEsperaListaLosLlamados()
        For Each t In {"AvisoTV", "AgeCita", "Paciente"}
            ' The id column name is built as "id" plus the table name. Only rows 1190 and 1191 are
            ' removed.
            Leer("DELETE FROM " & t & " WHERE id" & t & " IN (1190, 1191)")
        Next
        Leer("INSERT INTO Paciente (idPaciente, Nombre, Apellido1) VALUES (1190, 'Ana', 'Paz'), (1191, 'Luis', 'Sanz')")
        Leer("INSERT INTO AgeCita (idAgeCita, Fecha, HoraInicio, idPaciente, idTipSala) VALUES (1190, '10/07/2017', '09:00', 1190, 1100), (1191, '10/07/2017', '09:30', 1191, 1101)")
        ' AvisoTV rows are inserted by position, one for each appointment above.
        Leer("INSERT INTO AvisoTV VALUES (1190, 1190, 1100, 1, '08:55', 1, '09:02'), (1191, 1191, 1101, 1, '09:10', 0, NULL)")
        Entorno.Preparar()
        ' The waiting-room form is created from the executable without being shown.
        Dim tv As Form = CType(Activator.CreateInstance(Assembly.LoadFrom(Path.Combine(Entorno.Carpeta, "AvisosTV.exe")).GetType("AvisosTV.frmAvisosTV")), Form)
        ' The refresh runs by calling the timer handler with no sender.
        Llamar(tv, "Timer1_Tick", Nothing, EventArgs.Empty)
        Dim filas = CType(CType(Campo(tv, "GCCitas"), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows.Cast(Of DataRow).ToList
        ' Only tickets from 1190 up are checked, so other rows in the table do not interfere.
        ' Ticket 1191 must not be listed.
        Assert.Equal({"Consulta 1:1190"}, filas.Where(Function(r) CInt(r("Ticket")) >= 1190).Select(Function(r) r("Consulta") & ":" & r("Ticket")))
        tv.Dispose()
    End Sub

    <Fact>
    Public Sub CajaDeConfirmacionConOpcionesOTexto()
        Dim opciones As New PREMessagePersonal.FrmMessagePersonal("Borrar", True, "¿Qué borro?", "Solo esta", "Todas")
        opciones.Show()
        ' Controls.Find searches nested controls too. Checked is reached late-bound through
        ' Object.
        CType(opciones.Controls.Find("Chk2", True)(0), Object).Checked = True
        Assert.False(opciones.ValorCheck1)
        Assert.True(opciones.ValorCheck2)
        Entorno.Pulsar(opciones, "TBtnAceptar")
        ' Aceptar leaves the dialog result at OK.
        Assert.Equal(DialogResult.OK, opciones.DialogResult)

        Dim texto As New PREMessagePersonal.FrmMessagePersonal("Motivo", True, "Escriba el motivo", "Sin motivo")
        texto.Show()
        Entorno.Campo(texto, "TextBox").Text = "Cambio de fecha"
        Entorno.Pulsar(texto, "TBtnAceptar")
        ' The typed text is read back through ValorTextBox.
        Assert.Equal("Cambio de fecha", texto.ValorTextBox)
        Dim cancelada As New PREMessagePersonal.FrmMessagePersonal("Motivo", True, "Escriba el motivo", "Sin motivo")
        cancelada.Show()
        ' Cerrar leaves the dialog result at Cancel.
        Entorno.Pulsar(cancelada, "TBtnCerrar")
        Assert.Equal(DialogResult.Cancel, cancelada.DialogResult)
    End Sub

End Class
