#Region "Imports"

Imports CLPTextBox.ValidarDatosTexto
Imports PRECrearTratamiento.comunesTratamiento
Imports PREHerramientaBuscarAG
Imports NEGGeneral
Imports NEGFichas
Imports System.Windows.Forms

#End Region

Partial Public Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form


    Private Sub btnCopiarHoras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiarHoras.Click
        ' The handlers are detached while all seven pickers take the same text, so
        ' controlHoras_ValueChanged does not run once per picker. valorHoras runs once afterwards,
        ' before the handlers are attached again.
        RemoveHandler dtLunes.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtMartes.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtMiercoles.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtJueves.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtViernes.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtSabado.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtDomingo.ValueChanged, AddressOf controlHoras_ValueChanged

        dtLunes.Text = dtHoras.Text
        dtMartes.Text = dtHoras.Text
        dtMiercoles.Text = dtHoras.Text
        dtJueves.Text = dtHoras.Text
        dtViernes.Text = dtHoras.Text
        dtSabado.Text = dtHoras.Text
        dtDomingo.Text = dtHoras.Text
        valorHoras()

        AddHandler dtLunes.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtMartes.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtMiercoles.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtJueves.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtViernes.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtSabado.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtDomingo.ValueChanged, AddressOf controlHoras_ValueChanged

    End Sub


    Private Sub btnVerCitas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerCitas.Click
        ' Same day check as ComprobarDiasYSesiones. The session check here only rejects an empty
        ' box, so '0' passes on to CInt.
        If Not (dtLunes.Checked Or dtMartes.Checked Or dtMiercoles.Checked Or dtJueves.Checked Or dtViernes.Checked Or dtSabado.Checked Or dtDomingo.Checked) Then
            MessageBox.Show("No ha seleccionado ningún día", "Generar citas automáticas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If txtNumSesiones.Text = "" Then
            MessageBox.Show("No ha establecido el número de sesiones", "Generar citas automáticas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        'HE DEJADO ABIERTO LO DEL FIN PARA PODER AMPLIAR EL TRATAMIENTO
        Dim fecalen As New frmCalendario(CInt(txtNumSesiones.Text), dtLunes.Checked, dtMartes.Checked, dtMiercoles.Checked, dtJueves.Checked, dtViernes.Checked, dtSabado.Checked, dtDomingo.Checked, True)
        ' A copy is passed, so nothing changed in the calendar here reaches dtFechas. The result
        ' of ShowDialog is not read either.
        If dtFechas.Rows.Count > 0 Then fecalen.dtFechas = dtFechas.Copy
        fecalen.ShowDialog(Me)
    End Sub

    Private Sub txtNumSesiones_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumSesiones.Validated
    End Sub

    ''' <summary>
    ''' rellena los datos de un tratamiento en el que hemos clickado antes
    ''' </summary>
    Private Sub rellenarDatos()
        ' The header is filled only when the query returns exactly one row; otherwise the boxes
        ' and ids stay as they were.
        Dim dttratamiento As New DataTable
        ' EntFacturable, Paciente, RlEntCnt and CntFacturable are inner joins, so a treatment
        ' missing any of them returns no row. Episode, PacAnexo and both Personal joins are outer,
        ' giving null names and the -1 ids below. A patient with several PacAnexo rows returns
        ' several rows, which the count check treats like no row.
        SQL = "SELECT Tratamiento.*, " &
              "  Paciente.Nombre + ' ' + Paciente.Apellido1 + ' ' + Paciente.Apellido2 as Paciente," &
              "  PacAnexo.NumSS, " &
              "  Fisio.Nombre + ' ' + Fisio.Apellido1 + ' ' + Fisio.Apellido2 AS Fisio," &
              "  Medico.Nombre + ' ' + Medico.Apellido1 + ' ' + Medico.Apellido2 as PersonalMedico," &
              "  HisEpisodioClinico.Observaciones as Episodio, " &
              "  CntFacturable.idCntFacturable, " &
              "  CntFacturable.Descripcion AS CntFacturable, " &
              " EntFacturable.RazonSocial as Entidad " &
              "FROM EntFacturable INNER JOIN" &
              "  Tratamiento INNER JOIN" &
              "  Paciente ON Tratamiento.idPaciente = Paciente.idPaciente LEFT OUTER JOIN " &
              "  HisEpisodioClinico ON Tratamiento.idHisEpisodioClinico = HisEpisodioClinico.idHisEpisodioClinico ON " &
              "  EntFacturable.idEntFacturable = Tratamiento.idEntFacturable INNER JOIN" &
              "  RlEntCnt ON Tratamiento.idRlEntCnt = RlEntCnt.idRlEntCnt INNER JOIN" &
              "  CntFacturable ON RlEntCnt.idCntFacturable = CntFacturable.idCntFacturable LEFT OUTER JOIN" &
              "  PacAnexo ON Paciente.idPaciente = PacAnexo.idPaciente LEFT OUTER JOIN" &
              "  Personal Medico ON Tratamiento.idPersonalMedico = Medico.idPersonal LEFT OUTER JOIN" &
              "  Personal Fisio ON Tratamiento.idPersonalFisio = Fisio.idPersonal " &
              " WHERE Tratamiento.idtratamiento=" & CStr(idTratamiento)

        Try
            dttratamiento = NegFicha.EjecutarSelect(SQL, tipoAcceso)

            If dttratamiento.Rows.Count = 1 Then
                Dim dr As DataRow = dttratamiento.Rows(0)
                idPaciente = CInt(dr.Item("idPaciente"))
                ' Outer-joined ids come back as DBNull when absent and are turned into -1, the
                ' same no-choice value the constructor uses.
                idMedico = If(IsDBNull(dr.Item("idPersonalMedico")), -1, CInt(dr.Item("idPersonalMedico")))
                idConcepto = CInt(dr.Item("idCntFacturable"))
                idEntidad = CInt(dr.Item("idEntFacturable"))
                idEpClinico = If(IsDBNull(dr.Item("idHisEpisodioClinico")), -1, CInt(dr.Item("idHisEpisodioClinico")))
                idFisio = If(IsDBNull(dr.Item("idPersonalFisio")), -1, CInt(dr.Item("idPersonalFisio")))
                idRlEntCnt = CInt(dr.Item("idRlEntCnt"))

                txtDescripcionTrata.Text = dr.Item("DesTratamiento").ToString
                txtFisio.Text = dr.Item("Fisio").ToString
                txtMedico.Text = dr.Item("PersonalMedico").ToString
                txtMedicoProcedencia.Text = dr.Item("Medico").ToString
                txtHospital.Text = dr.Item("Hospital").ToString
                txtNumExpediente.Text = dr.Item("NumExpediente").ToString
                txtNumAutorizacion.Text = dr.Item("NumAutorizacion").ToString
                txtObservaciones.Text = dr.Item("Notas").ToString
                txtNumSesiones.Text = dr.Item("NumSesiones").ToString

                txtPaciente.Text = dr.Item("Paciente").ToString
                txtEntidad.Text = dr.Item("Entidad").ToString
                txtEpisodioClinico.Text = dr.Item("Episodio").ToString
                txtConcepto.Text = dr.Item("CntFacturable").ToString
                txtNumHC.Text = dr.Item("idPaciente").ToString
                txtNumSS.Text = dr.Item("NumSS").ToString
                ' Dates travel as text, so they depend on the current culture's date format.
                dtFecIni.Text = dr.Item("FecInicio").ToString
                ' A missing end date unchecks the picker, so a later save through Fecha writes it
                ' as empty again.
                If Not dr.Item("FecFin") Is DBNull.Value Then
                    dtFecFin.Text = dr.Item("FecFin")
                    dtFecFin.Checked = True
                Else
                    dtFecFin.Checked = False
                End If
                If Not dr.Item("FecIQ") Is DBNull.Value Then
                    dtFechaIQ.Text = dr.Item("FecIQ")
                End If
                If Not dr.Item("FecAH") Is DBNull.Value Then
                    dtFechaAH.Text = dr.Item("FecAH")
                End If

                ' Each stored hour sets its picker and the quoted form that the SQL writers use:
                ' 09:30 becomes '09:30' with the quotes. A null hour unchecks the day and leaves
                ' the field unchanged, which is the text NULL on first load.
                If Not dr.Item("Lunes") Is DBNull.Value Then
                    dtLunes.Text = dr.Item("Lunes")
                    hL = "'" & dr.Item("Lunes") & "'"
                Else : dtLunes.Checked = False
                End If
                If Not dr.Item("Martes") Is DBNull.Value Then
                    dtMartes.Text = dr.Item("Martes")
                    hM = "'" & dr.Item("Martes") & "'"
                Else : dtMartes.Checked = False
                End If
                If Not dr.Item("Miercoles") Is DBNull.Value Then
                    dtMiercoles.Text = dr.Item("Miercoles")
                    hX = "'" & dr.Item("Miercoles") & "'"
                Else : dtMiercoles.Checked = False
                End If
                If Not dr.Item("Jueves") Is DBNull.Value Then
                    dtJueves.Text = dr.Item("Jueves")
                    hJ = "'" & dr.Item("Jueves") & "'"
                Else : dtJueves.Checked = False
                End If
                If Not dr.Item("Viernes") Is DBNull.Value Then
                    dtViernes.Text = dr.Item("Viernes")
                    hV = "'" & dr.Item("Viernes") & "'"
                Else : dtViernes.Checked = False
                End If
                If Not dr.Item("Sabado") Is DBNull.Value Then
                    dtSabado.Text = dr.Item("Sabado")
                    hS = "'" & dr.Item("Sabado") & "'"
                Else : dtSabado.Checked = False
                End If
                If Not dr.Item("Domingo") Is DBNull.Value Then
                    dtDomingo.Text = dr.Item("Domingo")
                    hD = "'" & dr.Item("Domingo") & "'"
                Else : dtDomingo.Checked = False
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "rellenarDatos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Private Sub recuperarCitas()
        Try
            ' Replaces dtFechas with every cita of the treatment. TIPO names types 1, 2, 4, 7 and
            ' 11 and is null for any other. There is no ORDER BY, so row order is whatever the
            ' server returns.
            SQL = "SELECT FECHA, case " & _
                  " 	WHEN idTipAgecita=1 THEN 'CONSULTA' " & _
                  "	WHEN idTipAgecita=2 THEN 'INICIO' " & _
                  "	WHEN idTipAgecita=4 THEN 'FIN' " & _
                  "	WHEN idTipAgecita=7 THEN 'SESION' " & _
                  "	WHEN idTipAgecita=11 THEN 'REVISION' " & _
                  "END AS TIPO, idTipAgecita, Recepcionada " & _
                  "FROM   AgeCita " & _
                  "WHERE   idTratamiento =" & idTratamiento
            ' If the query throws, dtFechas keeps the table it had before.
            dtFechas = NegFicha.EjecutarSelect(SQL, tipoAcceso)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "recuperarCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnActualizaCitasFisio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizaCitasFisio.Click

        Try
            ' Nothing is changed unless the user answers Yes.
            If MessageBox.Show( _
                    "Todas las citas de tipo sesión se van a establecer" & vbNewLine &
                    "con el fisioterapeuta: " & txtFisio.Text & " y a las horas indicadas. " & vbNewLine & vbNewLine & " ¿Desea continuar?", "Actualizar citas fisioterapeuta", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                'actualizo las citas de sesiones con el fisioterapeuta elegido
                SQL = " UPDATE AGECITA  " & _
                        " SET   idPersonal=" & idFisio & _
                        ", HORAINICIO=CASE WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='LUNES' THEN '" & dtLunes.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='MARTES' THEN '" & dtMartes.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='MIÉRCOLES'THEN '" & dtMiercoles.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='JUEVES' THEN '" & dtJueves.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='VIERNES' THEN '" & dtViernes.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='SÁBADO' THEN '" & dtSabado.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='DOMINGO'THEN '" & dtDomingo.Text & "' " & _
                        " END, " & _
                        " HORAFIN=CASE WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='LUNES' THEN '" & dtLunes.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='MARTES' THEN '" & dtMartes.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='MIÉRCOLES'THEN '" & dtMiercoles.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='JUEVES' THEN '" & dtJueves.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='VIERNES' THEN '" & dtViernes.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='SÁBADO' THEN '" & dtSabado.Text & "' " & _
                        " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='DOMINGO'THEN '" & dtDomingo.Text & "' " & _
                        " END " & _
                        " FROM AgeCita INNER JOIN  PerAnexo ON AgeCita.idPersonal = PerAnexo.idPersonal " & _
                        " WHERE idTratamiento=" & idTratamiento & " AND idTipDepartamento=1"

                ' Only citas whose current personal has department 1 in PerAnexo are moved; citas
                ' held by personal of other departments keep theirs. HoraInicio and HoraFin both
                ' get the picker text for the weekday, matched against DATENAME in capitals. This
                ' needs the server session to return Spanish day names; a date that matches no
                ' branch gets NULL.
                NegFicha.EjecutarSQL(SQL, tipoAcceso)

                'Y ACTUALIZARIA EL TRATAMIENTO
                SQL = " UPDATE TRATAMIENTO SET  " & _
                      "idPersonalFisio=" & idFisio & _
                      ", Lunes=" & hL & _
                      ",Martes=" & hM & _
                      ",Miercoles=" & hX & _
                      ",Jueves=" & hJ & _
                      ", Viernes=" & hV & _
                      ",Sabado=" & hS & _
                      ",Domingo=" & hD & _
                      " WHERE idTratamiento=" & idTratamiento & ""
                ' hL..hD are pasted as they are: the text NULL writes a SQL NULL, and a quoted
                ' time writes a string literal. This is why those fields keep their quotes.
                NegFicha.EjecutarSQL(SQL, tipoAcceso)

                MessageBox.Show("Las citas de fisioterapia se han actualizado correctamente", "Actualizar citas", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnActualizaCitasFisio", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' devuelve el resultado de una busqueda de paciente existente
    ''' </summary>
    Private Sub btnBuscarTodosPacientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim tag_ As String

            tag_ = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag.ToString

            'creamos la instancia consulta
            Dim frm_Buscador As New frmBuscar(1, "PBuscar_CrearTratamiento -1, 'PACIENTETODOS'", "Buscar paciente", tabla.ToString)
            ' Searches every patient with -1 as the filter id. The chosen patient goes to the
            ' Vincular tab boxes, not to the header.
            frm_Buscador.ShowDialog(Me)

            'Si hay seleccionado algun registro
            If IsNothing(frm_Buscador.FilaADevolver) = False Then

                ' LimpiarCajasCabecera runs only when the returned row has a non-empty id.
                If frm_Buscador.FilaADevolver(0).ToString <> "" Then
                    LimpiarCajasCabecera()
                End If

                'Copiamos los datos obtenidos en las cajas del paciente
                txtidPacienteEntidad.Text = frm_Buscador.FilaADevolver(0).ToString
                ' The same patient id fills both the hidden id box and the history number box.
                txtNumHCEntidad.Text = frm_Buscador.FilaADevolver(0).ToString
                txtPacienteEntidad.Text = frm_Buscador.FilaADevolver(1).ToString

                'y ponemos a hora los datos del anexo del paciente
                rellenarAnexoPaciente(CInt(txtidPacienteEntidad.Text))

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnBuscarTodosPacientes_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Private Sub rellenarAnexoPaciente(ByVal pidPaciente As Integer)
        Dim dtAnexo As New DataTable

        Try
            SQL = "SELECT idPacAnexo,idTipIdentificacion, NumIdentificador, Letra, NumSS, CIP " & _
                                "FROM PacAnexo  " & _
                                "WHERE idPaciente=" & pidPaciente

            dtAnexo = NegFicha.EjecutarSelect(SQL, tipoAcceso)

            ' Only the first PacAnexo row is shown. txtidPacAnexo keeps its id, or is empty when
            ' there is none, and the group box title tells the user which case applies.
            If dtAnexo.Rows.Count > 0 Then
                txtidPacAnexo.Text = dtAnexo.Rows(0).Item(0).ToString
                cmbTipIdentificadorVincular.SelectedValue = CInt(dtAnexo.Rows(0).Item(1))
                txtNumIdentificVincular.Text = dtAnexo.Rows(0).Item(2).ToString
                txtLetraVincular.Text = dtAnexo.Rows(0).Item(3).ToString
                txtNumSSVincular.Text = dtAnexo.Rows(0).Item(4).ToString
                txtCIPVincular.Text = dtAnexo.Rows(0).Item(5).ToString
                gbPacAnexo.Text = "El paciente  TIENE información anexa, revisela."
            Else
                txtidPacAnexo.Text = ""
                cmbTipIdentificadorVincular.SelectedValue = 0
                txtNumIdentificVincular.Text = ""
                txtLetraVincular.Text = ""
                txtCIPVincular.Text = ""
                txtNumSSVincular.Text = ""
                gbPacAnexo.Text = "El paciente NO TIENE información anexa, completela."
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverAnexoPaciente", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub


    ''' <summary>
    ''' Este procedimiento va a ver las citas del calendario y su información
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Hemos movido las sesiones a una ventana aparte para que no haya confusión.
    ''' </remarks>
    Private Sub TbtnVerCitas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtnVerCitas.Click
        'lo primero mantenemos si estamos actualizando o creando nuevo
        Dim actualizamos As Boolean
        ' The Tag says whether the treatment already exists. True updates the header and creates
        ' only the non-consultation citas; False inserts a new header and creates them all.
        actualizamos = CBool(CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag)

        ' validarDatos is given the number of sessions being added, not the new total.
        If Not validarDatos(txtAñadirSesiones.Text) Then Exit Sub
        'Tenemos que actaulizar el numero de sesiones
        valorHoras()
        'comprobamos que haya número de sesiones
        If txtNumSesiones.Text = "" Then
            txtNumSesiones.Text = "0"
        End If

        ' The box ends up holding the new total as text. Example: 10 stored plus 5 added gives 15.
        txtNumSesiones.Text = CInt(txtNumSesiones.Text) + CInt(txtAñadirSesiones.Text)
        ' Records the added sessions as an authorisation: new id, treatment id, date text and
        ' count. With no column list, the values follow the table's column order.
        NegFicha.EjecutarSQL("INSERT INTO TraAutorizacion VALUES (" & NegFicha.CalcularIdMaximo("TraAutorizacion", NEGGeneral.General.tipoAcceso.Normal) & ",  " & idTratamiento & ",  " & "'" & dtAutSesiones.Text &
    "',  " & "'" & txtAñadirSesiones.Text & "') ", NEGGeneral.General.tipoAcceso.Normal)

        If actualizamos Then
            actualizarTratamiento()
        Else
            guardarTratamiento()
        End If

        ' actualizamos is passed as pSoloSesiones, so an update adds no consultations or reviews.
        crearCitasTratamiento(dtFechas, actualizamos)

        'al actualizar debemos cambiar la cita de fin como la última
        NegFicha.EjecutarSQL("UPDATE AGECITA SET IDTIPAGECITA=7 WHERE IDTRATAMIENTO = " & idTratamiento &
        " AND IDAGECITA IN (SELECT   TOP 1 IDAGECITA FROM     AGECITA WHERE   (IDTRATAMIENTO = " & idTratamiento & ")  AND (IDTIPAGECITA = 4) )", NEGGeneral.General.tipoAcceso.Normal)

        ' Once the old end cita (type 4) has been turned into a session (7) above, every cita of
        ' the treatment on the latest session date becomes the end, whatever its type. Example:
        ' old end on the 10th, new sessions up to the 20th; the 10th becomes a session and the
        ' 20th the end.
        NegFicha.EjecutarSQL("UPDATE AGECITA SET IDTIPAGECITA=4 WHERE IDTRATAMIENTO=" & idTratamiento & " AND FECHA IN ( " & _
        		"		SELECT     MAX(Fecha) " & _
        		"		FROM         AgeCita " & _
        		"		WHERE     (idTratamiento = " & idTratamiento & ") AND (idTipAgecita = 7) " & _
        		"	 		) ", NEGGeneral.General.tipoAcceso.Normal)


        MessageBox.Show("El tratamiento se ha creado correctamente", "Crear tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Close()

    End Sub

    ''' <summary>
    ''' añade sesiones a un un tratamiento con fin
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnAñadirSesiones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txtAñadirSesiones.Text = "" Then
            MessageBox.Show("Debe seleccionar primero el número de sesiones", "Establecer citas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The calendar is built for the added sessions alone on the checked days, and no existing
        ' dates are passed to it.
        Dim fecalen As New frmCalendario(CInt(txtAñadirSesiones.Text), dtLunes.Checked, dtMartes.Checked, dtMiercoles.Checked, dtJueves.Checked, dtViernes.Checked, dtSabado.Checked, dtDomingo.Checked, False)
        fecalen.ShowDialog(Me)

        If fecalen.DialogResult = Windows.Forms.DialogResult.OK Then
            dtFechas = fecalen.dtFechas       'con esto mantenemos las fechas en el global completo

            If dtFechas.DefaultView.Count > 0 Then
                ' The end date is read from the row at position Rows.Count - 1 of the default view
                ' and checked, so Fecha saves it.
                dtFecFin.Text = dtFechas.DefaultView(dtFechas.Rows.Count - 1).Item(0)
                dtFecFin.Checked = True
            End If
        End If

    End Sub


End Class
