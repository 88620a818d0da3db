Imports System
Imports NEGFichas
Imports NEGGeneral
Imports CLPComboBox.ComboBoxEx
Partial Public Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form


#Region "DECLARAR VARIABLES"

    'HORAS PRESCRIPCION
    
#End Region

#Region "VINCULAR ENTIDAD"

    ''' <summary>
    ''' Saves the link between the selected patient and the billable entity idEntidad and makes it
    ''' the patient's only active link. It then copies the patient into the header boxes and creates
    ''' or updates the patient's PacAnexo identification row.
    ''' </summary>
    Private Sub guardarVincularEntidad()

        If txtidPacienteEntidad.Text = "" Then
            MessageBox.Show("No ha seleccionado ningún paciente", "Guardar vinculo entidad", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'Calculamos el Id para el nuevo Contador(IdRlEptPac)
        Dim IdRlEntPac As Integer = NegFicha.CalcularIdMaximo("RlEntPac", NEGGeneral.General.tipoAcceso.Normal)
        ' Holds a ready SQL fragment: the literal NULL when the end date picker is unchecked,
        ' otherwise the quoted picker text.
        Dim fechafin As String = "NULL"
        Try
            If dtFecFinEntidad.Checked = True Then
                fechafin = "'" & Replace(dtFecFinEntidad.Text, "'", "''") & "'"
            End If
            ' The id comes from CalcularIdMaximo before the insert. Values are positional: new id,
            ' entity, patient, start date, end date or NULL, card number and active flag 1.
            SQL = "INSERT INTO RlEntPac VALUES(" & IdRlEntPac & "," & idEntidad & "," & CInt(txtidPacienteEntidad.Text) & ", '" _
            & Replace(dtFecIniEntidad.Text, "'", "''") & "'," & fechafin & ",  '" & Replace(txtNumTarjeta.Text, "'", "''") & "',1)"
            NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)

            'Si ya existe una relacion entre el paciente en curso y otra entidad lo desactivamos anteriormentes
            SQL = "UPDATE RlEntPac SET Activo=0 WHERE idPaciente=" & CInt(txtidPacienteEntidad.Text) & " AND idRlEntPac<>" & IdRlEntPac & ""
            ' Runs after the insert and excludes the new id, so every older link of this patient
            ' is switched off and only the new one stays active.
            NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)

            ' From here the form works with the linked patient; idPaciente is the value
            ' validarDatos checks against -1.
            idPaciente = txtidPacienteEntidad.Text

            txtNumHC.Text = txtNumHCEntidad.Text
            txtPaciente.Text = txtPacienteEntidad.Text


            ' An empty hidden anexo id means the patient has no PacAnexo row yet, so one is
            ' inserted. Otherwise only the identification fields of the existing row are
            ' rewritten.
            If txtidPacAnexo.Text = "" Then

                'Id para datos de identificacion del paciente(idPAcAnexo)
                Dim idPacAnexo As Integer = NegFicha.CalcularIdMaximo("PacAnexo", NEGGeneral.General.tipoAcceso.Normal)

                ' Positional insert: fields not collected here go in as NULL or 0, while
                ' identifier type, number, letter, NumSS and CIP come from the Vincular controls.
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

#End Region

#Region "BOTONES BARRA"

    ''' <summary>
    ''' Clears only the text boxes sitting directly in Panel1 that are tied to a lookup entity
    ''' (CbBuscarEntidad not empty and not CfgContador), with CbBuscarPosicion 0 or more and text
    ''' type Texto. Boxes inside nested containers are not visited.
    ''' </summary>
    Private Sub LimpiarCajasCabecera()
        Try
            For Each c As Object In SplitContainer2.Panel1.Controls
                If TypeOf (c) Is CLPTextBox.TextBoxEx Then
                    ' c is typed Object, so the Cb properties are resolved at run time. And
                    ' evaluates every condition rather than stopping at the first false one.
                    If c.CbBuscarPosicion >= 0 And c.CbBuscarEntidad <> "CfgContador" And c.CbTipoTexto = CLPTextBox.TipTexto.Texto And c.CbBuscarEntidad <> "" Then
                        c.Text = ""
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LimpiarCajasCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

