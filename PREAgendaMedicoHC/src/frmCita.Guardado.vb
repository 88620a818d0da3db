Imports Janus.Windows.UI.TabbedMdi
Imports PREHerramientaBuscar

Imports Janus.Windows.EditControls
Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

#Region " SECCION DE DECLARACION DE VARIABLES "

    'Declaracion de  varaibles para el control de la pantalla


#End Region

#Region "SECCION: EVENTOS"

    ''' <summary>
    ''' Fills the visit count, the proposed appointment kind and the card number, but only when the
    ''' entity, date, patient and staff member are all known; otherwise the count is set to 0 and
    ''' nothing is queried. There is no Try here, so errors go up to the caller.
    ''' </summary>
    Private Sub CargarDatosRevisiones()
        Dim Cumple As Boolean = True
        Dim hcontrol As DataTable
        Dim numRvis As Integer
        Dim tarjeta As DataTable

        If txtidEntFacturable.Text = "" Then
            Cumple = False
        End If

        If Fecha = "" Then
            Cumple = False
        End If

        If txtidPaciente.Text = "" Then
            Cumple = False
        End If

        If idPersonal = 0 Then
            Cumple = False
        End If

        If Cumple Then

            hcontrol = New DataTable
            ' Arguments go in the order entity, date, patient, staff member; the entity and the
            ' date are quoted, the two ids are not.
            hcontrol = ngFicha.EjecutarSelect("Age_Control_Revisiones  '" & txtidEntFacturable.Text & "',  '" & _
                                                   Fecha & "', " & txtidPaciente.Text & ",  " & idPersonal & " ")

            If hcontrol.Rows.Count > 0 Then

                '--nos asiguramos de obtener valor numerico para precedera el desplazamiento
                lblNumVisitas.Text = hcontrol.Rows(0).Item(0).ToString()
                ' The first column of the first row is the visit count; CInt throws if it is not
                ' numeric.
                numRvis = CInt(lblNumVisitas.Text)

                '*****************************
                '--Select case que comprueba cual sera la proxima cita: Consulta, Revision o CAMBIO (es una Rvis fuera de sicro)
                '------------------------------

                Select Case numRvis
                    ' Examples: 0 or 1 visits give CONSULTA, 2 gives REVISION, 3 or more give
                    ' CAMBIO; a negative count leaves the label unchanged.
                    Case 0, 1
                        lblPropuestaCita.Text = "CONSULTA"
                    Case 2
                        lblPropuestaCita.Text = "REVISION"
                    Case Is > 2
                        lblPropuestaCita.Text = "¡¡ CAMBIO ¡¡"

                End Select
            Else

                ' With no rows the count shows "0" and lblPropuestaCita keeps its previous text.
                lblNumVisitas.Text = CInt(0)

            End If

            '************************************
            '-----------CONTROL TARJETA-------------
            tarjeta = New DataTable
            ' Reads the card for this patient and entity pair, active link only.
            tarjeta = ngFicha.EjecutarSelect("SELECT      RlEntPac.Tarjeta " & _
                                             "FROM    RlEntPac" & _
                                             " WHERE   (RlEntPac.idPaciente = " & _
                                             txtidPaciente.Text & ") AND    (RlEntPac.idEntFacturable =" & _
                                             txtidEntFacturable.Text & ") AND " & _
                                             vbTab & "(RlEntPac.Activo = 1) ")

            ' The card is overwritten only when exactly one active link is found; with none it
            ' keeps its value.
            If tarjeta.Rows.Count = 1 Then
                txtTarjeta.Text = tarjeta.Rows(0).Item(0).ToString()
                If txtTarjeta.Text <> "" Then
                    My.Computer.Clipboard.SetText(txtTarjeta.Text)
                End If
            End If

        Else
            lblNumVisitas.Text = CInt(0)
        End If


    End Sub
    ''' <summary>
    ''' Handles two buttons. The concept list depends on the selected entity, so that entity is
    ''' required first.
    ''' </summary>
    Private Sub btnBuscarRlEntCnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRlEntCnt.Click, KryptonButton1.Click

        If txtEntFacturable.Text <> "" Then
            Try
                Dim BFRM As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Eventual, _
                                                                 " SELECT   RlEntCnt.idRlEntCnt, " & _
                                                                 "CntFacturable.Descripcion, " & _
                                                                 "RlEntCnt.Precio, " & _
                                                                 "RlEntCnt.NumSesiones " & _
                                                                 " FROM     RlEntCnt INNER JOIN " & _
                                                                 "         CntFacturable ON RlEntCnt.idCntFacturable = CntFacturable.idCntFacturable " & _
                                                                 " WHERE   (RlEntCnt.idEntFacturable = " & txtidEntFacturable.Text & ")", "Buscar Concepto", "RlEntCnt")
                BFRM.ShowDialog(Me)
                ' Nothing means the search was closed without a choice, so the fields stay
                ' unchanged.
                If Not BFRM.FilaADevolver Is Nothing Then
                    Me.txtidRlEntCnt.Text = BFRM.FilaADevolver.Row("idRlEntCnt")
                    Me.txtConcepto.Text = BFRM.FilaADevolver.Row("Descripcion")
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "btnBuscarRlEntCnt_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        Else
            MessageBox.Show("Para poder buscar un concepto, debe seleccionar primero una entidad facturable", "Buscar concepto facturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub btnBuscarAgeTratamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarAgeTratamiento.Click

        ' Treatments are listed per patient, so a patient must be chosen first.
        If txtidPaciente.Text <> "" Then
            Try
                Dim BFRM As New PREHerramientaBuscar.FRMBuscar("idratamiento", "Tratamiento", _
                " SELECT    idTratamiento, DesTratamiento, FecInicio, FecFin " & _
                " FROM     Tratamiento " & _
                " WHERE   (idPaciente = " & txtidPaciente.Text & ")", "", "", Nothing)
                BFRM.ShowDialog(Me)
                ' An empty DevolverColID means nothing was picked.
                If BFRM.DevolverColID <> "" Then
                    txtidAgetratamiento.Text = BFRM.DevolverColID
                    txtTratamiento.Text = BFRM.DevolverColDesc
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "btnBuscarAgeTratamiento_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            MessageBox.Show("Para poder buscar un tratamiento, debe seleccionar primero un paciente", "Buscar tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' Updates the appointment idAgecita. The two branches differ only in NumExpediente: NULL when
    ''' the box is empty, the quoted text otherwise. txtidAgetratamiento may hold the text "NULL"
    ''' set by validarDatos, which becomes a SQL NULL here.
    ''' </summary>
    Private Sub editarRelacion()
        Try

            '--Comprobar si es una modificacion o es un cambio a revision--

            If Me.txtNumExpediente.Text = "" Then
                '----UPDATE NORMAL ----
                cadenaSQL = "UPDATE AGECITA SET " & _
                        "  idTipAgecita=" & Me.cmbTipoCita.SelectedItem(0).ToString() & "," & _
                        " Fecha='" & Fecha & "'," & _
                        " HoraInicio='" & Me.dtHoraIni.Text & "', " & _
                        " HoraFin='" & Me.dtHoraFin.Text & "', " & _
                        " idEntFacturable=" & Me.txtidEntFacturable.Text & ", " & _
                        " idPaciente=" & Me.txtidPaciente.Text & ", " & _
                        " idTipSala=" & Me.cmbTipSala.SelectedItem(0).ToString() & ", " & _
                        " idTipRegistro=" & Me.cmbTipRegistro.SelectedItem(0).ToString() & ", " & _
                        " Observaciones='" & Replace(Me.txtObservaciones.Text, "'", "''") & "', " & _
                        " Documentacion='" & Replace(Me.txtDocumentacion.Text, "'", "''") & "', " & _
                        " Recepcionada=" & CType(Me.chkRecepcionada.Checked, Integer) & ", " & _
                        " Confirmar=" & CType(Me.chkConfirmada.Checked, Integer) & ", " & _
                        " idAgeTratamiento=" & Me.txtidAgetratamiento.Text & ", " & _
                        " NumExpediente=NULL WHERE idAgeCita=" & idAgecita & ""
            Else

                '----UPDATE con CAMBIO A REVISION ----
                cadenaSQL = "UPDATE AGECITA SET " & _
                        "  idTipAgecita=" & Me.cmbTipoCita.SelectedItem(0).ToString() & "," & _
                        " Fecha='" & Fecha & "'," & _
                        " HoraInicio='" & Me.dtHoraIni.Text & "', " & _
                        " HoraFin='" & Me.dtHoraFin.Text & "', " & _
                        " idEntFacturable=" & Me.txtidEntFacturable.Text & ", " & _
                        " idPaciente=" & Me.txtidPaciente.Text & ", " & _
                        " idTipSala=" & Me.cmbTipSala.SelectedItem(0).ToString() & ", " & _
                        " idTipRegistro=" & Me.cmbTipRegistro.SelectedItem(0).ToString() & ", " & _
                        " Observaciones='" & Replace(Me.txtObservaciones.Text, "'", "''") & "', " & _
                        " Documentacion='" & Replace(Me.txtDocumentacion.Text, "'", "''") & "', " & _
                        " Recepcionada=" & CType(Me.chkRecepcionada.Checked, Integer) & ", " & _
                        " Confirmar=" & CType(Me.chkConfirmada.Checked, Integer) & ", " & _
                        " idAgeTratamiento=" & Me.txtidAgetratamiento.Text & ", " & _
                        " NumExpediente='" & Replace(Me.txtNumExpediente.Text, "'", "''") & "' WHERE idAgeCita=" & idAgecita & ""

            End If

            ngFicha.EjecutarSQL(cadenaSQL)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "editarRelacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Rethrown after the message so eventoBotonAceptar stops before updating the end time
            ' or closing the form.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Inserts a new appointment under the next id from CalcularIdMaximo. Values are given by
    ''' position, so their order must match the column order of AgeCita; the start and end times
    ''' appear twice, and the second-to-last value is NumExpediente.
    ''' </summary>
    Private Sub nuevaRelacion()

        Dim newID As Integer

        '--Vemos el ID
        newID = ngFicha.CalcularIdMaximo("AgeCita")

        Try
            '--Grabamos la nueva relacion
            If Me.txtNumExpediente.Text = "" Then
                cadenaSQL = "INSERT INTO AGECITA VALUES( " & _
                            " " & newID & ", " & _
                            " " & Me.cmbTipoCita.SelectedItem(0).ToString() & "," & _
                            " '" & Fecha & "'," & _
                            " '" & Me.dtHoraIni.Text & "', " & _
                            " '" & Me.dtHoraFin.Text & "', " & _
                            " " & txtidEntFacturable.Text & ", " & _
                            " " & Me.txtidPaciente.Text & ", " & _
                            " " & Me.idPersonal & ", " & _
                            " " & Me.cmbTipSala.SelectedItem(0).ToString() & ", " & _
                            " " & Me.cmbTipRegistro.SelectedItem(0).ToString() & ", " & _
                            " '" & Replace(Me.txtObservaciones.Text, "'", "''") & "', " & _
                            " '" & Replace(Me.txtDocumentacion.Text, "'", "''") & "', " & _
                            " " & CInt(Me.chkRecepcionada.Checked) & ", " & _
                            " " & CInt(Me.chkConfirmada.Checked) & ", " & _
                            " " & Me.txtidAgetratamiento.Text & "," & _
                            " '" & Me.dtHoraIni.Text & "', " & _
                            " '" & Me.dtHoraFin.Text & "',NULL,NULL)"
            Else
                '--Metemos un valor al num de expediente
                cadenaSQL = "INSERT INTO AGECITA VALUES( " & _
                            " " & newID & ", " & _
                            " " & Me.cmbTipoCita.SelectedItem(0).ToString() & "," & _
                            " '" & Fecha & "'," & _
                            " '" & Me.dtHoraIni.Text & "', " & _
                            " '" & Me.dtHoraFin.Text & "', " & _
                            " " & txtidEntFacturable.Text & ", " & _
                            " " & Me.txtidPaciente.Text & ", " & _
                            " " & Me.idPersonal & ", " & _
                            " " & Me.cmbTipSala.SelectedItem(0).ToString() & ", " & _
                            " " & Me.cmbTipRegistro.SelectedItem(0).ToString() & ", " & _
                            " '" & Replace(Me.txtObservaciones.Text, "'", "''") & "', " & _
                            " '" & Replace(Me.txtDocumentacion.Text, "'", "''") & "', " & _
                            " " & CInt(Me.chkRecepcionada.Checked) & ", " & _
                            " " & CInt(Me.chkConfirmada.Checked) & ", " & _
                            " " & Me.txtidAgetratamiento.Text & "," & _
                            " '" & Me.dtHoraIni.Text & "', " & _
                            " '" & Me.dtHoraFin.Text & "','" & _
                            Replace(Me.txtNumExpediente.Text, "'", "''") & "',NULL) "

            End If


            ngFicha.EjecutarSQL(cadenaSQL)

            ' idAgecita takes the new id only after the insert succeeds; actualizarHoraFinalCita
            ' and the concept calls use it afterwards.
            idAgecita = newID

        Catch ex As Exception
            MessageBox.Show(ex.Message, "guardarRelacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Rethrown so the caller skips the remaining save steps.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Column names come from the combo's entity name: for CbBuscarEntidad "TipSala" the combo
    ''' shows DesTipSala and keeps idTipSala, and all rows of the TipSala table are loaded.
    ''' </summary>
    Private Sub cargarCombos(ByVal combo As CLPComboBox.ComboBoxEx)

        Try
            combo.DisplayMember = "Des" & combo.CbBuscarEntidad
            combo.ValueMember = "id" & combo.CbBuscarEntidad
            combo.DataSource = ngFicha.EjecutarSelect("SELECT * FROM " & combo.CbBuscarEntidad)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarCombos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' GuardarTarjeta runs after eventoBotonAceptar whether or not the appointment was saved.
    ''' </summary>
    Private Sub TBtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        eventoBotonAceptar(True)
        GuardarTarjeta()
    End Sub
    ''' <summary>
    ''' Writes the card text to every RlEntPac row of this patient and entity pair, active or not.
    ''' Nothing is written unless both ids are set.
    ''' </summary>
    Private Sub GuardarTarjeta()
        Try
            If txtidPaciente.Text <> "" And txtidEntFacturable.Text <> "" Then
                ngFicha.EjecutarSQL("UPDATE rlEntPac " & _
                                    " SET    tarjeta='" & Replace(txtTarjeta.Text, "'", "''") & "'" & _
                                    "    WHERE idPaciente=" & txtidPaciente.Text & " AND " & _
                                            "idEntFacturable= " & txtidEntFacturable.Text & "")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar Tarjeta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Save sequence. validarDatos checks the data and turns empty optional ids into "NULL". The
    ''' history check and extenderIntervalo run before any write. Then come the signature, the
    ''' insert or update, and the end-time update, which relies on idAgecita being set by then.
    ''' btnAñadirConcepto passes False to keep the form open.
    ''' </summary>
    Private Sub eventoBotonAceptar(ByVal pCerrarVentana As Boolean)

        Try
            If Not Me.validarDatos() Then Exit Sub
            ' Runs before the insert or update, so the new appointment is not yet stored when it
            ' is counted.
            comprobarCreacionHistoriaClinica(CInt(txtidPaciente.Text), chkConfirmada.Checked)
            extenderIntervalo()
            ' When the extension was refused or cancelled, nothing is saved and the form stays
            ' open.
            If extenderIntervaloCorrecto Then
                Me.MostrarFirmaDigital()
                If estado = frmCita.tipEstado.NUEVO Then
                    Call nuevaRelacion()
                Else
                    Call editarRelacion()
                End If

                ' -1 means the appointment type takes no extra slots, so the stored end time is
                ' left as entered.
                If INTERVALOSEXTENDER <> -1 Then actualizarHoraFinalCita(INTERVALOSEXTENDER, idAgecita)

                If pCerrarVentana = True Then Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "eventoBotonAceptar", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "Seccion: Firma Digital"

    ''' <summary>
    ''' Reads the FirmaDigital flag of the selected appointment type. Its text "True" opens the
    ''' signature capture with the patient, start time and entity; any other value does nothing.
    ''' Using disposes the dialog after it closes.
    ''' </summary>
    Private Sub MostrarFirmaDigital()

        Dim dtDatosDGTipAgeCita As New DataTable

        dtDatosDGTipAgeCita = ngFicha.EjecutarSelect("SELECT FirmaDigital FROM TipAgeCita WHERE idTipAgeCita=" & _
                                                cmbTipoCita.SelectedItem(0).ToString())
        If dtDatosDGTipAgeCita.Rows.Count > 0 Then
            Select Case dtDatosDGTipAgeCita.Rows(0).Item(0).ToString()
                Case "True"
                    Using Firma As New VBTestSigCapt(txtPaciente.Text, dtHoraIni.Text, _
                                                   txtEntFacturable.Text)
                        Firma.ShowDialog(Me)
                    End Using
                Case "False"
            End Select
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The card is saved on close even when the appointment itself is not.
    ''' </summary>
    Private Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        GuardarTarjeta()
        Me.Close()
    End Sub

    ''' <summary>
    ''' cadenaSQL is reused here as the message text, so it is overwritten. For example, with both
    ''' patient and entity missing, the message lists two lines and the function returns False. If
    ''' an exception is caught, the function falls through and returns False, the Boolean default.
    ''' </summary>
    Public Function validarDatos() As Boolean
        Dim error_producido As Boolean = False

        datosValidos = True

        cadenaSQL = "Para poder continuar complete los siguientes datos: " & vbNewLine

        Try

            If Me.txtidPaciente.Text = "" Then
                cadenaSQL = cadenaSQL & "   - Paciente" & vbNewLine
                error_producido = True
            End If

            If txtidEntFacturable.Text = "" Then
                cadenaSQL = cadenaSQL & "   - Entidad facturable" & vbNewLine
                error_producido = True
            End If

            ' The literal "NULL" is later placed unquoted into SQL, which stores a null.
            If txtidRlEntCnt.Text = "" Then
                txtidRlEntCnt.Text = "NULL"
            End If

            ' This tests the treatment description, not its id box, so clearing the description is
            ' enough to drop the treatment.
            If txtTratamiento.Text = "" Then
                txtidAgetratamiento.Text = "NULL"
            End If

            If error_producido Then
                datosValidos = False

                MessageBox.Show(cadenaSQL, "Datos incompletos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return datosValidos

        Catch ex As Exception
            MessageBox.Show(ex.Message, "validarDatos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Function

    ''' <summary>
    ''' Right-click only. Renames the first item of CMNuevoReg to match the button, and
    ''' CMNuevoReg_ItemClicked dispatches on the same upper-cased names. btnNewBuscarPaciente
    ''' matches none of them, so the label keeps its previous text.
    ''' </summary>
    Private Sub BtnBuscarEntFacturable_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnBuscarEntFacturable.MouseClick, BtnBuscarPaciente.MouseClick, btnBuscarAgeTratamiento.MouseClick, btnNewBuscarPaciente.MouseClick
        Dim control As String

        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ' sender is Object, so Name is read late-bound and upper-cased for the comparisons below.
        control = sender.name.ToString().ToUpper


        If control = "BTNBUSCARENTFACTURABLE" Then
            CMNuevoReg.Items(0).Text = "Nueva entidad facturable"

        ElseIf control = "BTNBUSCARPACIENTE" Then
            CMNuevoReg.Items(0).Text = "Nuevo paciente"

        ElseIf control = "BTNBUSCARAGETRATAMIENTO" Then
            CMNuevoReg.Items(0).Text = "Nuevo tratamiento"

        End If

    End Sub

End Class
