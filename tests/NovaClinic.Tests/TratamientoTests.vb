Imports System.Windows.Forms
Imports PRECrearTratamiento
Imports Xunit

''' <summary>
''' TR1..TR7: la lista de tratamientos (038 frmCrearTratamientoTabla, entrada de menú tipo 10) y la ficha
''' frmCrearTratamiento que abre, con sus búsquedas, altas en línea, horario, calendario, citas y autorizaciones.
''' </summary>
Public Class TratamientoTests

    ' Entidad con su concepto, paciente vinculado con su episodio, médico y fisioterapeuta (departamento 1).
    Private Class Escenario
        Public Entidad, Concepto, Paciente, Episodio, Medico, Fisio As Integer
    End Class

    Private Shared Function NuevoId(ByVal tabla As String) As Integer
        Return Datos.CalcularIdMaximo(tabla)
    End Function

    Private Shared Function Crear() As Escenario
        Entorno.Preparar()
        Dim e As New Escenario
        e.Entidad = NuevoId("EntFacturable")
        Datos.EjecutarSQL("INSERT INTO EntFacturable (idEntFacturable, RazonSocial) VALUES (" & e.Entidad & ", 'MUTUA PRUEBA " & e.Entidad & "')")
        e.Concepto = NuevoId("RlEntCnt")
        Datos.EjecutarSQL("INSERT INTO RlEntCnt (idRlEntCnt, idEntFacturable, idCntFacturable, Precio) VALUES (" & e.Concepto & ", " & e.Entidad & ", 1701, 20)")
        e.Paciente = NuevoId("Paciente")
        Datos.EjecutarSQL("INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (" & e.Paciente & ", 'EVA', 'PRUEBA', 'UNO')")
        Datos.EjecutarSQL("INSERT INTO RlEntPac (idRlEntPac, idEntFacturable, idPaciente, Activo) VALUES (" & NuevoId("RlEntPac") & ", " & e.Entidad & ", " & e.Paciente & ", 1)")
        e.Episodio = NuevoId("HisEpisodioClinico")
        Dim historia = e.Paciente ' como 037: la historia clínica lleva el id del paciente
        Datos.EjecutarSQL("INSERT INTO HistoriaClinica (idHistoriaClinica, idPaciente) VALUES (" & historia & ", " & e.Paciente & ")")
        Datos.EjecutarSQL("INSERT INTO HisEpisodioClinico (idHisEpisodioClinico, idHistoriaClinica, Observaciones) VALUES (" & e.Episodio & ", " & historia & ", 'Esguince')")
        e.Medico = NuevoId("Personal")
        e.Fisio = e.Medico + 1
        Datos.EjecutarSQL("INSERT INTO Personal (idPersonal, Nombre, Apellido1, Apellido2) VALUES (" & e.Medico & ", 'MEDICO', 'DE', 'PRUEBA'), (" & e.Fisio & ", 'FISIO', 'DE', 'PRUEBA')")
        Datos.EjecutarSQL("INSERT INTO PerAnexo (idPerAnexo, idPersonal, idTipDepartamento) VALUES (" & NuevoId("PerAnexo") & ", " & e.Fisio & ", 1)")
        Return e
    End Function

    ' El selector de la lupa devuelve la fila cuyo id (columna 0) es el dado.
    Private Shared Sub Elegir(ByVal f As Form, ByVal boton As String, ByVal id As Integer)
        Entorno.Cuando(Function(x) TypeOf x Is PREHerramientaBuscarAG.frmBuscar,
                       Sub(x)
                           Dim b = CType(x, PREHerramientaBuscarAG.frmBuscar)
                           b.FilaADevolver = CType(b.GC.DataSource, DataTable).DefaultView.Cast(Of DataRowView).First(Function(r) CInt(r(0)) = id)
                           b.Close()
                       End Sub)
        Pulsar(f, boton)
        Esperar()
    End Sub

    Private Shared Function Dia(ByVal f As Form, ByVal nombre As String) As CLPDateTimePicker.DateTimePickerEx
        Return CType(Campo(f, nombre), CLPDateTimePicker.DateTimePickerEx)
    End Function

    ' Ficha nueva con las seis búsquedas hechas, n sesiones los lunes y miércoles a las 10:30 desde el lunes dado.
    Private Shared Function Ficha(ByVal e As Escenario, ByVal n As Integer, ByVal lunes As Date) As frmCrearTratamiento
        Return CType(Rellenar(New frmCrearTratamiento(-1, True, False), e, n, lunes), frmCrearTratamiento)
    End Function

    Private Shared Function Rellenar(ByVal f As Form, ByVal e As Escenario, ByVal n As Integer, ByVal lunes As Date) As Form
        f.Show()
        Esperar()
        Elegir(f, "btnBuscarEntidad", e.Entidad)
        Elegir(f, "BtnBuscarPaciente", e.Paciente)
        Elegir(f, "btnBuscarConcepto", e.Concepto)
        Elegir(f, "btnBuscarEpisodio", e.Episodio)
        Elegir(f, "btnBuscarMedico", e.Medico)
        Elegir(f, "btnBuscarFisio", e.Fisio)
        For Each d In {"dtLunes", "dtMartes", "dtMiercoles", "dtJueves", "dtViernes", "dtSabado", "dtDomingo"}
            Dia(f, d).Checked = d = "dtLunes" OrElse d = "dtMiercoles"
        Next
        Dia(f, "dtHoras").Value = Date.Today.AddHours(10.5)
        Pulsar(f, "btnCopiarHoras")
        Campo(f, "txtNumSesiones").Text = CStr(n)
        Dia(f, "dtFecIni").Value = lunes
        Pulsar(f, "btnGenerarCitasAut")
        Return f
    End Function

    Private Shared Function UltimoTratamiento() As DataRow
        Return Leer("SELECT * FROM Tratamiento WHERE idTratamiento = (SELECT MAX(idTratamiento) FROM Tratamiento)").Rows(0)
    End Function

    ' TR2 + TR5: elegido todo con las búsquedas, "Crear citas agenda" guarda el tratamiento y una cita por fecha.
    <Fact>
    Public Sub CrearTratamientoConLasBusquedasYSusCitas()
        Dim e = Crear()
        Responder()
        Dim f = Ficha(e, 3, New Date(2027, 1, 4))
        Pulsar(f, "btnCrearTratamiento")
        Dim t = UltimoTratamiento()
        Assert.Equal({e.Paciente, e.Entidad, e.Concepto, e.Episodio, e.Medico, e.Fisio},
                     {CInt(t("idPaciente")), CInt(t("idEntFacturable")), CInt(t("idRlEntCnt")), CInt(t("idHisEpisodioClinico")), CInt(t("idPersonalMedico")), CInt(t("idPersonalFisio"))})
        Assert.Equal("10:30", t("Lunes").ToString)
        Assert.True(IsDBNull(t("Martes")))
        Dim citas = Leer("SELECT idTipAgecita, Fecha, HoraInicio, idPersonal FROM AgeCita WHERE idTratamiento = " & CInt(t("idTratamiento")) & " ORDER BY Fecha")
        Assert.Equal({2, 7, 4}, citas.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
        Assert.Equal({New Date(2027, 1, 4), New Date(2027, 1, 6), New Date(2027, 1, 11)}, citas.Rows.Cast(Of DataRow).Select(Function(r) CDate(r(1))).ToArray)
        Assert.All(citas.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("10:30", r(2).ToString))
        Assert.All(citas.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(e.Fisio, CInt(r(3))))
        Assert.Equal(3, CInt(Leer("SELECT COUNT(*) FROM AgeConcepto WHERE idRlEntCnt = " & e.Concepto).Rows(0)(0)))
        Assert.False(f.Visible)
    End Sub

    ' TR2: la ficha nueva de la entrada de menú "Nuevo tratamiento" (MenuMDI.CrearEnsamblado, sin argumentos) crea igual.
    <Fact>
    Public Sub NuevoTratamientoDesdeElMenu()
        Dim e = Crear()
        Responder()
        Dim f = CType(Activator.CreateInstance(Reflection.Assembly.LoadFrom(IO.Path.Combine(Entorno.Carpeta, "DLLEXTERNAS", "PRECrearTratamiento.dll")).GetType("PRECrearTratamiento.frmCrearTratamientoNuevo")), Form)
        Rellenar(f, e, 2, New Date(2027, 4, 5))
        Pulsar(f, "btnCrearTratamiento")
        Dim t = UltimoTratamiento()
        Assert.Equal(e.Paciente, CInt(t("idPaciente")))
        Assert.Equal({2, 4}, Leer("SELECT idTipAgecita FROM AgeCita WHERE idTratamiento = " & CInt(t("idTratamiento")) & " ORDER BY Fecha").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
    End Sub

    ' TR2: sin paciente no se crea nada y el mensaje lo pide.
    <Fact>
    Public Sub CrearSinPacienteLoPide()
        Entorno.Preparar()
        Responder()
        Mensajes.Clear()
        Dim antes = CInt(Leer("SELECT COUNT(*) FROM Tratamiento").Rows(0)(0))
        Dim f As New frmCrearTratamiento(-1, True, False)
        f.Show()
        Pulsar(f, "btnCrearTratamiento")
        Assert.Contains(Mensajes, Function(m) m.StartsWith("Validar información") AndAlso m.Contains("- Paciente."))
        Assert.Equal(antes, CInt(Leer("SELECT COUNT(*) FROM Tratamiento").Rows(0)(0)))
        f.Close()
    End Sub

    ' TR3: entidad, paciente (vinculado a la entidad), episodio, domicilio y contacto dados de alta en la ficha.
    <Fact>
    Public Sub AltasEnLineaYVincularEntidad()
        Dim e = Crear()
        Responder()
        Dim f As New frmCrearTratamiento(-1, True, False)
        f.Show()
        Pulsar(f, "btnNuevaEntidad")
        Campo(f, "txtNuevoRazonSoc").Text = "ASEGURADORA EN LINEA"
        Pulsar(f, "btnAceptar")
        Dim entidad = CInt(Leer("SELECT idEntFacturable FROM EntFacturable WHERE RazonSocial = 'ASEGURADORA EN LINEA'").Rows(0)(0))
        Assert.Equal("ASEGURADORA EN LINEA", Campo(f, "txtEntidad").Text)
        Pulsar(f, "btnNuevoPaciente")
        Campo(f, "txtNomPaciente").Text = "JUAN" : Campo(f, "txtApe1Paciente").Text = "EN" : Campo(f, "txtApe2Paciente").Text = "LINEA"
        Campo(f, "txtSS").Text = "SS999"
        Pulsar(f, "btnAceptar")
        Dim paciente = CInt(Leer("SELECT idPaciente FROM Paciente WHERE Nombre = 'JUAN' AND Apellido2 = 'LINEA'").Rows(0)(0))
        Assert.Equal(CStr(paciente), Campo(f, "txtNumHC").Text)
        Assert.Equal("SS999", Leer("SELECT NumSS FROM PacAnexo WHERE idPaciente = " & paciente).Rows(0)(0).ToString)
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM RlEntPac WHERE idPaciente = " & paciente & " AND idEntFacturable = " & entidad).Rows(0)(0)))
        Pulsar(f, "btnNuevoEpisodio")
        Campo(f, "txtDesEpisodio").Text = "Tendinitis"
        Pulsar(f, "btnAceptar")
        Assert.Equal("Tendinitis", Campo(f, "txtEpisodioClinico").Text)
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM HisEpisodioClinico INNER JOIN HistoriaClinica ON HisEpisodioClinico.idHistoriaClinica = HistoriaClinica.idHistoriaClinica WHERE idPaciente = " & paciente & " AND Observaciones = 'Tendinitis'").Rows(0)(0)))
        Pulsar(f, "btnNuevoDomicilio")
        Campo(f, "txtDomicilio").Text = "Calle Mayor 1"
        Pulsar(f, "btnAceptar")
        Pulsar(f, "btnNuevoContacto")
        Campo(f, "txtContacto").Text = "600000000"
        Pulsar(f, "btnAceptar")
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM PacDomicilio WHERE idPaciente = " & paciente & " AND Domicilio = 'Calle Mayor 1'").Rows(0)(0)))
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM PacContacto WHERE idPaciente = " & paciente & " AND Opcion = '600000000'").Rows(0)(0)))
        ' Vincular entidad: el paciente del escenario pasa a la entidad nueva y su vínculo anterior queda inactivo.
        Pulsar(f, "btnVincularEntidad")
        Elegir(f, "btnBuscarTodosPacientes", e.Paciente)
        Pulsar(f, "btnAceptar")
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM RlEntPac WHERE idPaciente = " & e.Paciente & " AND idEntFacturable = " & entidad & " AND Activo = 1").Rows(0)(0)))
        Assert.Equal(0, CInt(Leer("SELECT COUNT(*) FROM RlEntPac WHERE idPaciente = " & e.Paciente & " AND idEntFacturable = " & e.Entidad & " AND Activo = 1").Rows(0)(0)))
        Assert.Equal(CStr(e.Paciente), Campo(f, "txtNumHC").Text)
        f.Close()
    End Sub

    ' TR4: horas copiadas, fechas generadas, quitar un día quita sus fechas, y el calendario las guarda.
    <Fact>
    Public Sub HorarioFechasYCalendario()
        Dim e = Crear()
        Responder(DialogResult.Yes)
        Dim f = Ficha(e, 4, New Date(2027, 2, 1))
        Assert.Equal("10:30", Dia(f, "dtLunes").Text)
        Assert.Equal({"INICIO", "SESION", "SESION", "FIN"}, f.dtFechas.Rows.Cast(Of DataRow).Select(Function(r) r("TIPO").ToString).ToArray)
        Assert.Equal(New Date(2027, 2, 10), CDate(f.dtFechas.Rows(3)(0)))
        Assert.Equal(New Date(2027, 2, 10), Dia(f, "dtFecFin").Value.Date)
        ' Quitar los miércoles ofrece borrar sus dos fechas (se contesta Sí).
        ClicEn(Dia(f, "dtMiercoles"), New Drawing.Point(8, Dia(f, "dtMiercoles").Height \ 2))
        Assert.False(Dia(f, "dtMiercoles").Checked)
        Esperar()
        Assert.Equal(2, f.dtFechas.Rows.Count)
        ' En el calendario se marcan dos lunes más (clic en el día) y se guarda.
        Entorno.Cuando(Function(x) TypeOf x Is frmCalendario,
                       Sub(x)
                           Dim nav = CType(Campo(x, "DateNavigator1"), DevExpress.XtraScheduler.DateNavigator)
                           For Each d In {New Date(2027, 2, 15), New Date(2027, 2, 22)}
                               ClicEnDia(nav, d)
                           Next
                           Pulsar(x, "TBtnAceptar")
                       End Sub)
        Pulsar(f, "btnEstablecerCitas")
        Esperar()
        Assert.Equal(4, f.dtFechas.Rows.Count)
        Assert.Equal(New Date(2027, 2, 22), Dia(f, "dtFecFin").Value.Date)
        ' "Ver citas" solo enseña el calendario: un clic en él no cambia las fechas del tratamiento.
        Entorno.Cuando(Function(x) TypeOf x Is frmCalendario,
                       Sub(x)
                           Dim nav = CType(Campo(x, "DateNavigator1"), DevExpress.XtraScheduler.DateNavigator)
                           ClicEnDia(nav, New Date(2027, 3, 1))
                           Pulsar(x, "TBtnCerrar")
                       End Sub)
        Pulsar(f, "btnVerCitas")
        Esperar()
        Assert.Equal(4, f.dtFechas.Rows.Count)
        f.Close()
    End Sub

    Private Shared Sub ClicEn(ByVal c As Control, ByVal p As Drawing.Point)
        Dim a As New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)
        Dim t = GetType(Control)
        t.GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {a})
        t.GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {a})
    End Sub

    ' Un clic del usuario en el día dado del calendario.
    Private Shared Sub ClicEnDia(ByVal nav As DevExpress.XtraScheduler.DateNavigator, ByVal d As Date)
        nav.DateTime = d
        ClicEn(nav, Enumerable.Range(0, nav.Width * nav.Height).Select(Function(i) New Drawing.Point(i Mod nav.Width, i \ nav.Width)).First(Function(q) nav.GetHitInfo(q).HitDate = d))
    End Sub

    ' Tratamiento creado desde la ficha (3 sesiones desde el lunes 1/3/2027); devuelve su id.
    Private Shared Function TratamientoCreado(ByVal e As Escenario) As Integer
        Responder(DialogResult.Yes)
        Dim f = Ficha(e, 3, New Date(2027, 3, 1))
        Pulsar(f, "btnCrearTratamiento")
        Return CInt(UltimoTratamiento()("idTratamiento"))
    End Function

    ' TR5: sesiones autorizadas añadidas (nueva FIN), vistas y borradas en frmVerAutorizaciones; crear solo sesiones.
    <Fact>
    Public Sub SesionesAutorizadasYSoloSesiones()
        Dim e = Crear()
        Dim id = TratamientoCreado(e)
        AñadirAutorizacion(id)
        Assert.Equal(5, CInt(Leer("SELECT NumSesiones FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0)))
        Dim tipos = Leer("SELECT idTipAgecita FROM AgeCita WHERE idTratamiento = " & id & " ORDER BY Fecha").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray
        Assert.Equal({2, 7, 7, 7, 4}, tipos)
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM TraAutorizacion WHERE idTratamiento = " & id & " AND NumSesiones = 2").Rows(0)(0)))
        ' Ver autorizaciones lista la del tratamiento; borrarla quita sus dos últimas sesiones sin confirmar.
        Dim v As New frmVerAutorizaciones(id)
        v.Show()
        Esperar()
        Dim gv = CType(v.GetType.GetField("_GVCitas", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(v), DevExpress.XtraGrid.Views.Grid.GridView)
        Assert.Equal(1, CType(gv.GridControl.DataSource, DataTable).Rows.Count)
        gv.FocusedRowHandle = 0
        Responder(DialogResult.Yes)
        Pulsar(v, "btnEliminarAutorizacion")
        Assert.Equal(0, CInt(Leer("SELECT COUNT(*) FROM TraAutorizacion WHERE idTratamiento = " & id).Rows(0)(0)))
        Assert.Equal(3, CInt(Leer("SELECT COUNT(*) FROM AgeCita WHERE idTratamiento = " & id).Rows(0)(0)))
        Assert.Equal(3, CInt(Leer("SELECT NumSesiones FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0)))
        Pulsar(v, "TBtnCerrar")
        Assert.False(v.Visible)
        ' Crear solo sesiones conserva la consulta del tratamiento.
        Datos.EjecutarSQL("INSERT INTO AgeCita (idAgeCita, idTipAgecita, Fecha, idTratamiento, Recepcionada, Confirmar) VALUES (" & NuevoId("AgeCita") & ", 1, '2027-03-02', " & id & ", 0, 0)")
        Dim g As New frmCrearTratamiento(id, False, False)
        g.Show()
        Esperar()
        Pulsar(g, "btnSoloSesiones")
        Assert.Equal({2, 1, 7, 4}, Leer("SELECT idTipAgecita FROM AgeCita WHERE idTratamiento = " & id & " ORDER BY Fecha").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
    End Sub

    ' Desde la ficha abierta, una autorización de 2 sesiones (15 y 17/3/2027) marcadas en el calendario.
    Private Shared Sub AñadirAutorizacion(ByVal id As Integer)
        Dim f = Abierta(id)
        Campo(f, "txtAñadirSesiones").Text = "2"
        Entorno.Cuando(Function(x) TypeOf x Is frmCalendario,
                       Sub(x)
                           Dim nav = CType(Campo(x, "DateNavigator1"), DevExpress.XtraScheduler.DateNavigator)
                           For Each d In {New Date(2027, 3, 15), New Date(2027, 3, 17)}
                               ClicEnDia(nav, d)
                           Next
                           Pulsar(x, "TBtnAceptar")
                       End Sub)
        Pulsar(f, "btnAñadirSesiones")
        Esperar()
        Pulsar(f, "TbtnVerCitas")
    End Sub

    ' TR5: borrada desde la ficha, la autorización añadida deja sesiones, fecha de fin y cita FIN como antes, y Aceptar igual.
    <Fact>
    Public Sub BorrarAutorizacionDejaElTratamientoComoAntes()
        Dim id = TratamientoCreado(Crear())
        AñadirAutorizacion(id)
        Dim f = Abierta(id)
        Entorno.Cuando(Function(x) TypeOf x Is frmVerAutorizaciones,
                       Sub(x) x.BeginInvoke(New Action(Sub()
                                                           Pulsar(x, "btnEliminarAutorizacion")
                                                           Pulsar(x, "TBtnCerrar")
                                                       End Sub)))
        Pulsar(f, "btnVerAutorizaciones")
        Pulsar(f, "TBtnAceptar")
        Dim t = Leer("SELECT NumSesiones, FecFin FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)
        Assert.Equal(3, CInt(t(0)))
        Assert.Equal(New Date(2027, 3, 8), CDate(t(1)))
        Assert.Equal({2, 7, 4}, Leer("SELECT idTipAgecita FROM AgeCita WHERE idTratamiento = " & id & " ORDER BY Fecha").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
    End Sub

    ' TR5: con todas las citas de sesión confirmadas, borrar la autorización de 2 sesiones avisa de que no hay
    ' citas sin confirmar bastantes y no la borra (antes la consulta no daba fila y no se decía nada).
    <Fact>
    Public Sub BorrarAutorizacionSinCitasSinConfirmarAvisa()
        Dim id = TratamientoCreado(Crear())
        AñadirAutorizacion(id)
        Datos.EjecutarSQL("UPDATE AgeCita SET Confirmar = 1 WHERE idTratamiento = " & id)
        Entorno.Mensajes.Clear()
        Dim v As New frmVerAutorizaciones(id)
        v.Show()
        Esperar()
        Dim gv = CType(v.GetType.GetField("_GVCitas", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(v), DevExpress.XtraGrid.Views.Grid.GridView)
        gv.FocusedRowHandle = 0
        Responder(DialogResult.Yes)
        Pulsar(v, "btnEliminarAutorizacion")
        Esperar()
        Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Autorizaciones: No tiene suficientes citas sin confirmar"))
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM TraAutorizacion WHERE idTratamiento = " & id).Rows(0)(0)))
        Assert.Equal(5, CInt(Leer("SELECT COUNT(*) FROM AgeCita WHERE idTratamiento = " & id).Rows(0)(0)))
        Pulsar(v, "TBtnCerrar")
    End Sub

    ' TR4: ver las autorizaciones y cerrar sin borrar deja en la ficha lo escrito.
    <Fact>
    Public Sub VerAutorizacionesSinBorrarConservaLoEscrito()
        Dim f = Abierta(TratamientoCreado(Crear()))
        Campo(f, "txtObservaciones").Text = "Revisar rodilla"
        Entorno.Cuando(Function(x) TypeOf x Is frmVerAutorizaciones, Sub(x) x.BeginInvoke(New Action(Sub() Pulsar(x, "TBtnCerrar"))))
        Pulsar(f, "btnVerAutorizaciones")
        Assert.Equal("Revisar rodilla", Campo(f, "txtObservaciones").Text)
        f.Close()
    End Sub

    ' TR6: cambiar el fisioterapeuta de todas las sesiones (un sábado incluido) y líneas RHB guardadas y borradas.
    <Fact>
    Public Sub CambiarFisioYLineasRHB()
        Dim e = Crear()
        Dim id = TratamientoCreado(e)
        Datos.EjecutarSQL("UPDATE AgeCita SET Fecha = '2027-03-06' WHERE idTratamiento = " & id & " AND idTipAgecita = 7")
        Dim otro = NuevoId("Personal")
        Datos.EjecutarSQL("INSERT INTO Personal (idPersonal, Nombre, Apellido1, Apellido2) VALUES (" & otro & ", 'OTRO', 'FISIO', 'X')")
        Datos.EjecutarSQL("INSERT INTO PerAnexo (idPerAnexo, idPersonal, idTipDepartamento) VALUES (" & NuevoId("PerAnexo") & ", " & otro & ", 1)")
        Dim f As New frmCrearTratamiento(id, False, False)
        f.Show()
        Esperar()
        Elegir(f, "btnBuscarFisio", otro)
        Dia(f, "dtSabado").Checked = True
        Dia(f, "dtSabado").Value = Date.Today.AddHours(9)
        Responder(DialogResult.Yes)
        Pulsar(f, "btnActualizaCitasFisio")
        Dim citas = Leer("SELECT idPersonal, HoraInicio, Fecha FROM AgeCita WHERE idTratamiento = " & id)
        Assert.All(citas.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(otro, CInt(r(0))))
        Assert.Equal("09:00", citas.Select("Fecha = #3/6/2027#")(0)(1).ToString)
        Assert.Equal(otro, CInt(Leer("SELECT idPersonalFisio FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0)))
        ' Tratamiento RHB: nueva línea de un tipo con su tiempo por defecto, guardada y borrada.
        Pulsar(f, "btnNuevoTratamiento")
        Dim tipo = CType(Campo(f, "cmbTipTratamientoRHB"), ComboBox)
        tipo.SelectedValue = 1501
        Esperar()
        Assert.Equal("0:20", Campo(f, "txtTiempoTratRHB").Text)
        Pulsar(f, "btnAceptarTratamiento")
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM TraLinea WHERE idTratamiento = " & id & " AND idTipTratamientoRHB = 1501").Rows(0)(0)))
        Assert.Equal(1, CType(f.GCTratamiento.DataSource, DataTable).Rows.Count)
        f.GVTratamiento.FocusedRowHandle = 0
        Pulsar(f, "btnEliminarTratamiento")
        Assert.Equal(0, CInt(Leer("SELECT COUNT(*) FROM TraLinea WHERE idTratamiento = " & id).Rows(0)(0)))
        f.Close()
    End Sub

    ' La ficha del tratamiento como la abre la lista (Modificar), ya a la vista.
    Private Shared Function Abierta(ByVal id As Integer) As frmCrearTratamiento
        Dim f As New frmCrearTratamiento(id, False, False)
        f.Show()
        Esperar()
        Return f
    End Function

    ' TR7: un tratamiento abierto de la lista y aceptado sin cambios conserva su fecha de fin.
    <Fact>
    Public Sub AceptarSinCambiosConservaLaFechaFin()
        Dim id = TratamientoCreado(Crear())
        Dim f = Abierta(id)
        Pulsar(f, "TBtnAceptar")
        Assert.Equal(New Date(2027, 3, 8), CDate(Leer("SELECT FecFin FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0)))
    End Sub

    ' TR7: un tratamiento sin episodio clínico, médico ni fisioterapeuta (unidos con LEFT OUTER JOIN) se abre relleno.
    <Fact>
    Public Sub SinEpisodioNiPersonalSeAbreRelleno()
        Dim e = Crear()
        Dim id = NuevoId("Tratamiento")
        Datos.EjecutarSQL("INSERT INTO Tratamiento (idTratamiento, idPaciente, idEntFacturable, idRlEntCnt, DesTratamiento, NumSesiones) VALUES (" & id & ", " & e.Paciente & ", " & e.Entidad & ", " & e.Concepto & ", 'Sin episodio', 3)")
        Responder()
        Mensajes.Clear()
        Dim f = Abierta(id)
        Assert.Empty(Mensajes)
        Assert.Equal({"Sin episodio", "3", "MUTUA PRUEBA " & e.Entidad}, {Campo(f, "txtDescripcionTrata").Text, Campo(f, "txtNumSesiones").Text, Campo(f, "txtEntidad").Text})
        f.Close()
    End Sub

    ' TR7: guardado con Aceptar (sin citas), vuelto a abrir y aceptado con otras notas, guarda las notas.
    <Fact>
    Public Sub AceptadoSinCitasSeVuelveAAceptar()
        Dim e = Crear()
        Responder()
        Pulsar(Ficha(e, 3, New Date(2027, 3, 1)), "TBtnAceptar")
        Dim id = CInt(UltimoTratamiento()("idTratamiento"))
        Dim f = Abierta(id)
        Campo(f, "txtObservaciones").Text = "Notas nuevas"
        Pulsar(f, "TBtnAceptar")
        Assert.Equal("Notas nuevas", Leer("SELECT Notas FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0).ToString)
    End Sub

    ' TR5: volver a crear las citas (todas, luego solo sesiones) deja un concepto por cita y el tratamiento con su id y sus líneas RHB.
    <Fact>
    Public Sub CitasCreadasDosVecesUnConceptoYMismoTratamiento()
        Dim id = TratamientoCreado(Crear())
        Datos.EjecutarSQL("INSERT INTO Tratamiento (idTratamiento) VALUES (" & NuevoId("Tratamiento") & ")") ' uno posterior: un id nuevo sería otro
        Datos.EjecutarSQL("INSERT INTO TraLinea (idTraLinea, idTratamiento, idTipTratamientoRHB) VALUES (" & NuevoId("TraLinea") & ", " & id & ", 1500)")
        For Each boton In {"btnCrearTratamiento", "btnSoloSesiones"}
            Pulsar(Abierta(id), boton)
        Next
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM TraLinea INNER JOIN Tratamiento ON TraLinea.idTratamiento = Tratamiento.idTratamiento WHERE Tratamiento.idTratamiento = " & id).Rows(0)(0)))
        Assert.Equal({1, 1, 1}, Leer("SELECT (SELECT COUNT(*) FROM AgeConcepto WHERE AgeConcepto.idAgeCita = AgeCita.idAgeCita) FROM AgeCita WHERE idTratamiento = " & id).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
    End Sub

    ' TR6: horas copiadas y luego "Cambiar Fisio": el tratamiento y sus citas quedan con las mismas horas.
    <Fact>
    Public Sub CopiarHorasYCambiarFisioMismasHoras()
        Dim id = TratamientoCreado(Crear())
        Dim f = Abierta(id)
        Dia(f, "dtHoras").Value = Date.Today.AddHours(12)
        Pulsar(f, "btnCopiarHoras")
        Pulsar(f, "btnActualizaCitasFisio")
        Assert.Equal("12:00", Leer("SELECT Lunes FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0).ToString)
        Assert.Equal({"12:00"}, Leer("SELECT DISTINCT HoraInicio FROM AgeCita WHERE idTratamiento = " & id).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray)
        f.Close()
    End Sub

    ' TR7: "Nuevo tratamiento" con solo la cabecera (paciente y descripción): Aceptar lo niega con el mensaje de validarDatos.
    <Fact>
    Public Sub NuevoTratamientoSoloCabeceraSeNiega()
        Dim e = Crear()
        Responder()
        Dim f As New frmCrearTratamientoNuevo
        f.Show()
        Esperar()
        Elegir(f, "BtnBuscarPaciente", e.Paciente)
        Campo(f, "txtDescripcionTrata").Text = "Solo cabecera"
        Mensajes.Clear()
        Pulsar(f, "TBtnAceptar")
        Assert.Contains(Mensajes, Function(m) m.Contains("- Entidad facturable."))
        Assert.Equal(0, CInt(Leer("SELECT COUNT(*) FROM Tratamiento WHERE DesTratamiento = 'Solo cabecera'").Rows(0)(0)))
        f.Close()
    End Sub

    ' Como el usuario al pulsar la fila: el foco pasa por otra fila, así la lista lee sus marcas de nuevo.
    Private Shared Sub Enfocar(ByVal l As frmCrearTratamientoTabla, ByVal fila As Integer)
        l.GV.FocusedRowHandle = If(fila = 0, 1, 0)
        l.GV.FocusedRowHandle = fila
    End Sub

    ' TR7 + TR1: la lista por fechas y todos; Modificar abre la ficha, Aceptar guarda, y el borrado se niega con citas
    ' facturadas o recepcionadas y, sin ellas, se lleva las citas.
    <Fact>
    Public Sub ListaModificarYEliminar()
        Dim e = Crear()
        Dim id = TratamientoCreado(e)
        Datos.EjecutarSQL("UPDATE Tratamiento SET FecInicio = '" & Date.Today.ToString("yyyy-MM-dd") & "' WHERE idTratamiento = " & id)
        Dim viejo = NuevoId("Tratamiento")
        Datos.EjecutarSQL("INSERT INTO Tratamiento (idTratamiento, idPaciente, FecInicio) VALUES (" & viejo & ", " & e.Paciente & ", '1950-01-01')")
        Dim mdi As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1200, 800)}
        mdi.Show()
        Dim l As New frmCrearTratamientoTabla
        l.NombreForm = "PRECrearTratamiento.frmCrearTratamientoTabla"
        l.idUsuario = 1
        l.idCfgCampo = 311
        Call New NEGGeneral.General().AbrirVentana(l, mdi, 0)
        Esperar()
        Dim ids = Function() CType(l.GC.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("idTratamiento"))).ToList
        Assert.Contains(id, ids())
        Assert.DoesNotContain(viejo, ids())
        Pulsar(l, "btnTodos")
        Assert.Contains(viejo, ids())
        ' Modificar: la ficha del tratamiento; Aceptar guarda la cabecera.
        Enfocar(l, ids().IndexOf(id))
        Pulsar(l, "btnModificar")
        Dim f = mdi.MdiChildren.OfType(Of frmCrearTratamiento).Single
        Assert.Equal(CStr(e.Paciente), Campo(f, "txtNumHC").Text)
        Campo(f, "txtDescripcionTrata").Text = "Rodilla derecha"
        Pulsar(f, "TBtnAceptar")
        Assert.Equal("Rodilla derecha", Leer("SELECT DesTratamiento FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0).ToString)
        Assert.Equal(3, CInt(Leer("SELECT NumSesiones FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0)))
        ' Una cita facturada: el borrado se niega.
        Datos.EjecutarSQL("UPDATE AgeConcepto SET idFaVenta = 1 WHERE idAgeCita = (SELECT MIN(idAgeCita) FROM AgeCita WHERE idTratamiento = " & id & ")")
        Pulsar(l, "btnTodos")
        Enfocar(l, ids().IndexOf(id))
        Responder(DialogResult.Yes)
        Mensajes.Clear()
        Pulsar(l, "TBtnEliminar")
        Assert.Contains(Mensajes, Function(m) m.Contains("1 citas facturadas"))
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0)))
        ' Una cita recepcionada: tampoco.
        Datos.EjecutarSQL("UPDATE AgeConcepto SET idFaVenta = NULL WHERE idRlEntCnt = " & e.Concepto)
        Datos.EjecutarSQL("UPDATE AgeCita SET Recepcionada = 1 WHERE idAgeCita = (SELECT MIN(idAgeCita) FROM AgeCita WHERE idTratamiento = " & id & ")")
        Pulsar(l, "btnTodos")
        Enfocar(l, ids().IndexOf(id))
        Pulsar(l, "TBtnEliminar")
        Assert.Contains(Mensajes, Function(m) m.Contains("1 citas recepcionadas"))
        Assert.Equal(1, CInt(Leer("SELECT COUNT(*) FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0)))
        ' Sin factura ni recepción se borra con sus citas.
        Datos.EjecutarSQL("UPDATE AgeCita SET Recepcionada = 0 WHERE idTratamiento = " & id)
        Pulsar(l, "btnTodos")
        Enfocar(l, ids().IndexOf(id))
        Pulsar(l, "TBtnEliminar")
        Assert.Equal(0, CInt(Leer("SELECT COUNT(*) FROM Tratamiento WHERE idTratamiento = " & id).Rows(0)(0)))
        Assert.Equal(0, CInt(Leer("SELECT COUNT(*) FROM AgeCita WHERE idTratamiento = " & id).Rows(0)(0)))
        Assert.DoesNotContain(id, ids())
        mdi.Close()
    End Sub

    ' TR4: marcar un día en el calendario y cerrarlo con Cerrar deja las fechas del tratamiento como estaban, sin filtro.
    <Fact>
    Public Sub CalendarioCerradoSinAceptarNoCambiaLasFechas()
        Responder(DialogResult.Yes)
        Dim f = Ficha(Crear(), 4, New Date(2027, 2, 1))
        Entorno.Cuando(Function(x) TypeOf x Is frmCalendario,
                       Sub(x)
                           ClicEnDia(CType(Campo(x, "DateNavigator1"), DevExpress.XtraScheduler.DateNavigator), New Date(2027, 2, 15))
                           Pulsar(x, "TBtnCerrar")
                       End Sub)
        Pulsar(f, "btnEstablecerCitas")
        Esperar()
        Assert.Equal(4, f.dtFechas.Rows.Count)
        Assert.Equal(4, f.dtFechas.DefaultView.Count)
        f.Close()
    End Sub

    ' TR6 + TR1: Eliminar línea RHB sin líneas no falla; la lista vacía tras buscar no deja Modificar un tratamiento 0.
    <Fact>
    Public Sub SinFilasNiLineaRHBNiTratamientoQueModificar()
        Dim f = Abierta(TratamientoCreado(Crear()))
        Pulsar(f, "btnEliminarTratamiento")
        f.Close()
        Dim mdi As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1200, 800)}
        mdi.Show()
        Dim l As New frmCrearTratamientoTabla
        l.NombreForm = "PRECrearTratamiento.frmCrearTratamientoTabla"
        l.idUsuario = 1
        l.idCfgCampo = 311
        Call New NEGGeneral.General().AbrirVentana(l, mdi, 0)
        Esperar()
        CType(Campo(l, "dtFecIni"), CLPDateTimePicker.DateTimePickerEx).Value = New Date(1901, 1, 13)
        CType(Campo(l, "dtFecFin"), CLPDateTimePicker.DateTimePickerEx).Value = New Date(1901, 1, 14)
        Pulsar(l, "btnBuscarTratamientos")
        Assert.Equal(0, CType(l.GC.DataSource, DataTable).Rows.Count)
        Responder()
        Mensajes.Clear()
        Pulsar(l, "btnModificar")
        Assert.Contains(Mensajes, Function(m) m.Contains("Debe seleccionar un tratamiento"))
        Assert.Empty(mdi.MdiChildren.OfType(Of frmCrearTratamiento))
        mdi.Close()
    End Sub

End Class
