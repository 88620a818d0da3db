' Handles the appointment form's context menus and concept buttons, and extends an appointment
' over the agenda intervals that follow it. Choosing an appointment type stores the number of
' extra intervals in INTERVALOSEXTENDER. extenderIntervalo then walks the rows after the
' appointment in dtCitasDiaActualizadas through comprobarCitasLibres, whose end time comes from
' devolverHoraFinalCita. Empty interval rows in the way are deleted, while rows held by a patient
' are shown in a frmCitasOcupadas dialog; if that dialog ends with OK, the day is reloaded by
' refrescardtCitas and the check runs again. The outcome is left in extenderIntervaloCorrecto.
' Other handlers create patients, treatments and clinical histories, or change the billing entity,
' mostly through SQL sent via ngFicha and ngAgenda.
Imports NEGGeneral
Imports NEGFichas


Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

#Region "Funciones privadas"

    ''' <summary>
    ''' One context menu is shared by several search buttons, so the handler tells them apart by the
    ''' name of the control that opened the menu, compared in upper case.
    ''' </summary>
    Private Sub CMNuevoReg_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMNuevoReg.ItemClicked


        ' sender is read late-bound through SOURCECONTROL, so a sender without that member fails
        ' at run time rather than at compile time.
        If sender.SOURCECONTROL.NAME.ToString.ToUpper = "BTNBUSCARENTFACTURABLE" Then

            Dim Regist As New frmNuevoReg(frmNuevoReg.enumTipoRegistro.ENTIDADFACTURABLE)
            Regist.ShowDialog()

        ElseIf sender.SOURCECONTROL.NAME.ToString.ToUpper = "BTNBUSCARPACIENTE" Then

            ' A patient is always created under a billing entity, so the entity id and name are
            ' passed to the registration form.
            If Not txtidEntFacturable.Text = "" Then
                Dim Regist As New frmNuevoReg(frmNuevoReg.enumTipoRegistro.PACIENTE, txtidEntFacturable.Text, txtEntFacturable.Text)
                Regist.ShowDialog()
                ' These values are copied back whatever way the dialog was closed, so the text
                ' boxes take whatever the form holds at that point.
                txtidPaciente.Text = Regist.idNuevoReg
                txtPaciente.Text = Regist.NombrePaciente
            Else
                MessageBox.Show("Para poder crear un paciente primero debe seleccionar la entidad a la que pertenece", "Crear paciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If



        ElseIf sender.SOURCECONTROL.NAME.ToString.ToUpper = "BTNBUSCARAGETRATAMIENTO" Then
            ' Without a selected patient this branch does nothing and shows no message. The
            ' treatment form receives the two text boxes themselves, which lets it write the
            ' chosen treatment into them directly.
            If Not txtidPaciente.Text = "" Then
                Dim Regist As New frmNuevoTratamiento(CInt(txtidPaciente.Text), txtPaciente.Text, txtidAgetratamiento, txtTratamiento)
                Regist.ShowDialog()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Classifies the row at posicionCita against the end time of numIntervalos intervals. It
    ''' returns {-2,-2} when the row is past the table or starts at or after that end. It returns
    ''' {-1, idAgeCita} for an empty interval row (no idPaciente) and {0, idAgeCita} for a row held
    ''' by a patient. After an exception it shows the message and returns Nothing.
    ''' </summary>
    Private Function comprobarCitasLibres(ByVal posicionCita As Integer, ByVal numIntervalos As Integer) As Integer()

        Dim resultado() As Integer = New Integer(1) {}
        Dim HoraFin As String
        HoraFin = devolverHoraFinalCita(numIntervalos)

        Try
            If posicionCita > (dtCitasDiaActualizadas.Rows.Count - 1) Then
                resultado.SetValue(-2, 0)
                resultado.SetValue(-2, 1)
                Return resultado
            End If

            ' HoraInicio is compared with a zero-padded "HH:mm" string. The padding in
            ' devolverHoraFinalCita keeps "09:45" ordered correctly against later times.
            If dtCitasDiaActualizadas.Rows(posicionCita)("HoraInicio") < HoraFin Then
                If dtCitasDiaActualizadas.Rows(posicionCita)("idPaciente") Is DBNull.Value Then
                    resultado.SetValue(-1, 0)
                    resultado.SetValue(dtCitasDiaActualizadas.Rows(posicionCita)("idAgeCita"), 1)
                Else
                    resultado.SetValue(0, 0)
                    resultado.SetValue(dtCitasDiaActualizadas.Rows(posicionCita)("idAgeCita"), 1)
                End If
                Return resultado
            Else
                resultado.SetValue(-2, 0)
                resultado.SetValue(-2, 1)
                Return resultado
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarCitasLibres", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function


    ''' <summary>
    ''' The result goes into extenderIntervaloCorrecto, which is set to True only when every checked
    ''' row is free or empty. The NUEVO state and an empty dvCita leave the flag untouched.
    ''' </summary>
    Private Sub extenderIntervalo()

        If estado = tipEstado.NUEVO Then

            'No hace nada
        ElseIf dvCita.Count = 0 Then
            Return
        Else
            Try
                ' The index is taken from dvCita's table but used against dtCitasDiaActualizadas,
                ' so both must list the day's rows in the same order.
                Dim fila As Integer = dvCita.Table.Rows.IndexOf(dvCita(0).Row) 'Indice Fila Cita
                Dim FilaAComprobar As Integer = fila + 1
                Dim resultado() As Integer = New Integer(1) {}
                Dim ok As Boolean = True
                Dim stCitasOcupadas As String = ""
                Dim stCitasOcupadasexterno As String = ""

                ' A value of -1 means no extension is known for the appointment type, and nothing
                ' is checked.
                If INTERVALOSEXTENDER <> -1 Then
                    For contador As Integer = 0 To INTERVALOSEXTENDER - 1

                        ' Each pass checks the next row against the same end time. Example: with
                        ' INTERVALOMIN 15, INTERVALOSEXTENDER 2 and a start of 09:00, the end is
                        ' 09:45, and rows fila+1 and fila+2 are tested.
                        resultado = comprobarCitasLibres(FilaAComprobar, INTERVALOSEXTENDER + 1)

                        ' Empty interval rows are only collected here; they are deleted later, and
                        ' only if no row turns out to be held by a patient.
                        If resultado(0) = -1 Then

                            stCitasOcupadasexterno = stCitasOcupadasexterno & resultado(1) & ","

                        ElseIf resultado(0) = 0 Then
                            ok = False
                            stCitasOcupadas = stCitasOcupadas & resultado(1) & ","
                        End If

                        FilaAComprobar += 1
                    Next


                    ' The trailing comma is removed so that "12,13," becomes "12,13", ready for an
                    ' IN list or for borrarIntervalos.
                    If Not stCitasOcupadas = "" Then stCitasOcupadas = stCitasOcupadas.Substring(0, stCitasOcupadas.Length - 1)
                    If Not stCitasOcupadasexterno = "" Then stCitasOcupadasexterno = stCitasOcupadasexterno.Substring(0, stCitasOcupadasexterno.Length - 1)


                    If ok Then
                        If Not stCitasOcupadasexterno = "" Then
                            ngAgenda.borrarIntervalos(stCitasOcupadasexterno)
                        End If

                        extenderIntervaloCorrecto = True
                    Else
                        ' The dialog is given the occupied ids and the same end time used in the
                        ' loop, so that the user can deal with the clashing appointments.
                        mostrarCitasOcupadas(stCitasOcupadas, devolverHoraFinalCita(INTERVALOSEXTENDER + 1))
                    End If

                End If


            Catch ex As Exception
                MessageBox.Show(ex.Message, "comprobarCitasLibres", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the start time in dtHoraIni plus INTERVALOMIN times pIntervalosExtender minutes, as
    ''' a short time string. After an exception it returns Nothing.
    ''' </summary>
    Private Function devolverHoraFinalCita(ByVal pIntervalosExtender As Integer) As String


        Dim fechaResultado As DateTime
        Dim resultado As Double


        Try
            resultado = INTERVALOMIN * pIntervalosExtender
            fechaResultado = dtHoraIni.Value.AddMinutes(resultado)
            ' A 4-character result such as "9:45" gets a leading zero, giving "09:45". This keeps
            ' the string comparison in comprobarCitasLibres in step with the two-digit hour
            ' values.
            If fechaResultado.ToShortTimeString.Length = 4 Then
                Return "0" & fechaResultado.ToShortTimeString()
            Else
                Return fechaResultado.ToShortTimeString()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "decolverHorasCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' The +1 counts the appointment's own interval along with the extra ones. For example,
    ''' pIntervalosExtender 2 with 15-minute intervals writes a HORAFIN 45 minutes after the start.
    ''' </summary>
    Private Sub actualizarHoraFinalCita(ByVal pIntervalosExtender As Integer, ByVal pidCita As Integer)

        Dim Salida As String
        Try

            Salida = devolverHoraFinalCita(pIntervalosExtender + 1)

            cadenaSQL = "UPDATE AGECITA SET HORAFIN='" & Salida & "' WHERE IDAGECITA=" & pidCita & ""

            ngFicha.EjecutarSQL(cadenaSQL)


        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "decolverHorasCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the patient appointments that block the extension. The user's choice is turned into
    ''' extenderIntervaloCorrecto, and on OK the check is run again.
    ''' </summary>
    Private Sub mostrarCitasOcupadas(ByVal pcadenaCitas As String, ByVal phoraFin As String)


        Dim dtCitasOcupadas As DataTable
        Dim dtCitas As DataTable
        Dim frmCitasOc As frmCitasOcupadas
        Dim ValorRetorno As System.Windows.Forms.DialogResult

        Try
            dtCitasOcupadas = New DataTable
            dtCitas = New DataTable
            dtCitasOcupadas = dvCita.Table.Clone()
            ' The column types can be changed here because the clone has no rows yet, so the
            ' imported times arrive as DateTime values.
            dtCitasOcupadas.Columns("HoraInicio").DataType = GetType(System.DateTime)
            dtCitasOcupadas.Columns("HoraFin").DataType = GetType(System.DateTime)

            ' pcadenaCitas must be a non-empty comma list of ids. The caller only reaches this
            ' point after at least one id has been collected.
            For Each fila As DataRow In dvCita.Table.Select("idAgecita IN(" + pcadenaCitas + ")")
                dtCitasOcupadas.ImportRow(fila)
            Next

            ' The dialog receives a full copy of the day that leaves out the appointment being
            ' edited. Select(...)(0) throws if that appointment is not in the table, and the
            ' exception is caught below.
            dtCitas = dvCita.Table.Clone
            dtCitas.Merge(dvCita.Table)
            dtCitas.DefaultView.RowFilter = ""
            dtCitas.Rows.Remove(dtCitas.Select("idAgecita=" & idAgecita & "")(0))

            frmCitasOc = New frmCitasOcupadas(dtCitas, dtCitasOcupadas, dtHoraIni.Text, phoraFin, idPersonal, Fecha)
            ValorRetorno = frmCitasOc.ShowDialog(Me)
            ' The flag changes only for Cancel and OK; any other result leaves its previous value.
            If ValorRetorno = Windows.Forms.DialogResult.Cancel Then
                extenderIntervaloCorrecto = False

            ElseIf ValorRetorno = Windows.Forms.DialogResult.OK Then
                extenderIntervaloCorrecto = True
                refrescardtCitas()
                ' extenderIntervalo is called again after the refresh, so it sees the rows as the
                ' dialog left them. This can open the dialog once more if conflicts remain.
                extenderIntervalo()
            End If

            ' Runs on every path, so dtCitasDiaActualizadas always reflects the database after the
            ' dialog closes.
            refrescardtCitas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "mostrarCitasOcupadas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' comprobarCitasLibres reads this table, so it must be reloaded after any change to the day's
    ''' appointments or intervals.
    ''' </summary>
    Private Sub refrescardtCitas()

        'Actualizamos la tabla para que reiniciar la condicion de ocupacion de citas del dia
        dtCitasDiaActualizadas = ngFicha.EjecutarSelect("EXEC PAgendaMedico_CargarCitas " & idPersonal & ",'" & Fecha & "'")

    End Sub

    ''' <summary>
    ''' The handler also fires for cmbTipSituacionLaboral, but it reads only cmbTipoCita.
    ''' </summary>
    Private Sub cmbTipoCita_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoCita.SelectedValueChanged, cmbTipSituacionLaboral.SelectedValueChanged

        If cmbTipoCita.SelectedValue = Nothing Then Exit Sub
        ' Sets the number of extra intervals that extenderIntervalo will check for this doctor and
        ' appointment type.
        INTERVALOSEXTENDER = ngAgenda.devolverNumIntervalosOcupar(idPersonal, CInt(cmbTipoCita.SelectedValue))

    End Sub

    ''' <summary>
    ''' Table-driven combos follow a naming convention: for a table named X, the key column is idX
    ''' and the text column is desX.
    ''' </summary>
    Private Sub CMCombo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMCombo.ItemClicked

        Dim cbEsCombo As New CLPComboBox.ComboBoxEx
        Try
            Dim frmtablatipo As PREFormTablaTipo.FormTablaTipo

            Dim HTCombo As String
            Dim CampoId As String
            Dim CadenaCampos As String
            Dim cadenaSQL As String

            HTCombo = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx).CbBuscarEntidad
            CampoId = "id" & HTCombo
            CadenaCampos = "des" & HTCombo

            cbEsCombo = CType(sender, ContextMenuStrip).SourceControl
            cadenaSQL = " SELECT * FROM " & HTCombo & ""

            ' Only NuevoMenuItem is handled; other items do nothing.
            Select Case e.ClickedItem.Name

                Case "NuevoMenuItem"

                    frmtablatipo = New PREFormTablaTipo.FormTablaTipo(HTCombo, Me.Width, Me.Height, Me.Top)
                    frmtablatipo.ShowInTaskbar = False
                    frmtablatipo.Dock = DockStyle.Fill
                    frmtablatipo.Owner = Me
                    frmtablatipo.WindowState = FormWindowState.Maximized
                    frmtablatipo.ShowDialog()
                    ' The combo is reloaded after the maintenance form closes, so that values
                    ' added there appear in the list.
                    ngFicha.CargarCombo(HTCombo, CampoId, CadenaCampos, 0, cbEsCombo)

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMCombo_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the selected concept to the current appointment and then refreshes the state of the
    ''' view button.
    ''' </summary>
    Private Sub btnAñadirConcepto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirConcepto.Click
        Try
            If Me.txtConcepto.Text = "" Then
                MessageBox.Show("No ha seleccionado ningun concepto", "Añadir conceptos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' A new appointment is saved first, through eventoBotonAceptar(False), so that
                ' idAgecita exists before a concept is linked to it. The form then switches to
                ' edit mode.
                If estado = tipEstado.NUEVO Then
                    eventoBotonAceptar(False)
                    estado = tipEstado.EDITAR
                End If
                ngAgenda.añadirConceptoCita(idAgecita, CInt(txtidRlEntCnt.Text))
                txtConcepto.Text = ""
                txtidRlEntCnt.Text = ""
            End If

            ' This line also runs after the empty-concept warning, keeping the button state
            ' current.
            habilitarBotonVer()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnAñadirConcepto_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnVerConcepto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerConcepto.Click
        Try

            Dim frmConcept As New frmConceptos(idAgecita)
            frmConcept.ShowDialog()
            habilitarBotonVer()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnVerConcepto_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the view button only when the appointment has at least one concept row.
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

    ''' <summary>
    ''' Reads the TRATAVANZADO parameter. If the parameter is missing, the form closes. A value of
    ''' "1" hides the treatment search controls, and any other value leaves them visible.
    ''' </summary>
    Private Sub ocultarBuscarTratamiento()
        Dim dt As DataTable = New DataTable
        Try
            cadenaSQL = "SELECT VALOR FROM CFGPARAMETRO WHERE RefParametro='TRATAVANZADO'"

            dt = ngFicha.EjecutarSelect(cadenaSQL)

            If dt.Rows.Count = 0 Then
                MessageBox.Show("Falta parametro de configuracion de agenda medico, no se puede continuar.", "Parametro agenda medico", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            Else
                If dt.Rows(0).Item(0).ToString = "1" Then
                    lblTratamiento.Visible = False
                    btnBuscarAgeTratamiento.Visible = False
                    txtidAgetratamiento.Visible = False
                    txtTratamiento.Visible = False
                End If
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "ocultarBuscarTratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Creates a clinical history for a patient the first time an appointment is confirmed. It does
    ''' this only when the patient has no confirmed appointment stored and no history yet.
    ''' </summary>
    Private Sub comprobarCreacionHistoriaClinica(ByVal pidPaciente As Integer, ByVal pConfirmada As Boolean)
        Dim dt, dtUsuarioConfig As DataTable
        Dim intNumHistoria As Integer
        Dim stPrefijo As String

        If pConfirmada Then
            Try

                cadenaSQL = " SELECT COUNT(*) AS TOTAL " & _
                " FROM    AgeCita " & _
                " WHERE   Confirmar=1 AND idPaciente = " & pidPaciente

                If CInt(ngFicha.EjecutarSelect(cadenaSQL).Rows(0).Item(0)) = 0 Then

                    cadenaSQL = " SELECT COUNT(*) AS TOTAL " & _
                                " FROM    HISTORIACLINICA " & _
                                " WHERE   idPaciente = " & pidPaciente

                    If CInt(ngFicha.EjecutarSelect(cadenaSQL).Rows(0).Item(0)) = 0 Then

                        cadenaSQL = "SELECT     idCfgCampo " & _
                                    "FROM CfgParametro " & _
                                    "WHERE     (RefParametro = N'ALTAHISTORIAHIPOCRATES') AND (Valor = N'1')"

                        dt = New DataTable
                        dt = ngFicha.EjecutarSelect(cadenaSQL)

                        If dt.Rows.Count <= 0 Then

                            ' Without the numbering parameter, the history reuses the patient id
                            ' as its own id and copies the name fields, with no prefix or number.
                            cadenaSQL = "INSERT INTO HISTORIACLINICA (idHistoriaClinica, IdPaciente,Nombre, Apellido1, Apellido2)" & _
                            "SELECT IDPACIENTE, IDPACIENTE, NOMBRE, APELLIDO1, APELLIDO2  " & _
                            " FROM PACIENTE WHERE IDPACIENTE=" & pidPaciente & ""

                            ngFicha.EjecutarSQL(cadenaSQL)

                        Else

                            dtUsuarioConfig = New DataTable

                            ' The prefix depends on whether the current user matches the
                            ' idCfgCampo stored in the parameter row: "S" if so, "R" otherwise.
                            If idUsuario = dt.Rows(0).Item(0) Then
                                stPrefijo = "S"
                            Else
                                stPrefijo = "R"
                            End If

                            ' Each prefix has its own numbering. ISNULL makes the first number 1.
                            ' For example, if the highest R number is 41, the new one is 42.
                            cadenaSQL = "SELECT     ISNULL(MAX(NumHistoria), 0) + 1 AS [Max]" & _
                                        "FROM HistoriaClinica " & _
                                        "WHERE     (PrefijoNumHistoria = N'" & stPrefijo & "')"


                            dtUsuarioConfig = ngFicha.EjecutarSelect(cadenaSQL)

                            If dtUsuarioConfig.Rows.Count > 0 Then
                                intNumHistoria = dtUsuarioConfig.Rows(0).Item(0)
                            Else
                                intNumHistoria = 1
                            End If

                            cadenaSQL = "INSERT INTO HISTORIACLINICA " & _
                                        " (idHistoriaClinica, IdPaciente,Nombre, Apellido1, Apellido2,PrefijoNumHistoria,NumHistoria)" & _
                                        "SELECT  IDPACIENTE, IDPACIENTE, NOMBRE, APELLIDO1, APELLIDO2,  '" & stPrefijo & "'," & intNumHistoria & "   " & _
                                        " FROM PACIENTE WHERE IDPACIENTE=" & pidPaciente & ""

                            ngFicha.EjecutarSQL(cadenaSQL)

                            ' The message shows the number as prefix and number, for example "R
                            ' 42".
                            MessageBox.Show("Nº de historia: " & stPrefijo & " " & intNumHistoria & "", "Nº Historia", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "comprobarCreacionHistoriaClinica", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lists the patient's contact options in a message box, one bulleted line each. If there are
    ''' no rows, only the header is shown.
    ''' </summary>
    Private Sub btnVerTelefonos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As New DataTable
        If Not txtidPaciente.Text = "" Then
            dt = ngFicha.EjecutarSelect("Select Opcion from paccontacto where idpaciente=" & CInt(txtidPaciente.Text))
            Dim strTelefonos As String = "Contacto : " & ControlChars.CrLf
            For i As Integer = 0 To dt.Rows.Count - 1
                strTelefonos += " · " & dt.Rows(i).Item(0).ToString & ControlChars.CrLf
            Next
            MessageBox.Show(strTelefonos, "Contacto Paciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' When no patient is selected, cadena stays empty and is still passed to the search form.
    ''' </summary>
    Private Sub btnCambioEntidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEntidad.Click
        Dim cadena As String = ""
        If Not txtidPaciente.Text = "" Then
            ' The list offers only billing entities that are not yet linked to the patient.
            cadena = "SELECT IDENTFACTURABLE, " & vbTab & "RAZONSOCIAL FROM ENTFACTURABLE " & _
                     "WHERE IDENTFACTURABLE NOT IN ( " & vbTab & _
                    "SELECT     IDENTFACTURABLE " & vbTab & _
                    "FROM         RLENTPAC " & vbTab & _
                    "WHERE     (IDPACIENTE = " & CInt(txtidPaciente.Text) & ")) "
        End If


        Try
            Try
                Dim BuscarAG As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.SQL, cadena, "Buscar Entidad", "EntFacturable")
                BuscarAG.ShowDialog(Me)
                If Not BuscarAG.FilaADevolver Is Nothing Then
                    txtidEntFacturable.Text = BuscarAG.FilaADevolver.Row.Item("idEntFacturable")
                    txtEntFacturable.Text = BuscarAG.FilaADevolver.Row.Item("RazonSocial")

                    ' All existing links are deactivated before the insert, so the new row is the
                    ' patient's single active entity link.
                    ngFicha.EjecutarSQL("UPDATE RlEntPac SET Activo=0 WHERE idPaciente=" & CInt(txtidPaciente.Text) & "")

                    ' The new id comes from CalcularIdMaximo. The start date is taken from
                    ' txtFecha, with single quotes doubled for the SQL literal.
                    ngFicha.EjecutarSQL("INSERT INTO [NC_POLICLINICAS_CD].[dbo].[RlEntPac] " & _
                                        "([idRlEntPac], " & _
                                        " [idEntFacturable], " & _
                                        " [idPaciente], " & _
                                        " [FecInicio], " & _
                                        " [Activo] ) " & _
                                        " VALUES (" & ngFicha.CalcularIdMaximo("RlEntPac") & ", " & _
                                        " " & CInt(txtidEntFacturable.Text) & ", " & _
                                        " " & CInt(txtidPaciente.Text) & ", " & _
                                        " '" & txtFecha.Text.Replace("'", "''") & "', " & _
                                        " 1) ")
                End If
            Catch Ex As Exception
                MessageBox.Show(Ex.Message, "BusquedaProveedor_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEntFacturable_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the same contact list as btnVerTelefonos_Click.
    ''' </summary>
    Private Sub btnTelefono_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTelefono.Click
        Dim dt As New DataTable
        If Not txtidPaciente.Text = "" Then
            dt = ngFicha.EjecutarSelect("Select Opcion from paccontacto where idpaciente=" & CInt(txtidPaciente.Text))
            Dim strTelefonos As String = "Contacto : " & ControlChars.CrLf
            For i As Integer = 0 To dt.Rows.Count - 1
                strTelefonos += " · " & dt.Rows(i).Item(0).ToString & ControlChars.CrLf
            Next
            MessageBox.Show(strTelefonos, "Contacto Paciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Copies the card number to the clipboard, but only when the box is not empty.
    ''' </summary>
    Private Sub txtTarjeta_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTarjeta.DoubleClick
        If Not txtTarjeta.Text = "" Then My.Computer.Clipboard.SetText(txtTarjeta.Text)
    End Sub

    ''' <summary>
    ''' The card number is also copied whenever the box loses focus.
    ''' </summary>
    Private Sub txtTarjeta_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTarjeta.LostFocus
        If Not txtTarjeta.Text = "" Then My.Computer.Clipboard.SetText(txtTarjeta.Text)
    End Sub

    Private Sub rbCopagoNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCopagoNo.CheckedChanged

    End Sub

    Private Sub SplitContainer1_Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer1.Paint

    End Sub

#End Region

#Region "Controls"

#End Region

End Class
