' Supports the appointment form: it checks the required fields, opens forms that create entities,
' patients, treatments and billing concepts, manages clinical histories, and changes the patient's
' billing entity. The form's fields carry state between methods: cadenaSQL is used for both
' message text and SQL, and estado, idAgecita, INTERVALOSEXTENDER, dtCitasDiaActualizadas and
' extenderIntervaloCorrecto are shared. The order matters: cmbTipoCita sets INTERVALOSEXTENDER,
' refrescardtCitas loads dtCitasDiaActualizadas, and extenderIntervalo then reads both through
' comprobarCitasLibres. When following slots are occupied, extenderIntervalo passes them to
' mostrarCitasOcupadas, which can call extenderIntervalo again after the user confirms.
Imports CLPComboBox
Imports NEGGeneral
Imports PREHerramientaBuscar.frmBuscar
Imports PREFormTablaTipo
Imports PREHerramientaVerColumnasAdvGrid
Imports PREHerramientaBuscarAG.frmBuscar
Imports NEGFichas

Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

#Region " Validar Datos"
    Public Function validarDatos() As Boolean

        ' If an exception occurs, the Catch falls through to End Function, and the function
        ' returns this False.
        validarDatos = False
        datosValidos = True
        Dim Condicion As Boolean = False

        ' cadenaSQL is a shared form field, used here as the message buffer; later SQL building in
        ' other methods overwrites it.
        cadenaSQL = "Para poder continuar complete los siguientes datos: " & vbCrLf

        Try

            ' Patient and billing entity are the only mandatory fields; each missing one adds a
            ' line to the message and sets Condicion.
            If txtidPaciente.Text = "" Then
                cadenaSQL &= "   - Paciente" & vbCrLf
                Condicion = True
            End If

            If txtidEntFacturable.Text = "" Then
                cadenaSQL &= "   - Entidad facturable" & vbCrLf
                Condicion = True
            End If

            'Este dato no es necesario, pero debemos evitar que salte un error al ser nulo en la insercion
            'En esta funcion ponemos a null para que no salte error al insertar
            If txtidRlEntCnt.Text = "" Then
                txtidRlEntCnt.Text = "NULL"
            End If

            'Si no hay tratamiento, no debemos considerar que es un dato necesario
            If txtTratamiento.Text = "" Then
                ' The test reads the treatment description box, but the value goes into the id
                ' box. The id becomes the literal NULL whenever the description is empty, even if
                ' an id was there.
                txtidAgetratamiento.Text = "NULL"
            End If

            ' Example: with both patient and entity empty, the message lists both lines and the
            ' function returns False.
            If Condicion Then
                datosValidos = False
                MessageBox.Show(cadenaSQL, "Datos incompletos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Return datosValidos

        Catch ex As Exception
            MessageBox.Show(ex.Message, "validarDatos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
#End Region

#Region "Botones buscar Nuevos Registros"
    ''' <summary>
    ''' One handler serves four buttons; only a right click matters, and it relabels the first item
    ''' of CMNuevoReg for the chosen button. btnNewBuscarPaciente matches none of the names, so the
    ''' item keeps whatever label it last had.
    ''' </summary>
    Private Sub BtnBuscarEntFacturable_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnBuscarEntFacturable.MouseClick, BtnBuscarPaciente.MouseClick, btnBuscarAgeTratamiento.MouseClick, btnNewBuscarPaciente.MouseClick
        If e.Button = MouseButtons.Right Then
            ' sender is typed Object, so .name is resolved by late binding at run time.
            Dim nombre As String = sender.name.ToString().ToUpper()

            If nombre = "BTNBUSCARENTFACTURABLE" Then
                CMNuevoReg.Items(0).Text = "Nueva entidad facturable"
            ElseIf nombre = "BTNBUSCARPACIENTE" Then
                CMNuevoReg.Items(0).Text = "Nuevo paciente"
            ElseIf nombre = "BTNBUSCARAGETRATAMIENTO" Then
                CMNuevoReg.Items(0).Text = "Nuevo tratamiento"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The menu's SourceControl tells which button opened it. A patient needs a billing entity
    ''' first, and a treatment needs a patient first. Only the patient branch copies the new id and
    ''' name back into this form.
    ''' </summary>
    Private Sub CMNuevoReg_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMNuevoReg.ItemClicked
        Dim formNuevoReg As frmNuevoReg

        If sender.SOURCECONTROL.NAME.ToString().ToUpper() = "BTNBUSCARENTFACTURABLE" Then
            formNuevoReg = New frmNuevoReg(frmNuevoReg.enumTipoRegistro.ENTIDADFACTURABLE)
            formNuevoReg.ShowDialog()
        ElseIf sender.SOURCECONTROL.NAME.ToString().ToUpper() = "BTNBUSCARPACIENTE" Then
            If txtidEntFacturable.Text <> "" Then
                formNuevoReg = New frmNuevoReg(frmNuevoReg.enumTipoRegistro.PACIENTE, txtidEntFacturable.Text, txtEntFacturable.Text)
                formNuevoReg.ShowDialog()
                txtidPaciente.Text = formNuevoReg.idNuevoReg
                txtPaciente.Text = formNuevoReg.NombrePaciente
            Else
                MessageBox.Show("Para poder crear un paciente primero debe seleccionar la entidad a la que pertenece", "Crear paciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf sender.SOURCECONTROL.NAME.ToString().ToUpper() = "BTNBUSCARAGETRATAMIENTO" Then

            Dim formNuevoTratamiento As frmNuevoTratamiento
            If txtidPaciente.Text <> "" Then
                ' The treatment form gets the two treatment text boxes themselves, not their text.
                ' CInt throws if the patient id box is not numeric, and this handler has no Try.
                formNuevoTratamiento = New frmNuevoTratamiento(CInt(txtidPaciente.Text), txtPaciente.Text, txtidAgetratamiento, txtTratamiento)
                formNuevoTratamiento.ShowDialog()
            Else
                MessageBox.Show("Para poder crear un tratamiento primero debe seleccionar el paciente", "Crear tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        End If
        ' El menú se cierra tras el alta: abierto durante el diálogo modal, se quedaba en pantalla.
        CMNuevoReg.Close()

    End Sub
#End Region

#Region "Agenda con extender intervalo"

    ''' <summary>
    ''' Returns a two-element array {status, idAgeCita} for one row of dtCitasDiaActualizadas.
    ''' Status -2 means the row is past the end of the table or starts at or after the extended end
    ''' time. Status -1 means it starts earlier and has no patient (free); 0 means it starts earlier
    ''' and has a patient (occupied). Example: INTERVALOMIN 15, numIntervalos 3, start 10:00 gives
    ''' end "10:45". A free row at 10:15 with id 12 yields {-1, 12}. On an exception it returns
    ''' Nothing.
    ''' </summary>
    Private Function comprobarCitasLibres(ByVal posicionCita As Integer, ByVal numIntervalos As Integer) As Integer()

        Dim intervaloaReservar As String ' 11:00 
        Dim resultadoComprobacion As Integer()
        resultadoComprobacion = New Integer(1) {}

        intervaloaReservar = devolverHoraFinalCita(numIntervalos)

        Try

            If posicionCita > dtCitasDiaActualizadas.Rows.Count - 1 Then
                resultadoComprobacion.SetValue(-2, 0)
                resultadoComprobacion.SetValue(-2, 1)
                Return resultadoComprobacion
            End If

            ' The end time is a zero-padded HH:mm string, so when HoraInicio holds the same text
            ' format, string order matches time order ("09:30" < "10:00").
            If dtCitasDiaActualizadas.Rows(posicionCita).Item("HoraInicio") < intervaloaReservar Then

                If dtCitasDiaActualizadas.Rows(posicionCita).Item("idPaciente") Is DBNull.Value Then
                    resultadoComprobacion.SetValue(-1, 0)
                    resultadoComprobacion.SetValue(dtCitasDiaActualizadas.Rows(posicionCita).Item("idAgeCita"), 1)
                Else
                    resultadoComprobacion.SetValue(0, 0)
                    resultadoComprobacion.SetValue(dtCitasDiaActualizadas.Rows(posicionCita).Item("idAgeCita"), 1)
                End If
                Return resultadoComprobacion

            End If

            resultadoComprobacion.SetValue(-2, 0)
            resultadoComprobacion.SetValue(-2, 1)
            Return resultadoComprobacion

        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarCitasLibres", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    'Esta funcion se basa en que la primera cita es la que se esta editando y se debe comprobar si ha sido
    'movida de forma manual. Por ese motivo se borra siempre la primera para comprobar a partir de esa celda,
    'es decir nos basamos siempre en el principio del intervalo
    Private Sub extenderIntervalo()

        ' Only an appointment already being edited can be extended; new appointments and an empty
        ' view return at once.
        If estado = tipEstado.NUEVO Then
            Exit Sub
        End If
        If dvCita.Count = 0 Then
            Exit Sub
        End If

        Dim noHayIntervaloLibres As Boolean
        Dim cadenaIntervaloNoLibres As String
        Dim cadenaIntervaloLibres As String
        Dim cont, fila, filaAComprobar As Integer


        Dim datosCita() As Integer

        Try

            ' The index comes from dvCita's table but is used as a position in
            ' dtCitasDiaActualizadas, so both tables must list the day's slots in the same order.
            fila = dvCita.Table.Rows.IndexOf(dvCita(0).Row)

            ' Checking starts at the slot after the appointment's own row.
            filaAComprobar = fila + 1
            datosCita = New Integer(1) {}
            noHayIntervaloLibres = True
            cadenaIntervaloNoLibres = ""
            cadenaIntervaloLibres = ""


            ' -1 disables extension. The end time uses INTERVALOSEXTENDER + 1 because the
            ' appointment's own slot counts. Example: INTERVALOSEXTENDER 2, INTERVALOMIN 15 and
            ' start 10:00 check rows fila+1 and fila+2 against "10:45". Rows with status -2 go
            ' into neither list.
            If INTERVALOSEXTENDER <> -1 Then
                For cont = 0 To INTERVALOSEXTENDER - 1

                    datosCita = comprobarCitasLibres(filaAComprobar, INTERVALOSEXTENDER + 1)

                    If datosCita(0) = -1 Then
                        cadenaIntervaloLibres &= datosCita(1) & ","
                    ElseIf datosCita(0) = 0 Then
                        noHayIntervaloLibres = False
                        cadenaIntervaloNoLibres &= datosCita(1) & ","
                    End If

                    filaAComprobar += 1

                Next

                ' Drop the trailing comma so each list can be used as "12,15" in an IN clause or
                ' by borrarIntervalos.
                If cadenaIntervaloNoLibres <> "" Then
                    cadenaIntervaloNoLibres = cadenaIntervaloNoLibres.Substring(0, cadenaIntervaloNoLibres.Length - 1)
                End If

                If cadenaIntervaloLibres <> "" Then
                    cadenaIntervaloLibres = cadenaIntervaloLibres.Substring(0, cadenaIntervaloLibres.Length - 1)
                End If

                ' noHayIntervaloLibres stays True only if no checked slot had a patient. In that
                ' case the free slots are removed and the extension is marked correct; otherwise
                ' the occupied ones are shown to the user.
                If noHayIntervaloLibres Then
                    If cadenaIntervaloLibres <> "" Then
                        ngAgenda.borrarIntervalos(cadenaIntervaloLibres)
                    End If
                    extenderIntervaloCorrecto = True
                Else
                    mostrarCitasOcupadas(cadenaIntervaloNoLibres, devolverHoraFinalCita(INTERVALOSEXTENDER + 1))
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarCitasLibres", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Adds INTERVALOMIN × pIntervalosExtender minutes to dtHoraIni. A four-character short time
    ''' gets a leading zero, e.g. 8:30 + 2×15 gives "9:00", which becomes "09:00". ToShortTimeString
    ''' follows the current culture. On an exception the function returns Nothing.
    ''' </summary>
    Private Function devolverHoraFinalCita(ByVal pIntervalosExtender As Integer) As String
        Try
            Dim minutosCita As Double
            Dim horaCalculada As DateTime
            Dim horaDevolverBien As String

            minutosCita = INTERVALOMIN * pIntervalosExtender
            horaCalculada = dtHoraIni.Value.AddMinutes(minutosCita)



            If horaCalculada.ToShortTimeString().Length = 4 Then
                horaDevolverBien = "0" & horaCalculada.ToShortTimeString()
                Return horaDevolverBien
            Else
                Return horaCalculada.ToShortTimeString()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "decolverHorasCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Writes HORAFIN for pidCita as the end of the appointment's own slot plus pIntervalosExtender
    ''' more slots.
    ''' </summary>
    Private Sub actualizarHoraFinalCita(ByVal pIntervalosExtender As Integer, ByVal pidCita As Integer)
        Try
            Dim vhora As String

            vhora = devolverHoraFinalCita(pIntervalosExtender + 1)
            cadenaSQL = "UPDATE AGECITA SET HORAFIN='" & vhora & "' WHERE IDAGECITA=" & pidCita & ""
            ngFicha.EjecutarSQL(cadenaSQL)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "decolverHorasCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Mostrar citas ocupadas"
    ''' <summary>
    ''' Shows the occupied slots in frmCitasOcupadas, together with all of the day's rows except the
    ''' edited appointment. OK sets extenderIntervaloCorrecto, reloads the day and repeats the check
    ''' through extenderIntervalo. Cancel only clears the flag. The day is reloaded once more in
    ''' either case.
    ''' </summary>
    Private Sub mostrarCitasOcupadas(ByVal pcadenaCitas As String, ByVal phoraFin As String)
        Try
            Dim dtCitasOcupadas, dtMerge As New DataTable
            Dim drFilaClonada As DataRow
            Dim vframe As frmCitasOcupadas
            Dim dialrs As DialogResult

            ' Clone copies only the schema. The column types can be changed to DateTime only
            ' because the table has no rows yet; ADO.NET refuses once data is present.
            dtCitasOcupadas = dvCita.Table.Clone()
            dtCitasOcupadas.Columns("HoraInicio").DataType = GetType(DateTime)
            dtCitasOcupadas.Columns("HoraFin").DataType = GetType(DateTime)

            ' pcadenaCitas is the comma list built by extenderIntervalo, e.g. "12,15" becomes
            ' idAgecita IN(12,15).
            For Each drFilaClonada In dvCita.Table.Select("idAgecita IN(" & pcadenaCitas & ")")
                dtCitasOcupadas.ImportRow(drFilaClonada)
            Next

            dtMerge = dvCita.Table.Clone()
            ' Merging into an empty clone copies every row, so removing the edited appointment
            ' below leaves dvCita.Table untouched.
            dtMerge.Merge(dvCita.Table)

            dtMerge.DefaultView.RowFilter = ""

            ' Select(...)(0) throws if the edited appointment is not in the table; the Catch below
            ' reports it.
            dtMerge.Rows.Remove(dtMerge.Select("idAgecita=" & idAgecita & "")(0))
            vframe = New frmCitasOcupadas(dtMerge, dtCitasOcupadas, dtHoraIni.Text, phoraFin, idPersonal, Fecha)
            dialrs = vframe.ShowDialog(Me)

            If dialrs = Windows.Forms.DialogResult.Cancel Then
                extenderIntervaloCorrecto = False
            ElseIf dialrs = Windows.Forms.DialogResult.OK Then
                extenderIntervaloCorrecto = True
                refrescardtCitas()
                extenderIntervalo()
            End If

            refrescardtCitas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "mostrarCitasOcupadas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Single quotes in Fecha are doubled so the date stays one SQL literal in the procedure call.
    ''' </summary>
    Private Sub refrescardtCitas()
        'Refrescamos la tabla, ya que mas adelante cuando busquemos, deseamos saber si hay que extender alguna cita
        dtCitasDiaActualizadas = ngFicha.EjecutarSelect("EXEC PAgendaMedico_CargarCitas " & idPersonal & ",'" & Fecha.Replace("'", "''") & "'")
    End Sub
#End Region

    ''' <summary>
    ''' Fires for either combo but always reads cmbTipoCita. The slot count depends on both the
    ''' staff member and the appointment type.
    ''' </summary>
    Private Sub cmbTipoCita_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoCita.SelectedValueChanged, cmbTipSituacionLaboral.SelectedValueChanged
        If cmbTipoCita.SelectedValue = Nothing Then
            Exit Sub
        End If
        INTERVALOSEXTENDER = ngAgenda.devolverNumIntervalosOcupar(idPersonal, CInt(cmbTipoCita.SelectedValue))
    End Sub

    ''' <summary>
    ''' The combo that opened the menu names its lookup table through CbBuscarEntidad, and the
    ''' column names follow by prefix, e.g. TipoCita gives idTipoCita and desTipoCita. Only
    ''' NuevoMenuItem is handled: after the maintenance form closes, the combo is reloaded so new
    ''' entries appear.
    ''' </summary>
    Private Sub CMCombo_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMCombo.ItemClicked

        Dim cbBuscar As CLPComboBox.ComboBoxEx = New CLPComboBox.ComboBoxEx()
        Dim cadenaItem As String

        Dim codItem As String
        Dim desItem As String
        Dim NombreTablaHija As String

        Try

            NombreTablaHija = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx).CbBuscarEntidad

            codItem = "id" + NombreTablaHija
            desItem = "des" + NombreTablaHija
            cbBuscar = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx)
            cadenaItem = " SELECT * FROM " & NombreTablaHija & ""

            Select Case e.ClickedItem.Name

                Case "NuevoMenuItem"

                    Dim formTablaTipo As PREFormTablaTipo.FormTablaTipo
                    formTablaTipo = New PREFormTablaTipo.FormTablaTipo(NombreTablaHija, Me.Width, Me.Height, Me.Top)
                    formTablaTipo.ShowInTaskbar = False
                    formTablaTipo.Dock = System.Windows.Forms.DockStyle.Fill
                    formTablaTipo.Owner = Me
                    formTablaTipo.WindowState = Windows.Forms.FormWindowState.Maximized
                    formTablaTipo.ShowDialog()

                    ngFicha.CargarCombo(NombreTablaHija, codItem, desItem, 0, cbBuscar)

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMCombo_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' Placed outside the Try so the menu closes even after an error.
        CMCombo.Close()
    End Sub

#Region "Concepto Facturacion"

    Private Sub btnAñadirConcepto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirConcepto.Click
        Try

            If txtConcepto.Text = "" Then
                MessageBox.Show("No ha seleccionado ningun concepto", "Añadir conceptos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Else
                ' For a new appointment, eventoBotonAceptar(False) runs and the state switches to
                ' EDITAR before the concept is linked to idAgecita; later additions skip this
                ' step.
                If estado = tipEstado.NUEVO Then
                    eventoBotonAceptar(False)
                    estado = tipEstado.EDITAR
                End If

                ' CInt needs a numeric concept relation id; both boxes are cleared afterwards so
                ' the same concept is not added twice by accident.
                ngAgenda.añadirConceptoCita(idAgecita, CInt(txtidRlEntCnt.Text))
                txtConcepto.Text = ""
                txtidRlEntCnt.Text = ""
            End If
            ' Runs whether or not a concept was added, so the button always matches the stored
            ' concepts.
            habilitarBotonVer()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnAñadirConcepto_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnVerConcepto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerConcepto.Click
        Try
            Dim frmConcepto As frmConceptos
            frmConcepto = New frmConceptos(idAgecita)
            frmConcepto.ShowDialog()
            habilitarBotonVer()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnVerConcepto_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The view button is enabled only when idAgecita has at least one concept row.
    ''' </summary>
    Public Sub habilitarBotonVer()
        Try
            If ngAgenda.devolverConceptosCita(idAgecita).Rows.Count = 0 Then
                btnVerConcepto.Enabled = False
            Else
                btnVerConcepto.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "habilitarBotonVer", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' A TRATAVANZADO value of "1" hides the treatment search controls, and any other value leaves
    ''' them visible. A missing parameter row closes the form.
    ''' </summary>
    Private Sub ocultarBuscarTratamiento()

        Dim dt As New DataTable

        Try
            cadenaSQL = "SELECT VALOR FROM CFGPARAMETRO WHERE RefParametro='TRATAVANZADO'"
            dt = ngFicha.EjecutarSelect(cadenaSQL)

            If dt.Rows.Count = 0 Then
                MessageBox.Show("Falta parametro de configuracion de agenda medico, no se puede continuar.", "Parametro agenda medico", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            If dt.Rows(0).Item(0).ToString() = "1" Then
                lblTratamiento.Visible = False
                btnBuscarAgeTratamiento.Visible = False
                txtidAgetratamiento.Visible = False
                txtTratamiento.Visible = False
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "ocultarBuscarTratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' Runs only for a confirmed appointment, and creates a clinical history for the patient when
    ''' needed. maxNumCita holds the next HC id from CalcularIdMaximo. With ALTAHISTORIAHIPOCRATES
    ''' set to 1, the row also gets prefix R and the next NumHistoria within that prefix; otherwise
    ''' only names are copied.
    ''' </summary>
    Private Sub comprobarCreacionHistoriaClinica(ByVal pidPaciente As Integer, ByVal pConfirmada As Boolean)
        Dim dtParametro As New DataTable
        Dim dtMaxHC As New DataTable
        Dim insertarHistoria As Boolean = False

        Dim maxNumCita As Integer

        Dim cadenaSQLHC As String
        Dim maxNumHistoria As Integer
        Dim vprefijoHistoria As String
        Dim usarPrefijos As Boolean

        If pConfirmada = True Then
            Try

                maxNumCita = ngFicha.CalcularIdMaximo("HC")
                cadenaSQL = "SELECT     idCfgCampo FROM CfgParametro WHERE     (RefParametro = N'ALTAHISTORIAHIPOCRATES') AND (Valor = N'1')"
                dtParametro = ngFicha.EjecutarSelect(cadenaSQL)


                If dtParametro.Rows.Count <= 0 Then
                    usarPrefijos = False
                    cadenaSQLHC = ("INSERT INTO HC (idHC, IdPaciente,Nombre, Ape1, Ape2)" & _
                                "SELECT " & maxNumCita & _
                                ",IDPACIENTE,  NOMBRE, APELLIDO1, APELLIDO2   FROM PACIENTE WHERE IDPACIENTE=" & pidPaciente & "")
                Else
                    usarPrefijos = True
                    vprefijoHistoria = "R"
                    ' ISNULL(MAX, 0) + 1 gives 1 when no R history exists, e.g. existing R numbers
                    ' up to 41 give 42.
                    cadenaSQL = "SELECT     ISNULL(MAX(NumHistoria), 0) + 1 AS [Max]FROM HC WHERE     (PrefijoNumHistoria = N'" & vprefijoHistoria & "')"
                    dtMaxHC = ngFicha.EjecutarSelect(cadenaSQL)
                    If dtMaxHC.Rows.Count > 0 Then
                        maxNumHistoria = CInt(dtMaxHC.Rows(0).Item(0))
                    Else
                        maxNumHistoria = 1
                    End If
                    cadenaSQLHC = ("INSERT INTO HC  (idHC, IdPaciente,Nombre, Ape1, Ape2,PrefijoNumHistoria,NumHistoria)" & _
                              "SELECT  " & maxNumCita & ", " & _
                              " IDPACIENTE,NOMBRE, APELLIDO1, APELLIDO2, " & _
                              " '" & vprefijoHistoria & "'," & maxNumHistoria & " " & _
                              "   FROM PACIENTE WHERE IDPACIENTE=" & pidPaciente & "")
                End If

                'preguntamos si el paciente no tiene ya una historia creada
                'para saber esto preguntamos si hay historia para ese paciente y que además SU NUMERO DE HISTORIA sea distinta
                'de null.

                cadenaSQL = " SELECT COUNT(*) AS TOTAL  FROM    HC  WHERE   " & _
                            "idPaciente = " & pidPaciente

                ' A patient with no HC rows always gets one. With prefixes on, one is also
                ' inserted when none of the existing rows has a non-empty NumHistoria; under SQL
                ' rules a NULL NumHistoria does not count either.
                If CInt(ngFicha.EjecutarSelect(cadenaSQL).Rows(0).Item(0)) = 0 Then
                    ngFicha.EjecutarSQL(cadenaSQLHC)
                    insertarHistoria = True
                Else
                    If usarPrefijos Then
                        cadenaSQL = " SELECT COUNT(*) AS TOTAL  FROM    HC  WHERE   " & _
                                    "idPaciente = " & pidPaciente & "  AND NumHistoria <>'' "
                        If CInt(ngFicha.EjecutarSelect(cadenaSQL).Rows(0).Item(0)) = 0 Then
                            ngFicha.EjecutarSQL(cadenaSQLHC)
                            insertarHistoria = True
                        End If
                    End If
                End If


                ' The number is shown only on the prefixed path and only when a row was inserted,
                ' e.g. "Nº de historia: R 42".
                If usarPrefijos = True And insertarHistoria = True Then
                    MessageBox.Show("Nº de historia: " & vprefijoHistoria & " " & maxNumHistoria & "", "Nº Historia", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "comprobarCreacionHistoriaClinica", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub


    Private Sub btnVerTelefonos_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim dt As New DataTable
        Dim cadena As String
        Dim cont As Integer


        ' With no patient nothing is shown; otherwise each Opcion row from paccontacto is listed
        ' on its own bullet line.
        If txtidPaciente.Text <> "" Then
            dt = ngFicha.EjecutarSelect("Select Opcion from paccontacto where idpaciente=" & CInt(txtidPaciente.Text))
            cadena = "Contacto : " & vbCrLf

            For cont = 0 To dt.Rows.Count - 1
                cadena = cadena & " · " & dt.Rows(cont).Item(0).ToString() & vbCrLf
            Next

            MessageBox.Show(cadena, "Contacto Paciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    Private Sub btnCambioEntidad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCambioEntidad.Click
        Dim cadena As String = ""


        ' The search lists only billing entities that are not yet linked to the patient in
        ' RLENTPAC. vbTab acts only as whitespace inside the SQL text.
        If txtidPaciente.Text <> "" Then
            cadena = "SELECT IDENTFACTURABLE, " & vbTab & _
                        "RAZONSOCIAL FROM ENTFACTURABLE WHERE IDENTFACTURABLE NOT IN ( " & vbTab & _
                        "SELECT     IDENTFACTURABLE " & vbTab & _
                        "FROM         RLENTPAC " & vbTab & _
                        "WHERE     (IDPACIENTE = " & CInt(txtidPaciente.Text) & ")) "
        End If

        Try
            Try
                Dim Formbusc As PREHerramientaBuscarAG.frmBuscar
                Formbusc = New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.SQL, cadena, "Buscar Entidad", "EntFacturable")

                Formbusc.ShowDialog(Me)


                ' A selection updates both entity boxes, then replaces the patient's active
                ' relation.
                If Not Formbusc.FilaADevolver Is Nothing Then
                    txtidEntFacturable.Text = Formbusc.FilaADevolver.Row("idEntFacturable")
                    txtEntFacturable.Text = Formbusc.FilaADevolver.Row("RazonSocial")

                    ' Every existing relation is deactivated before the new one is inserted with
                    ' Activo=1. The new relation is therefore the patient's sole active one,
                    ' starting on the date in txtFecha.
                    ngFicha.EjecutarSQL("UPDATE RlEntPac SET Activo=0 WHERE idPaciente=" & CInt(txtidPaciente.Text) & "")

                    ngFicha.EjecutarSQL("INSERT INTO [RlEntPac] " & _
                                    "([idRlEntPac], " & _
                                    " [idEntFacturable], " & _
                                    " [idPaciente], " & _
                                    " [FecInicio], " & _
                                    " [Activo] " & _
                                    ")  " & _
                                    "VALUES (" & ngFicha.CalcularIdMaximo("RlEntPac") & ", " & _
                                    " " & CInt(txtidEntFacturable.Text) & ", " & _
                                    " " & CInt(txtidPaciente.Text) & ", " & _
                                    " '" & txtFecha.Text.Replace("'", "''") & "', " & _
                                    " 1) ")

                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "BusquedaProveedor_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEntFacturable_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