#End Region

    ''' <summary>
    ''' Binds a lookup combo by naming convention: the table is the combo's CbBuscarEntidad, the
    ''' display column is Des plus that name, and the value column is id plus it. Example:
    ''' CbBuscarEntidad TipTratamientoRHB gives DisplayMember DesTipTratamientoRHB and ValueMember
    ''' idTipTratamientoRHB.
    ''' </summary>
    Private Sub CargarCombo(combo As CLPComboBox.ComboBoxEx)
        Try
            combo.DataSource = NegFicha.EjecutarSelect("SELECT * FROM " & combo.CbBuscarEntidad, NEGGeneral.General.tipoAcceso.Normal)
            combo.DisplayMember = "Des" & combo.CbBuscarEntidad
            ' ValueMember is set last, so between the DataSource assignment and this line
            ' SelectedValue is the DataRowView itself; cmbTipTratamientoRHB_SelectedValueChanged
            ' tests for that case.
            combo.ValueMember = "id" & combo.CbBuscarEntidad

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarCombo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#Region "validar Datos en cabecera"

    ''' <summary>
    ''' Builds one message listing every missing item instead of stopping at the first, shows it
    ''' once, and returns whether all checks passed. Ids still at -1 count as not chosen, and
    ''' pConFechas False skips the three checks on sessions and dates. On an exception, such as a
    ''' NumSesiones that CInt cannot convert, the error is shown and the function returns the
    ''' default False.
    ''' </summary>
    Private Function validarDatos(NumSesiones As String, Optional pConFechas As Boolean = True) As Boolean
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
            ' With pConFechas False, AndAlso stops before CInt, so an empty or non-numeric
            ' NumSesiones is never converted.
            If pConFechas AndAlso NumSesiones = "" Then
                msg &= "     - Número de sesiones." & vbCrLf
                valida = False
            Else
                ' Counts as sessions only rows whose IDTIPAGECITA is neither 1 nor 11; these are
                ' also the two types comprobarCitasTratamientoCreadas keeps when pSoloSesiones is
                ' True. Example: 10 dates of which one has type 1 give 9, so NumSesiones must be
                ' 9.
                If pConFechas AndAlso dtFechas.Select("IDTIPAGECITA<>1 AND IDTIPAGECITA<>11").Length <> CInt(NumSesiones) Then
                    msg &= "     - El total de fechas establecidas no coincide con el nº de sesiones definidas." & vbCrLf
                    valida = False
                End If
            End If
            ' Checked on its own because an empty list with NumSesiones 0 passes the count
            ' comparison above but must still fail.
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
    ''' <summary>
    ''' Returns True when the treatment has no agenda appointments or the user agrees to delete
    ''' them. Returns False when the user refuses or an error occurs. With pSoloSesiones True,
    ''' appointments of types 1 and 11 and their concepts are kept and only the other types are
    ''' removed.
    ''' </summary>
    Private Function comprobarCitasTratamientoCreadas(pSoloSesiones As Boolean) As Boolean
        Dim continuar As Boolean = True
        Dim dttCitasCreadas As New DataTable
        Dim msg As String = "Este tratamiento tiene citas creadas en la agenda," & vbCrLf & "si continua se eliminaran todas las citas."
        If pSoloSesiones Then
            msg = "Este tratamiento tiene citas creadas en la agenda," & vbCrLf _
                  & "si continua se eliminaran todas las citas excepto las consultas."
        End If

        Try
            SQL = "SELECT COUNT(*) FROM AGECITA WHERE idTratamiento= " & idTratamiento & ""
            ' COUNT(*) yields exactly one row, so Rows(0) exists even when the treatment has no
            ' appointments.
            dttCitasCreadas = NegFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.Normal)

            'Si el tratamiento tiene ya una serie de citas generadas, las borramos
            If CInt(dttCitasCreadas.Rows(0).Item(0)) > 0 Then
                If MessageBox.Show(msg & vbCrLf & vbCrLf & "¿Desea volver a crear las citas?", "Crear citas agenda", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                    continuar = False
                Else
                    ' Los conceptos de las citas se borran con ellas; el tratamiento conserva su id y sus líneas RHB.
                    EjecutarConParametros("DELETE FROM AgeConcepto WHERE idAgeCita IN (SELECT idAgeCita FROM AgeCita WHERE idTratamiento = @p0" & If(pSoloSesiones, " AND idTipAgeCita NOT IN (1,11)", "") & ")", idTratamiento)
                    If pSoloSesiones Then
                        SQL = "DELETE FROM AGECITA WHERE idTratamiento= " & idTratamiento & " AND idTipAgeCita NOT IN (1,11)"
                        NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
                    Else
                        SQL = "DELETE FROM AGECITA WHERE idTratamiento= " & idTratamiento & ""
                        NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
                    End If
                End If
            End If
            ' Also reached when there are no appointments, returning the initial True.
            Return continuar
        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarCitasTratamientoCreadas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function


#End Region

    ''' <summary>
    ''' Fills dtFechas with one row per session. It starts at dtFecIni and walks forward day by day,
    ''' taking only days whose weekday picker is checked, until txtNumSesiones rows exist, then puts
    ''' the last date into dtFecFin. Existing rows are discarded only after the user confirms.
    ''' </summary>
    Private Sub generarCitasAutomaticas()
        Dim fecha As Date = dtFecIni.Value
        ' Type id and label for the next row to be added; the first row always gets INICIO with
        ' type 2.
        Dim tipeventos As Integer = 2
        Dim txtTipEvento As String = "INICIO"
        Dim contFechas As Integer
        Try
            If dtFechas.Rows.Count > 0 Then
                If MessageBox.Show("Existen citas establecidas, si continua se eliminaran todas las fechas anteriores." & vbCrLf & vbCrLf & "¿Desea continuar?.", "Generar citas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                    Exit Sub
                Else
                    ' Only the rows are cleared; the columns created on an earlier run are kept.
                    dtFechas.Rows.Clear()
                End If
            Else
                ' dtFechas gets its columns only once, on the first run with an empty table.
                If dtFechas.Columns.Count = 0 Then
                    dtFechas.Columns.Add("FECHA", GetType(Date))
                    dtFechas.Columns.Add("TIPO", GetType(String))
                    dtFechas.Columns.Add("idTipAgeCita", GetType(String))
                    dtFechas.Columns.Add("Recepcionada", GetType(Integer))
                End If
            End If
            ' Step 0 means the For statement never advances the counter itself. contFechas grows
            ' only when a date is added, while fecha moves every pass, so unchecked weekdays are
            ' skipped without using up a session.
            For contFechas = 0 To CInt(txtNumSesiones.Text) - 1 Step 0
                Select Case fecha.DayOfWeek
                    Case DayOfWeek.Friday
                        If dtViernes.Checked = True Then
                            ' Each row stores the date without time, the label, the type id and
                            ' Recepcionada 0.
                            dtFechas.Rows.Add(fecha.Date, txtTipEvento, tipeventos, 0)
                            contFechas += 1
                        End If
                    Case DayOfWeek.Monday
                        If dtLunes.Checked = True Then
                            dtFechas.Rows.Add(fecha.Date, txtTipEvento, tipeventos, 0)
                            contFechas += 1
                        End If
                    Case DayOfWeek.Saturday
                        If dtSabado.Checked = True Then
                            dtFechas.Rows.Add(fecha.Date, txtTipEvento, tipeventos, 0)
                            contFechas += 1
                        End If
                    Case DayOfWeek.Sunday
                        If dtDomingo.Checked = True Then
                            dtFechas.Rows.Add(fecha.Date, txtTipEvento, tipeventos, 0)
                            contFechas += 1
                        End If
                    Case DayOfWeek.Thursday
                        If dtJueves.Checked = True Then
                            dtFechas.Rows.Add(fecha.Date, txtTipEvento, tipeventos, 0)
                            contFechas += 1
                        End If
                    Case DayOfWeek.Tuesday
                        If dtMartes.Checked = True Then
                            dtFechas.Rows.Add(fecha.Date, txtTipEvento, tipeventos, 0)
                            contFechas += 1
                        End If
                    Case DayOfWeek.Wednesday
                        If dtMiercoles.Checked = True Then
                            dtFechas.Rows.Add(fecha.Date, txtTipEvento, tipeventos, 0)
                            contFechas += 1
                        End If
                End Select
                fecha = fecha.AddDays(1)
                ' Chooses the type of the next row from how many rows already exist. Example with
                ' 5 sessions: after the first row contFechas is 1, so the next row is SESION (7);
                ' at 4 the fifth row becomes FIN (4), giving INICIO, SESION, SESION, SESION, FIN.
                ' With 1 session the loop ends after the single INICIO row.
                If contFechas = 0 Then
                    tipeventos = 2
                    txtTipEvento = "INICIO"
                ElseIf contFechas = CInt(txtNumSesiones.Text) - 1 Then
                    tipeventos = 4
                    txtTipEvento = "FIN"
                Else
                    tipeventos = 7
                    txtTipEvento = "SESION"
                End If

            Next
            ' Rows are appended in date order, so the last row holds the final session date.
            dtFecFin.Text = dtFechas.Rows(dtFechas.Rows.Count - 1).Item(0).ToString
            dtFecFin.Checked = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "generarCitasAutomaticas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Shared handler for the seven weekday time pickers, matched by control name. Each h variable
    ''' holds a ready SQL fragment: the quoted picker text when checked, the literal NULL when not.
    ''' </summary>
    Private Sub controlHoras_ValueChanged(sender As Object, e As EventArgs)
        Select Case DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Name.ToUpper
            Case "DTLUNES"
                If DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Checked Then
                    hL = "'" & DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Text & "'"
                Else
                    hL = "NULL"
                End If
            Case "DTMARTES"
                If DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Checked Then
                    hM = "'" & DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Text & "'"
                Else
                    hM = "NULL"
                End If
            Case "DTMIERCOLES"
                If DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Checked Then
                    hX = "'" & DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Text & "'"
                Else
                    hX = "NULL"
                End If
            Case "DTJUEVES"
                If DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Checked Then
                    hJ = "'" & DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Text & "'"
                Else
                    hJ = "NULL"
                End If
            Case "DTVIERNES"
                If DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Checked Then
                    hV = "'" & DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Text & "'"
                Else
                    hV = "NULL"
                End If
            Case "DTSABADO"
                If DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Checked Then
                    hS = "'" & DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Text & "'"
                Else
                    hS = "NULL"
                End If
            Case "DTDOMINGO"
                If DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Checked Then
                    hD = "'" & DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Text & "'"
                Else
                    hD = "NULL"
                End If
        End Select
        ' Unchecking a day that already has dates in dtFechas asks whether to remove them.
        ' comprobarCitasEstablecidas returns True only when the user declines, which checks the
        ' picker again; after removal, or when no date falls on that day, the picker stays
        ' unchecked. The picker's Tag must convert to the DayOfWeek it stands for.
        If Not DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Checked Then
            DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Checked = comprobarCitasEstablecidas(DirectCast(sender, CLPDateTimePicker.DateTimePickerEx).Tag)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes all seven time fragments from the pickers' current state in one pass, using the
    ''' same rule controlHoras_ValueChanged applies to a single picker.
    ''' </summary>
    Private Sub valorHoras()

        If dtLunes.Checked Then
            hL = "'" & dtLunes.Text & "'"
        Else
            hL = "NULL"
        End If

        If dtMartes.Checked Then
            hM = "'" & dtMartes.Text & "'"
        Else
            hM = "NULL"
        End If

        If dtMiercoles.Checked Then
            hX = "'" & dtMiercoles.Text & "'"
        Else
            hX = "NULL"
        End If

        If dtJueves.Checked Then
            hJ = "'" & dtJueves.Text & "'"
        Else
            hJ = "NULL"
        End If

        If dtViernes.Checked Then
            hV = "'" & dtViernes.Text & "'"
        Else
            hV = "NULL"
        End If

        If dtSabado.Checked Then
            hS = "'" & dtSabado.Text & "'"
        Else
            hS = "NULL"
        End If

        If dtDomingo.Checked Then
            hD = "'" & dtDomingo.Text & "'"
        Else
            hD = "NULL"
        End If

    End Sub
    ''' <summary>
    ''' Counts the rows of dtFechas that fall on weekday pdia and, if there are any and the user
    ''' agrees, removes them. Returns True only when matching rows exist and the user keeps them; no
    ''' matches, removal or an error all give False.
    ''' </summary>
    Private Function comprobarCitasEstablecidas(pdia As DayOfWeek) As Boolean
        Dim contadorDia As Integer = 0
        Dim continuar As Boolean = True
        Dim fecha As Date
        Dim dtt_CitaVacia As New DataTable

        Try
            For Each row As DataRow In dtFechas.Rows
                ' Column 0 holds the date, matching the FECHA column created in
                ' generarCitasAutomaticas.
                fecha = row(0)
                If fecha.DayOfWeek = pdia Then
                    contadorDia += 1
                End If
            Next
            If contadorDia = 0 Then Exit Function
            If MessageBox.Show("Existen " & contadorDia & " citas establecidas para este día." & vbCrLf & vbCrLf & "¿Desea eliminarlas?", "Borrar citas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                ' Walks backwards so RemoveAt does not shift rows not yet visited.
                For i As Integer = dtFechas.Rows.Count - 1 To 0 Step -1
                    fecha = dtFechas.Rows(i).Item(0)
                    If fecha.DayOfWeek = pdia Then
                        dtFechas.Rows.RemoveAt(i)
                        continuar = False
                    End If
                Next
            End If
            Return continuar
        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarCitasEstablecidas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

End Class
