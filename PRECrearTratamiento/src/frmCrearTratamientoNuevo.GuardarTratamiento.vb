Imports NEGFichas
Imports PREHerramientaBuscarAG
Imports DATConSQLServer

Partial Public Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates or edits a treatment, its agenda appointments and, from side tabs, new billing
    ''' entities, patients, episodes, addresses, contacts and entity links. The lookup buttons and
    ''' inline saves fill the shared id fields, where -1 means nothing chosen. The date grid
    ''' dtFechas is filled from the calendar dialog or generarCitasAutomaticas. Creating the
    ''' treatment runs valorHoras, validarDatos and comprobarCitasTratamientoCreadas in that order,
    ''' then inserts or updates the treatment row and inserts one appointment per grid row.
    ''' Parameterised statements go through conexion, which holds the values added with
    ''' AgregarParametro until the next statement runs them.
    ''' </summary>
    Private conexion As New ConexionSQLSERVER

    ''' <summary>La entrada de menú "Nuevo tratamiento": un tratamiento nuevo.</summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        NegFicha = New General
        tabla = "Tratamiento"
        ' -1 marks a treatment with no row yet; guardarTratamiento replaces it with a computed id
        ' before inserting.
        idTratamiento = -1
        NuevoTratamiento = True
        estado = enumEstado.NUEVO
        ' Each id starts at -1, the value validarDatos, btnBuscar_Click and RequierePaciente treat
        ' as not chosen.
        idEntidad = -1 : idPaciente = -1 : idConcepto = -1 : idRlEntCnt = -1 : idEpClinico = -1 : idMedico = -1 : idFisio = -1
        ' The text "NULL" marks a day with no hour; Hora turns it into Nothing, so the day's
        ' column is stored without a value.
        hL = "NULL" : hM = "NULL" : hX = "NULL" : hJ = "NULL" : hV = "NULL" : hS = "NULL" : hD = "NULL"
        ' The grid's columns are read by name in crearCitasTratamiento and validarDatos.
        ' idTipAgeCita is kept as text and converted with CInt when the appointments are written.
        dtFechas = New DataTable
        dtFechas.Columns.Add("FECHA", GetType(Date))
        dtFechas.Columns.Add("TIPO", GetType(String))
        dtFechas.Columns.Add("idTipAgeCita", GetType(String))
        dtFechas.Columns.Add("Recepcionada", GetType(Integer))
        ' CargarCombo fills each combo from the table named in its CbBuscarEntidad.
        For Each combo As CLPComboBox.ComboBoxEx In New CLPComboBox.ComboBoxEx() {cmbIVA, cmbTipIdentificador, cmbTipIdentificadorVincular, cmbTipDomicilio, cmbTipProvinciaDom, cmbTipContacto}
            CargarCombo(combo)
        Next
        ' All seven day pickers share one ValueChanged handler.
        For Each dia As CLPDateTimePicker.DateTimePickerEx In New CLPDateTimePicker.DateTimePickerEx() {dtLunes, dtMartes, dtMiercoles, dtJueves, dtViernes, dtSabado, dtDomingo}
            AddHandler dia.ValueChanged, AddressOf controlHoras_ValueChanged
        Next
        AddHandler btnBuscarTodosPacientes.Click, AddressOf btnBuscarTodosPacientes_Click
        pantallaCargada = True
    End Sub

#Region "GUARDAR TRATAMIENTO Y CITAS"

    ''' <summary>Ejecuta una sentencia con los valores dados como @p0, @p1...</summary>
    Private Sub EjecutarConParametros(ByVal sentencia As String, ByVal ParamArray valores() As Object)
        ' The value at index i is bound as @p{i}, so the order of the values must match the
        ' placeholders; the third value fills @p2.
        For i As Integer = 0 To valores.Length - 1
            conexion.AgregarParametro("p" & i, valores(i))
        Next
        conexion.EjecutarSQL(sentencia, ConexionSQLSERVER.tipoAcceso.D)
    End Sub

    ''' <summary>Hora 'HH:mm' guardada en hL..hD, o Nothing (NULL) para un día sin marcar.</summary>
    Private Function Hora(ByVal h As String) As Object
        If h Is Nothing OrElse h = "NULL" Then Return Nothing
        ' Only leading and trailing single quotes are removed, so "'09:30'" becomes "09:30".
        Return h.Trim("'"c)
    End Function

    ''' <summary>
    ''' Returns Nothing for a picker that shows a checkbox left unchecked, and otherwise the date
    ''' without its time. A picker with no checkbox always yields a date.
    ''' </summary>
    Private Function Fecha(ByVal dt As CLPDateTimePicker.DateTimePickerEx) As Object
        If dt.ShowCheckBox AndAlso Not dt.Checked Then Return Nothing
        Return dt.Value.Date
    End Function

    Private Function Valores() As Object()
        Return New Object() {idPaciente, idMedico, idEntidad, idEpClinico, idFisio, idRlEntCnt, txtDescripcionTrata.Text, txtMedicoProcedencia.Text,
            txtHospital.Text, txtNumExpediente.Text, txtNumAutorizacion.Text, txtObservaciones.Text, CInt(Val(txtNumSesiones.Text)), Fecha(dtFecIni), Fecha(dtFecFin),
            Fecha(dtFechaIQ), Fecha(dtFechaAH), Hora(hL), Hora(hM), Hora(hX), Hora(hJ), Hora(hV), Hora(hS), Hora(hD), idTratamiento}
    End Function

    Private Sub guardarTratamiento()
        Try
            ' The id has to be computed before the insert because Valores reads it as @p24.
            idTratamiento = NegFicha.CalcularIdMaximo("Tratamiento", NEGGeneral.General.tipoAcceso.Normal)
            EjecutarConParametros("INSERT INTO Tratamiento (idPaciente, idPersonalMedico, idEntFacturable, idHisEpisodioClinico, idPersonalFisio, idRlEntCnt, " &
                "DesTratamiento, Medico, Hospital, NumExpediente, NumAutorizacion, Notas, NumSesiones, FecInicio, FecFin, FecIQ, FecAH, " &
                "Lunes, Martes, Miercoles, Jueves, Viernes, Sabado, Domingo, idTratamiento) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, " &
                "@p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20, @p21, @p22, @p23, @p24)", Valores())
            ' These steps run only if the insert did not throw. After them the form is in edit
            ' mode, so a later save goes to actualizarTratamiento.
            txtidTratamiento.Text = CStr(idTratamiento)
            NuevoTratamiento = False
            estado = enumEstado.EDITAR
        Catch ex As Exception
            MessageBox.Show(ex.Message, "guardarTratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub actualizarTratamiento()
        Try
            ' Writes every column of the row whose key matches the current idTratamiento, which is
            ' bound as @p24.
            EjecutarConParametros("UPDATE Tratamiento SET idPaciente=@p0, idPersonalMedico=@p1, idEntFacturable=@p2, idHisEpisodioClinico=@p3, " &
                "idPersonalFisio=@p4, idRlEntCnt=@p5, DesTratamiento=@p6, Medico=@p7, Hospital=@p8, NumExpediente=@p9, NumAutorizacion=@p10, " &
                "Notas=@p11, NumSesiones=@p12, FecInicio=@p13, FecFin=@p14, FecIQ=@p15, FecAH=@p16, Lunes=@p17, Martes=@p18, Miercoles=@p19, " &
                "Jueves=@p20, Viernes=@p21, Sabado=@p22, Domingo=@p23 WHERE idTratamiento=@p24", Valores())
        Catch ex As Exception
            MessageBox.Show(ex.Message, "actualizarTratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Una cita de agenda (y su concepto) por fecha: las sesiones con el fisioterapeuta, las consultas (1) y
    ''' revisiones (11) con el médico, a la hora del día de la semana. pSoloSesiones deja fuera las consultas y revisiones.
    ''' </summary>
    Private Sub crearCitasTratamiento(ByVal dt As DataTable, ByVal pSoloSesiones As Boolean)
        ' The array is ordered so that DayOfWeek can index it: Sunday is 0 and reads hD, Monday is
        ' 1 and reads hL, and Saturday is 6 and reads hS.
        Dim horas() As String = {hD, hL, hM, hX, hJ, hV, hS}
        Try
            For Each fila As DataRow In dt.Rows
                ' The column holds text, so a value that is not numeric throws here. The exception
                ' is caught below, which stops the loop.
                Dim tipo As Integer = CInt(fila("idTipAgeCita"))
                ' Types 1 and 11 are skipped here because comprobarCitasTratamientoCreadas keeps
                ' them when only sessions are recreated.
                If pSoloSesiones AndAlso (tipo = 1 OrElse tipo = 11) Then Continue For
                Dim dia As Date = CDate(fila("FECHA")).Date
                ' Each appointment gets a fresh id just before its own insert, and the concept
                ' insert below reuses that id.
                Dim idAgeCita As Integer = NegFicha.CalcularIdMaximo("AgeCita", NEGGeneral.General.tipoAcceso.Normal)
                ' Types 1 and 11 go to the doctor and every other type goes to the
                ' physiotherapist.
                Dim idPersonal As Integer = If(tipo = 1 OrElse tipo = 11, idMedico, idFisio)
                ' @p3 appears twice, so HoraInicio and HoraFin get the same hour. Confirmar is
                ' written as the literal 0. A DBNull in Recepcionada is stored as 0.
                EjecutarConParametros("INSERT INTO AgeCita (idAgeCita, idTipAgecita, Fecha, HoraInicio, HoraFin, idEntFacturable, idPaciente, idPersonal, " &
                    "Recepcionada, Confirmar, NumExpediente, idTratamiento) VALUES (@p0, @p1, @p2, @p3, @p3, @p4, @p5, @p6, @p7, 0, @p8, @p9)",
                    idAgeCita, tipo, dia, Hora(horas(dia.DayOfWeek)), idEntidad, idPaciente, idPersonal, If(IsDBNull(fila("Recepcionada")), 0, CInt(fila("Recepcionada"))),
                    txtNumExpediente.Text, idTratamiento)
                ' Each appointment gets one AgeConcepto row that links it to the chosen concept
                ' relation. If a row fails, the rows already inserted before it stay in the
                ' database.
                EjecutarConParametros("INSERT INTO AgeConcepto (idAgeConcepto, idAgeCita, idRlEntCnt) VALUES (@p0, @p1, @p2)",
                    NegFicha.CalcularIdMaximo("AgeConcepto", NEGGeneral.General.tipoAcceso.Normal), idAgeCita, idRlEntCnt)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "crearCitasTratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "BOTONES BARRA"

    ''' <summary>Crear citas agenda (Tag False: todas) y Crear solo SESIONES (Tag True).</summary>
    Private Sub btnCrearTratamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearTratamiento.Click, btnSoloSesiones.Click
        ' The Tag is converted with CBool, so it must hold a Boolean or the text "True" or
        ' "False".
        Dim soloSesiones As Boolean = CBool(CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag)
        ' The checks run in this order so that the hours are read first and old appointments are
        ' deleted only after the data has passed validation.
        valorHoras()
        If Not validarDatos(txtNumSesiones.Text) Then Exit Sub
        If Not comprobarCitasTratamientoCreadas(soloSesiones) Then Exit Sub
        ' Un tratamiento nuevo (o cuya fila ya no está) se inserta; si no, se actualiza con su mismo id.
        conexion.AgregarParametro("id", idTratamiento)
        ' OrElse skips the count query for a new treatment. An existing id whose row has gone is
        ' inserted again through guardarTratamiento, which computes a new id.
        If NuevoTratamiento OrElse CInt(conexion.CargarDataTable("SELECT COUNT(*) FROM Tratamiento WHERE idTratamiento = @id", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0)) = 0 Then
            guardarTratamiento()
        Else
            actualizarTratamiento()
        End If
        ' Runs after the save so that the appointments carry the idTratamiento that is now
        ' current.
        crearCitasTratamiento(dtFechas, soloSesiones)
        MessageBox.Show("El tratamiento y sus citas se han creado correctamente", "Crear tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>Guarda la cabecera del tratamiento sin tocar sus citas.</summary>
    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        valorHoras()
        ' Pide entidad, paciente, concepto, episodio, médico y fisioterapeuta; sin los cuatro primeros rellenarDatos no lo volvería a abrir;
        ' las fechas no se piden: Aceptar no guarda citas, y uno aceptado sin ellas se reabre sin fechas.
        If Not validarDatos(txtNumSesiones.Text, False) Then Exit Sub
        ' Unlike the create button, this path trusts the NuevoTratamiento flag and does not look
        ' for the row in the database.
        If NuevoTratamiento Then
            guardarTratamiento()
        Else
            actualizarTratamiento()
        End If
        Me.Close()
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

#End Region

#Region "BUSCAR"

    ''' <summary>
    ''' Las seis lupas: PBuscar_CrearTratamiento con el id del que dependen (entidad, paciente, departamento
    ''' 1 = fisioterapia, o -1) y su Tag en mayúsculas. Devuelve id (0), nombre (1) y, en pacientes, el nº SS (2).
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarPaciente.Click, btnBuscarEntidad.Click,
            btnBuscarConcepto.Click, btnBuscarEpisodio.Click, btnBuscarFisio.Click, btnBuscarMedico.Click
        Try
            ' The entity and doctor searches keep -1 as their filter.
            Dim id As Integer = -1
            If sender Is btnBuscarConcepto Then
                If idEntidad = -1 Then
                    MessageBox.Show("Debe seleccionar primero la entidad facturable", "Buscar concepto", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                id = idEntidad
            ElseIf sender Is btnBuscarEpisodio Then
                If idPaciente = -1 Then
                    MessageBox.Show("Debe seleccionar primero el paciente", "Buscar episodio", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                id = idPaciente
            ElseIf sender Is BtnBuscarPaciente Then
                ' The patient search is filtered by the chosen entity, which can still be -1.
                id = idEntidad
            ElseIf sender Is btnBuscarFisio Then
                id = 1
            End If
            ' Builds the procedure call as text. For the concept button with idEntidad 7 and Tag
            ' "concepto", it becomes PBuscar_CrearTratamiento 7, 'CONCEPTO'.
            Dim frm_Buscador As New frmBuscar(frmBuscar.TipoCarga.Procedimiento, "PBuscar_CrearTratamiento " & id & ", '" & CType(sender, Control).Tag.ToString.ToUpper & "'", "Buscar", tabla)
            frm_Buscador.ShowDialog(Me)
            ' A closed or cancelled search returns Nothing, and the current choice is kept.
            If IsNothing(frm_Buscador.FilaADevolver) Then Exit Sub
            Dim fila As DataRowView = frm_Buscador.FilaADevolver
            If sender Is BtnBuscarPaciente Then
                idPaciente = CInt(fila(0)) : txtNumHC.Text = fila(0).ToString : txtPaciente.Text = fila(1).ToString : txtNumSS.Text = fila(2).ToString
                ' Episodes are searched by patient, so changing the patient clears the episode.
                idEpClinico = -1 : txtEpisodioClinico.Text = ""
            ElseIf sender Is btnBuscarEntidad Then
                idEntidad = CInt(fila(0)) : txtEntidad.Text = fila(1).ToString
                ' Concepts are searched by entity, so a new entity clears the concept and its
                ' relation.
                idRlEntCnt = -1 : idConcepto = -1 : txtConcepto.Text = ""
            ElseIf sender Is btnBuscarConcepto Then
                ' Column 0 is stored as idRlEntCnt and column 2 as idConcepto.
                idRlEntCnt = CInt(fila(0)) : txtConcepto.Text = fila(1).ToString : idConcepto = CInt(fila(2))
            ElseIf sender Is btnBuscarEpisodio Then
                idEpClinico = CInt(fila(0)) : txtEpisodioClinico.Text = fila(1).ToString
            ElseIf sender Is btnBuscarFisio Then
                idFisio = CInt(fila(0)) : txtFisio.Text = fila(1).ToString
            Else
                ' Only the doctor button reaches this branch, since every other handled button is
                ' matched above.
                idMedico = CInt(fila(0)) : txtMedico.Text = fila(1).ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnBuscar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "ALTAS EN LINEA"

    ''' <summary>
    ''' Shows the warning when no patient is chosen and returns whether one is.
    ''' </summary>
    Private Function RequierePaciente() As Boolean
        If idPaciente = -1 Then MessageBox.Show("Debe seleccionar primero el paciente", "Nuevo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return idPaciente <> -1
    End Function

    ''' <summary>
    ''' This handler and the five after it only switch tabs; btnAceptar_Click then decides what to
    ''' save from the selected tab.
    ''' </summary>
    Private Sub btnNuevaEntidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaEntidad.Click
        JTab.SelectedTab = UiTabPage2
    End Sub

    Private Sub btnNuevoPaciente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoPaciente.Click
        JTab.SelectedTab = UiTabPage1
    End Sub

    Private Sub btnNuevoEpisodio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoEpisodio.Click
        If RequierePaciente() Then JTab.SelectedTab = UiTabPage3
    End Sub

    Private Sub btnNuevoDomicilio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoDomicilio.Click
        If RequierePaciente() Then JTab.SelectedTab = UiTabPage4
    End Sub

    Private Sub btnNuevoContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoContacto.Click
        If RequierePaciente() Then JTab.SelectedTab = UiTabPage5
    End Sub

    Private Sub btnVincularEntidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVincularEntidad.Click
        JTab.SelectedTab = UiTabPage6
    End Sub

    ''' <summary>Guarda el alta de la pestaña elegida y la deja en la cabecera.</summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            Dim id As Integer
            ' Each branch saves the tab that is showing. The entity and patient tabs exit without
            ' saving or clearing when their name box is empty.
            If JTab.SelectedTab Is UiTabPage2 Then
                If txtNuevoRazonSoc.Text = "" Then Exit Sub
                id = NegFicha.CalcularIdMaximo("EntFacturable", NEGGeneral.General.tipoAcceso.Normal)
                EjecutarConParametros("INSERT INTO EntFacturable (idEntFacturable, RazonSocial, Contacto, idTipIva) VALUES (@p0, @p1, @p2, @p3)",
                    id, txtNuevoRazonSoc.Text, txtContactoEntidad.Text, cmbIVA.SelectedValue)
                idEntidad = id : txtEntidad.Text = txtNuevoRazonSoc.Text
                ' The new entity replaces the chosen one, so its concept is cleared, as in the
                ' search.
                idRlEntCnt = -1 : idConcepto = -1 : txtConcepto.Text = ""
            ElseIf JTab.SelectedTab Is UiTabPage1 Then
                If txtNomPaciente.Text = "" Then Exit Sub
                id = NegFicha.CalcularIdMaximo("Paciente", NEGGeneral.General.tipoAcceso.Normal)
                EjecutarConParametros("INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (@p0, @p1, @p2, @p3)",
                    id, txtNomPaciente.Text, txtApe1Paciente.Text, txtApe2Paciente.Text)
                ' The identification row gets its own id and is linked to the patient just
                ' inserted.
                EjecutarConParametros("INSERT INTO PacAnexo (idPacAnexo, idPaciente, idTipIdentificacion, NumIdentificador, Letra, NumSS, CIP) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                    NegFicha.CalcularIdMaximo("PacAnexo", NEGGeneral.General.tipoAcceso.Normal), id, cmbTipIdentificador.SelectedValue, txtNumIdentific.Text, txtLetra.Text, txtSS.Text, txtCIP.Text)
                ' The patient is linked to an entity, active from today, only when an entity is
                ' already chosen.
                If idEntidad <> -1 Then
                    EjecutarConParametros("INSERT INTO RlEntPac (idRlEntPac, idEntFacturable, idPaciente, FecInicio, Activo) VALUES (@p0, @p1, @p2, @p3, 1)",
                        NegFicha.CalcularIdMaximo("RlEntPac", NEGGeneral.General.tipoAcceso.Normal), idEntidad, id, Date.Today)
                End If
                idPaciente = id : txtNumHC.Text = CStr(id) : txtNumSS.Text = txtSS.Text
                txtPaciente.Text = txtNomPaciente.Text & " " & txtApe1Paciente.Text & " " & txtApe2Paciente.Text
                ' A new patient has no episodes yet, so the episode choice is cleared.
                idEpClinico = -1 : txtEpisodioClinico.Text = ""
            ElseIf JTab.SelectedTab Is UiTabPage3 Then
                If Not RequierePaciente() Then Exit Sub
                ' El episodio cuelga de la historia clínica del paciente; si no tiene, se le abre (su id es el del paciente, como en 037).
                EjecutarConParametros("IF NOT EXISTS (SELECT idHistoriaClinica FROM HistoriaClinica WHERE idPaciente = @p0) " &
                    "INSERT INTO HistoriaClinica (idHistoriaClinica, Nombre, Apellido1, Apellido2, idPaciente, NumHistoria) " &
                    "SELECT idPaciente, Nombre, Apellido1, Apellido2, idPaciente, idPaciente FROM Paciente WHERE idPaciente = @p0", idPaciente)
                id = NegFicha.CalcularIdMaximo("HisEpisodioClinico", NEGGeneral.General.tipoAcceso.Normal)
                ' MIN picks a single history when the patient has more than one. The values bind
                ' in the order id @p0, patient @p1, description @p2, start @p3, end @p4, chronic
                ' @p5.
                EjecutarConParametros("INSERT INTO HisEpisodioClinico (idHisEpisodioClinico, idHistoriaClinica, Observaciones, FecInicio, FecFin, Cronico) " &
                    "SELECT @p0, MIN(idHistoriaClinica), @p2, @p3, @p4, @p5 FROM HistoriaClinica WHERE idPaciente = @p1",
                    id, idPaciente, txtDesEpisodio.Text, Fecha(dtFecIniEpisodio), Fecha(dtFecFinEpisodio), chkCronico.Checked)
                idEpClinico = id : txtEpisodioClinico.Text = txtDesEpisodio.Text
            ElseIf JTab.SelectedTab Is UiTabPage4 Then
                If Not RequierePaciente() Then Exit Sub
                EjecutarConParametros("INSERT INTO PacDomicilio (idPacDomicilio, idPaciente, Domicilio, Poblacion, CP, idTipProvincia, idTipDomicilio, Predeterminado) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                    NegFicha.CalcularIdMaximo("PacDomicilio", NEGGeneral.General.tipoAcceso.Normal), idPaciente, txtDomicilio.Text, txtPoblacion.Text, txtCP.Text,
                    cmbTipProvinciaDom.SelectedValue, cmbTipDomicilio.SelectedValue, chkPredeterminado.Checked)
            ElseIf JTab.SelectedTab Is UiTabPage5 Then
                If Not RequierePaciente() Then Exit Sub
                EjecutarConParametros("INSERT INTO PacContacto (idPacContacto, idPaciente, idTipContacto, Opcion, Observaciones) VALUES (@p0, @p1, @p2, @p3, @p4)",
                    NegFicha.CalcularIdMaximo("PacContacto", NEGGeneral.General.tipoAcceso.Normal), idPaciente, cmbTipContacto.SelectedValue, txtContacto.Text, txtObservacionesContacto.Text)
            ElseIf JTab.SelectedTab Is UiTabPage6 Then
                ' The link tab returns early, so btnCancelar_Click does not clear its boxes.
                guardarVincularEntidad()
                Exit Sub
            End If
            ' After a successful save, the boxes of the tab are cleared for the next entry.
            btnCancelar_Click(sender, e)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>Vacía las cajas de la pestaña elegida.</summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Only direct children of the tab are visited. That is why the boxes inside gbPacAnexo are
        ' cleared separately below.
        For Each c As Control In JTab.SelectedTab.Controls
            If TypeOf c Is TextBox Then c.Text = ""
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = False
        Next
        If JTab.SelectedTab Is UiTabPage6 Then
            For Each c As Control In gbPacAnexo.Controls
                If TypeOf c Is TextBox Then c.Text = ""
            Next
            gbPacAnexo.Text = ""
        End If
    End Sub

#End Region

#Region "FECHAS"

    Private Function ComprobarDiasYSesiones() As Boolean
        ' At least one weekday must be checked.
        If Not (dtLunes.Checked Or dtMartes.Checked Or dtMiercoles.Checked Or dtJueves.Checked Or dtViernes.Checked Or dtSabado.Checked Or dtDomingo.Checked) Then
            MessageBox.Show("No ha seleccionado ningún día", "Generar citas automáticas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' Val gives 0 for empty or non-numeric text, so "" fails this check.
        If Val(txtNumSesiones.Text) < 1 Then
            MessageBox.Show("No ha establecido el número de sesiones", "Generar citas automáticas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Private Sub btnGenerarCitasAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerarCitasAut.Click
        If ComprobarDiasYSesiones() Then generarCitasAutomaticas()
    End Sub

    Private Sub btnEstablecerCitas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstablecerCitas.Click
        If Not ComprobarDiasYSesiones() Then Exit Sub
        Dim fecalen As New frmCalendario(CInt(txtNumSesiones.Text), dtLunes.Checked, dtMartes.Checked, dtMiercoles.Checked, dtJueves.Checked, dtViernes.Checked, dtSabado.Checked, dtDomingo.Checked, False)
        ' An existing grid is passed in so the calendar opens with the dates already chosen.
        If dtFechas.Rows.Count > 0 Then fecalen.dtFechas = dtFechas
        If fecalen.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            dtFechas = fecalen.dtFechas
            If dtFechas.DefaultView.Count > 0 Then
                ' The last row in the view's order sets the end date, and the date is marked as
                ' checked so that Fecha stores it.
                dtFecFin.Value = CDate(dtFechas.DefaultView(dtFechas.DefaultView.Count - 1).Item(0))
                dtFecFin.Checked = True
            End If
        End If
    End Sub

#End Region


    Private Sub LimpiarCajasCabecera()
        Try
            ' Each control is late-bound as Object. A text box is cleared only when its search
            ' position is 0 or more, its search entity is neither empty nor CfgContador, and its
            ' text type is Texto.
            For Each c As Object In SplitContainer2.Panel1.Controls
                If TypeOf (c) Is CLPTextBox.TextBoxEx Then
                    If c.CbBuscarPosicion >= 0 And c.CbBuscarEntidad <> "CfgContador" And c.CbTipoTexto = CLPTextBox.TipTexto.Texto And c.CbBuscarEntidad <> "" Then
                        c.Text = ""
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LimpiarCajasCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "COMO frmCrearTratamiento"

    Private Sub guardarVincularEntidad()

        ' txtidPacienteEntidad must hold a numeric id, because it is converted with CInt below.
        If txtidPacienteEntidad.Text = "" Then
            MessageBox.Show("No ha seleccionado ningún paciente", "Guardar vinculo entidad", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'Calculamos el Id para el nuevo Contador(IdRlEptPac)
        Dim IdRlEntPac As Integer = NegFicha.CalcularIdMaximo("RlEntPac", NEGGeneral.General.tipoAcceso.Normal)
        ' The text NULL goes into the SQL unquoted when no end date is checked; a checked date is
        ' quoted with its single quotes doubled.
        Dim fechafin As String = "NULL"
        Try
            If dtFecFinEntidad.Checked = True Then
                fechafin = "'" & Replace(dtFecFinEntidad.Text, "'", "''") & "'"
            End If
            ' The values are positional: id, entity, patient, start date, end date, card number
            ' and the active flag 1.
            SQL = "INSERT INTO RlEntPac VALUES(" & IdRlEntPac & "," & idEntidad & "," & CInt(txtidPacienteEntidad.Text) & ", '" _
            & Replace(dtFecIniEntidad.Text, "'", "''") & "'," & fechafin & ",  '" & Replace(txtNumTarjeta.Text, "'", "''") & "',1)"
            NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)

            'Si ya existe una relacion entre el paciente en curso y otra entidad lo desactivamos anteriormentes
            SQL = "UPDATE RlEntPac SET Activo=0 WHERE idPaciente=" & CInt(txtidPacienteEntidad.Text) & " AND idRlEntPac<>" & IdRlEntPac & ""
            NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)

            idPaciente = txtidPacienteEntidad.Text

            txtNumHC.Text = txtNumHCEntidad.Text
            txtPaciente.Text = txtPacienteEntidad.Text


            ' An empty txtidPacAnexo means the patient has no identification row yet, so one is
            ' inserted; otherwise the existing row is updated by its id.
            If txtidPacAnexo.Text = "" Then

                'Id para datos de identificacion del paciente(idPAcAnexo)
                Dim idPacAnexo As Integer = NegFicha.CalcularIdMaximo("PacAnexo", NEGGeneral.General.tipoAcceso.Normal)

                SQL = "INSERT INTO PacAnexo VALUES(" & idPacAnexo & "," & CInt(txtidPacienteEntidad.Text) & ", " & " NULL,0, " _
                & " " & cmbTipIdentificadorVincular.SelectedValue & ",'" & Replace(txtNumIdentificVincular.Text, "'", "''") & "', " _
                & "'" & Replace(txtLetraVincular.Text, "'", "''") & "',NULL,0,0, " _
                & " '" & Replace(txtNumSSVincular.Text, "'", "''") & "','" & Replace(txtCIPVincular.Text, "'", "''") & "', " _
                & " NULL,0,0,0,0)"
            Else
                SQL = " UPDATE PacAnexo SET " _
                      & " idTipIdentificacion=" & cmbTipIdentificadorVincular.SelectedValue & ", " _
                       & " NumIdentificador='" & Replace(txtNumIdentificVincular.Text, "'", "''") & "', " _
                      & " Letra='" & Replace(txtLetraVincular.Text, "'", "''") & "', " _
                       & " NumSS='" & Replace(txtNumSSVincular.Text, "'", "''") & "', " _
                       & " CIP='" & Replace(txtCIPVincular.Text, "'", "''") & "' " _
                & " WHERE idPacAnexo=" & CInt(txtidPacAnexo.Text)
            End If

            NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "guardarVincularEntidad", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarCombo(combo As CLPComboBox.ComboBoxEx)
        Try
            ' The combo's table name also builds the column names: for TipContacto, the combo
            ' shows DesTipContacto and returns idTipContacto.
            combo.DataSource = NegFicha.EjecutarSelect("SELECT * FROM " & combo.CbBuscarEntidad, NEGGeneral.General.tipoAcceso.Normal)
            combo.DisplayMember = "Des" & combo.CbBuscarEntidad
            combo.ValueMember = "id" & combo.CbBuscarEntidad

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarCombo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Function validarDatos(NumSesiones As String, Optional pConFechas As Boolean = True) As Boolean
        ' Every missing item is added to one message, so the user sees all of them at once.
        Dim msg As String = "Para poder continuar debe completar la siguiente información: " & vbCrLf & vbCrLf

        Dim valida As Boolean = True
        Try
            'validar información para que sea requerida
            If idEntidad = -1 Then
                msg &= "     - Entidad facturable." & vbCrLf
                valida = False
            End If
            If idPaciente = -1 Then
                msg &= "     - Paciente." & vbCrLf
                valida = False
            End If
            If idRlEntCnt = -1 Then
                msg &= "     - Concepto." & vbCrLf
                valida = False
            End If
            If idEpClinico = -1 Then
                msg &= "     - Episodio clinico." & vbCrLf
                valida = False
            End If
            If idFisio = -1 Then
                msg &= "     - Fisioterapeuta." & vbCrLf
                valida = False
            End If
            If idMedico = -1 Then
                msg &= "     - Médico." & vbCrLf
                valida = False
            End If
            ' With pConFechas False, only the six ids are checked.
            If pConFechas AndAlso NumSesiones = "" Then
                msg &= "     - Número de sesiones." & vbCrLf
                valida = False
            Else
                ' Only the rows that are not type 1 or 11 are counted against the number of
                ' sessions. With 10 sessions, a grid of 10 sessions plus one consultation passes.
                If pConFechas AndAlso dtFechas.Select("IDTIPAGECITA<>1 AND IDTIPAGECITA<>11").Length <> CInt(NumSesiones) Then
                    msg &= "     - El total de fechas establecidas no coincide con el nº de sesiones definidas." & vbCrLf
                    valida = False
                End If
            End If
            ' An empty grid is reported even when the session count already failed.
            If pConFechas AndAlso dtFechas.Rows.Count = 0 Then
                msg &= "     - Las fechas para las citas del tratamiento." & vbCrLf
                valida = False
            End If

            If Not valida Then
                MessageBox.Show(msg, "Validar información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            Return valida
        Catch ex As Exception
            MessageBox.Show(ex.Message, "validarDatos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Private Function comprobarCitasTratamientoCreadas(pSoloSesiones As Boolean) As Boolean
        Dim continuar As Boolean = True
        Dim dttCitasCreadas As New DataTable
        Dim msg As String = "Este tratamiento tiene citas creadas en la agenda," & vbCrLf & "si continua se eliminaran todas las citas."
        If pSoloSesiones Then
            msg = "Este tratamiento tiene citas creadas en la agenda," & vbCrLf _
                  & "si continua se eliminaran todas las citas excepto las consultas."
        End If

        Try
            ' Counts the appointments already attached to this treatment.
            SQL = "SELECT COUNT(*) FROM AGECITA WHERE idTratamiento= " & idTratamiento & ""
            dttCitasCreadas = NegFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.Normal)

            'Si el tratamiento tiene ya una serie de citas generadas, las borramos
            If CInt(dttCitasCreadas.Rows(0).Item(0)) > 0 Then
                ' Answering No returns False, and the create button stops before saving anything.
                If MessageBox.Show(msg & vbCrLf & vbCrLf & "¿Desea volver a crear las citas?", "Crear citas agenda", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                    continuar = False
                Else
                    ' Los conceptos de las citas se borran con ellas; el tratamiento conserva su id y sus líneas RHB.
                    EjecutarConParametros("DELETE FROM AgeConcepto WHERE idAgeCita IN (SELECT idAgeCita FROM AgeCita WHERE idTratamiento = @p0" & If(pSoloSesiones, " AND idTipAgeCita NOT IN (1,11)", "") & ")", idTratamiento)
                    ' When only sessions are recreated, types 1 and 11 stay, and
                    ' crearCitasTratamiento skips them so they are not duplicated.
                    If pSoloSesiones Then
                        SQL = "DELETE FROM AGECITA WHERE idTratamiento= " & idTratamiento & " AND idTipAgeCita NOT IN (1,11)"
                        NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
                    Else
                        SQL = "DELETE FROM AGECITA WHERE idTratamiento= " & idTratamiento & ""
                        NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
                    End If
                End If
            End If
            Return continuar
        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarCitasTratamientoCreadas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

#End Region

End Class
