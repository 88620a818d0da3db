' Builds and edits the list of appointment dates for one treatment, kept in the dtFechas table,
' along with seven weekday time strings, hL to hD. rellenarDatos loads the treatment header and
' its weekday times from SQL Server. recuperarCitas loads the treatment's stored appointments into
' dtFechas. generarCitasAutomaticas rebuilds that table from the start date, the session count and
' the checked weekday pickers. Unchecking a weekday picker runs comprobarCitasEstablecidas, which
' offers to delete that weekday's rows. idTratamiento must be set before either loader runs, and
' every reader of dtFechas expects a date in column 0.
Imports CLPDateTimePicker
Imports NEGGeneral
Imports NEGFichas


Partial Public Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Walks forward one calendar day at a time from dtFecIni. It adds a row for each day whose
    ''' weekday picker is checked, until txtNumSesiones rows exist. The first row is INICIO, the
    ''' last is FIN and the rows in between are SESION.
    ''' </summary>
    Private Sub generarCitasAutomaticas()
        Dim iSize As Integer
        Dim dtCita As System.DateTime
        Dim idTipo As Integer
        Dim pTipo As String
        ' Rows store dtCita.Date, so any time part of the start picker is dropped from the
        ' generated dates.
        dtCita = dtFecIni.Value
        ' The first row carries code 2 (INICIO), whether or not the start date is a checked day.
        idTipo = 2
        pTipo = "INICIO"
        Try
            If dtFechas.Rows.Count > 0 Then
                ' The expression reads (Show = No) = True, which is simply Show = No. Answering No
                ' leaves the existing rows untouched. Yes clears the rows but keeps the columns,
                ' so a table loaded by recuperarCitas keeps its own schema.
                If MessageBox.Show("Existen citas establecidas, si continua se eliminaran todas las fechas anteriores." & vbCrLf & vbCrLf & _
              "¿Desea continuar?.", "Generar citas", _
              MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No = True Then
                    Exit Sub
                Else
                    dtFechas.Rows.Clear()
                End If
            Else
                ' Columns are only created when the table has none. Their names match the
                ' recuperarCitas query, so generated and loaded tables have the same shape. FECHA
                ' must stay first, because comprobarCitasEstablecidas and the end-date step read
                ' Item(0) as a date.
                If dtFechas.Columns.Count = 0 Then
                    dtFechas.Columns.Add("FECHA", GetType(Date))
                    dtFechas.Columns.Add("TIPO", GetType(String))
                    dtFechas.Columns.Add("idTipAgeCita", GetType(String))
                    dtFechas.Columns.Add("Recepcionada", GetType(Integer))
                End If

            End If

            ' With Step 0 the counter never moves by itself. iSize advances only when a checked
            ' weekday adds a row, and the loop ends once it passes the session count minus one.
            ' The loop therefore relies on at least one weekday being checked; with none, no row
            ' is ever added. A count of 0 gives a limit of -1, and the body never runs.
            For iSize = 0 To CInt(txtNumSesiones.Text) - 1 Step 0
                ' Every case does the same thing: a checked weekday adds the current date with the
                ' pending type, and Recepcionada is set to 0.
                Select Case dtCita.DayOfWeek
                    Case DayOfWeek.Friday
                        If dtViernes.Checked = True Then

                            dtFechas.Rows.Add(New Object() {dtCita.Date, pTipo, idTipo, 0})
                            iSize = iSize + 1
                        End If
                        Exit Select

                    Case DayOfWeek.Monday
                        If dtLunes.Checked = True Then

                            dtFechas.Rows.Add(New Object() {dtCita.Date, pTipo, idTipo, 0})
                            iSize = iSize + 1
                        End If
                        Exit Select

                    Case DayOfWeek.Saturday
                        If dtSabado.Checked = True Then

                            dtFechas.Rows.Add(New Object() {dtCita.Date, pTipo, idTipo, 0})
                            iSize = iSize + 1
                        End If
                        Exit Select

                    Case DayOfWeek.Sunday
                        If dtDomingo.Checked = True Then

                            dtFechas.Rows.Add(New Object() {dtCita.Date, pTipo, idTipo, 0})
                            iSize = iSize + 1
                        End If
                        Exit Select

                    Case DayOfWeek.Thursday
                        If dtJueves.Checked = True Then

                            dtFechas.Rows.Add(New Object() {dtCita.Date, pTipo, idTipo, 0})

                            iSize = iSize + 1
                        End If
                        Exit Select

                    Case DayOfWeek.Tuesday
                        If dtMartes.Checked = True Then

                            dtFechas.Rows.Add(New Object() {dtCita.Date, pTipo, idTipo, 0})
                            iSize = iSize + 1
                        End If
                        Exit Select

                    Case DayOfWeek.Wednesday
                        If dtMiercoles.Checked = True Then

                            dtFechas.Rows.Add(New Object() {dtCita.Date, pTipo, idTipo, 0})
                            iSize = iSize + 1
                        End If
                        Exit Select


                End Select

                ' The type is chosen for the next row to be added. Example with 3 sessions, Mon
                ' and Wed checked, starting on a Monday: Monday adds INICIO and iSize becomes 1,
                ' so the next type is SESION. Tuesday adds nothing. Wednesday adds SESION, iSize
                ' becomes 2 (which equals 3-1), so the next type is FIN. The following Monday adds
                ' FIN and the loop ends. With 1 session, only an INICIO row is produced.
                dtCita = dtCita.AddDays(1)
                If iSize = 0 Then
                    idTipo = 2
                    pTipo = "INICIO"
                Else

                    If iSize = CInt(txtNumSesiones.Text) - 1 Then
                        idTipo = 4
                        pTipo = "FIN"
                    Else
                        idTipo = 7
                        pTipo = "SESION"
                    End If
                End If
            Next
            ' The end-date picker takes the last row's date and is checked. With zero sessions
            ' there is no last row, so Rows(-1) throws and the handler below shows the error.
            dtFecFin.Text = dtFechas.Rows((dtFechas.Rows.Count - 1)).Item(0).ToString
            dtFecFin.Checked = True

        Catch ex As Exception
            ' Errors, such as CInt on non-numeric session text, show a message. Any rows already
            ' cleared stay cleared.
            MessageBox.Show(ex.Message, "generarCitasAutomaticas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Attached with AddHandler rather than Handles, so btnCopiarHoras can detach it. The sender's
    ''' upper-cased Name selects which hour field to set. A checked picker stores its text wrapped
    ''' in single quotes; an unchecked one stores the bare word NULL. Both forms are ready to be
    ''' spliced into SQL text.
    ''' </summary>
    Private Sub controlHoras_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case CType(sender, DateTimePickerEx).Name.ToUpper
            Case "DTLUNES"
                If CType(sender, DateTimePickerEx).Checked = True Then
                    hL = "'" & CType(sender, DateTimePickerEx).Text & "'"
                Else
                    hL = "NULL"
                End If
            Case "DTMARTES"
                If CType(sender, DateTimePickerEx).Checked = True Then
                    hM = "'" & CType(sender, DateTimePickerEx).Text & "'"
                Else
                    hM = "NULL"
                End If


            Case "DTMIERCOLES"
                If CType(sender, DateTimePickerEx).Checked = True Then
                    hX = "'" & CType(sender, DateTimePickerEx).Text & "'"
                Else
                    hX = "NULL"
                End If
            Case "DTJUEVES"
                If CType(sender, DateTimePickerEx).Checked = True Then
                    hJ = "'" & CType(sender, DateTimePickerEx).Text & "'"
                Else
                    hJ = "NULL"
                End If

            Case "DTVIERNES"
                If CType(sender, DateTimePickerEx).Checked = True Then
                    hV = "'" & CType(sender, DateTimePickerEx).Text & "'"
                Else
                    hV = "NULL"
                End If

            Case "DTSABADO"
                If CType(sender, DateTimePickerEx).Checked = True Then
                    hS = "'" & CType(sender, DateTimePickerEx).Text & "'"
                Else
                    hS = "NULL"
                End If

            Case "DTDOMINGO"
                If CType(sender, DateTimePickerEx).Checked = True Then
                    hD = "'" & CType(sender, DateTimePickerEx).Text & "'"
                Else
                    hD = "NULL"
                End If

        End Select
        ' Only unchecking goes on to check existing appointments. The Tag, converted to an
        ' integer, is used as a DayOfWeek (Sunday 0 through Saturday 6). The result re-checks the
        ' picker when the user keeps that weekday's appointments. For example, if the user
        ' unchecks Tuesday, answers No and Tuesday rows exist, the function returns True and the
        ' picker becomes checked again.
        If CType(sender, DateTimePickerEx).Checked = False Then
            CType(sender, DateTimePickerEx).Checked = comprobarCitasEstablecidas(CInt(CType(sender, DateTimePickerEx).Tag))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds all seven hour strings from the pickers' current state, using the same
    ''' quoted-or-NULL rule as controlHoras_ValueChanged. It is needed when that handler was
    ''' detached during the change.
    ''' </summary>
    Private Sub valorHoras()
        If dtLunes.Checked = True Then
            hL = "'" & dtLunes.Text & "'"
        Else
            hL = "NULL"
        End If

        If dtMartes.Checked = True Then
            hM = "'" & dtMartes.Text & "'"
        Else
            hM = "NULL"
        End If

        If dtMiercoles.Checked = True Then
            hX = "'" & dtMiercoles.Text & "'"
        Else
            hX = "NULL"
        End If

        If dtJueves.Checked = True Then
            hJ = "'" & dtJueves.Text & "'"
        Else
            hJ = "NULL"
        End If

        If dtViernes.Checked = True Then
            hV = "'" & dtViernes.Text & "'"
        Else
            hV = "NULL"
        End If

        If dtSabado.Checked = True Then
            hS = "'" & dtSabado.Text & "'"
        Else
            hS = "NULL"
        End If

        If dtDomingo.Checked = True Then
            hD = "'" & dtDomingo.Text & "'"
        Else
            hD = "NULL"
        End If

    End Sub


    ''' <summary>
    ''' Counts rows in dtFechas whose date falls on pdia, then asks whether to delete them. It
    ''' returns True only when matching rows exist and the user chooses to keep them. With no
    ''' matches, after deletion, or after an error, it returns the Boolean default False.
    ''' </summary>
    Private Function comprobarCitasEstablecidas(ByVal pdia As DayOfWeek) As Boolean
        Dim iCount As Integer = 0
        Dim iRow As Integer
        Dim citasDisponibles As Boolean = True
        Dim dtCitasDisponiblesTratamiento As New DataTable
        Try
            For Each dr As DataRow In dtFechas.Rows
                Dim dt As Date = dr(0)
                If dt.DayOfWeek = pdia Then iCount = iCount + 1
            Next
            ' With no matching rows, the function exits without asking and returns False, so the
            ' caller leaves the picker unchecked.
            If iCount = 0 Then Exit Function
            If MessageBox.Show("Existen " & iCount & " citas establecidas para este día." & vbCrLf & vbCrLf & _
            "¿Desea eliminarlas?", "Borrar citas", _
           MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                ' Deletes from the last row backwards, so RemoveAt never shifts a row that has not
                ' been visited yet.
                For iRow = dtFechas.Rows.Count - 1 To 0 Step -1
                    Dim dt As Date = dtFechas.Rows(iRow).Item(0)
                    If dt.DayOfWeek = pdia Then
                        dtFechas.Rows.RemoveAt(iRow)

                        citasDisponibles = False
                    End If
                Next
            End If

            ' iCount > 0 guarantees at least one match, so a Yes answer always sets False here.
            ' The function reaches True only if the user answered No.
            Return citasDisponibles

        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarCitasEstablecidas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    Private Sub btnCopiarHoras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiarHoras.Click
        ' Detaching stops each Text assignment below from firing controlHoras_ValueChanged. For
        ' unchecked pickers, that handler would otherwise run comprobarCitasEstablecidas and could
        ' prompt up to seven times.
        RemoveHandler dtLunes.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtMartes.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtMiercoles.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtJueves.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtViernes.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtSabado.ValueChanged, AddressOf controlHoras_ValueChanged
        RemoveHandler dtDomingo.ValueChanged, AddressOf controlHoras_ValueChanged
        ' valorHoras then rebuilds hL to hD from the pickers.
        dtLunes.Text = dtHoras.Text
        dtMartes.Text = dtHoras.Text
        dtMiercoles.Text = dtHoras.Text
        dtJueves.Text = dtHoras.Text
        dtViernes.Text = dtHoras.Text
        dtSabado.Text = dtHoras.Text
        dtDomingo.Text = dtHoras.Text
        valorHoras()
        ' Reattached only after valorHoras, so later edits by the user update the hour strings one
        ' picker at a time again.
        AddHandler dtLunes.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtMartes.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtMiercoles.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtJueves.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtViernes.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtSabado.ValueChanged, AddressOf controlHoras_ValueChanged
        AddHandler dtDomingo.ValueChanged, AddressOf controlHoras_ValueChanged
    End Sub

    Private Sub btnVerCitas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerCitas.Click, TbtnVerCitas.Click
        ' Both checks mirror what generarCitasAutomaticas needs: at least one weekday to place
        ' sessions on, and a session count. Non-numeric text still reaches CInt below.
        If dtLunes.Checked = False And dtMartes.Checked = False And _
        dtMiercoles.Checked = False And dtJueves.Checked = False And _
        dtViernes.Checked = False And dtSabado.Checked = False And _
        dtDomingo.Checked = False Then
            MessageBox.Show("No ha seleccionado ningún día", "Generar citas automáticas", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If txtNumSesiones.Text = "" Then
            MessageBox.Show("No ha establecido el número de sesiones", "Generar citas automáticas", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The calendar form receives the session count and the seven weekday flags in the order
        ' Monday to Sunday.
        Dim frmcalen As New frmCalendario(CInt(txtNumSesiones.Text), dtLunes.Checked, dtMartes.Checked, dtMiercoles.Checked, dtJueves.Checked, dtViernes.Checked, dtSabado.Checked, dtDomingo.Checked, True)
        ' frmCalendario only shows the dates here, so it receives a copy that its clicks cannot change.
        If dtFechas.Rows.Count > 0 Then
            frmcalen.dtFechas = dtFechas.Copy
        End If
        ' Modal, with this form as owner. Nothing is read back from frmcalen after it closes.
        frmcalen.ShowDialog(Me)

    End Sub

    Private Sub txtNumSesiones_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumSesiones.Validated
    End Sub


    ''' <summary>
    ''' Loads one saved treatment into the form's id fields, text boxes, date pickers and weekday
    ''' hour strings, using a single joined query on idTratamiento.
    ''' </summary>
    Private Sub rellenarDatos()
        Dim PacGenerales As New DataTable

        ' The nested join attaches EntFacturable through the inner ON clause that follows
        ' HisEpisodioClinico. Names are built with +, so under SQL Server's default NULL
        ' concatenation a missing surname makes the whole name NULL. ToString then shows that name
        ' as an empty text box.
        SQL = "SELECT Tratamiento.*,   Paciente.Nombre + ' ' + Paciente.Apellido1 + ' ' + Paciente.Apellido2 as Paciente, " & _
             " PacAnexo.NumSS,  " & _
             " Fisio.Nombre + ' ' + Fisio.Apellido1 + ' ' + Fisio.Apellido2 AS Fisio, " & _
             " Medico.Nombre + ' ' + Medico.Apellido1 + ' ' + Medico.Apellido2 as PersonalMedico, " & _
             " HisEpisodioClinico.Descripcion as Episodio,  " & _
             " CntFacturable.idCntFacturable,  " & _
             " CntFacturable.Descripcion AS CntFacturable, " & _
             " EntFacturable.RazonSocial as Entidad " & _
             "FROM EntFacturable INNER JOIN " & _
             " Tratamiento INNER JOIN " & _
             " Paciente ON Tratamiento.idPaciente = Paciente.idPaciente INNER JOIN " & _
             " HisEpisodioClinico ON Tratamiento.idHisEpisodioClinico = HisEpisodioClinico.idHisEpisodioClinico ON  " & _
             " EntFacturable.idEntFacturable = Tratamiento.idEntFacturable INNER JOIN " & _
             " RlEntCnt ON Tratamiento.idRlEntCnt = RlEntCnt.idRlEntCnt INNER JOIN " & _
             " CntFacturable ON RlEntCnt.idCntFacturable = CntFacturable.idCntFacturable LEFT OUTER JOIN " & _
             " PacAnexo ON Paciente.idPaciente = PacAnexo.idPaciente LEFT OUTER JOIN " & _
             " Personal Medico ON Tratamiento.idPersonalMedico = Medico.idPersonal LEFT OUTER JOIN " & _
             " Personal Fisio ON Tratamiento.idPersonalFisio = Fisio.idPersonal " & _
              " WHERE Tratamiento.idtratamiento=" & idTratamiento


        Try
            PacGenerales = NegFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.SqlServer)

            ' Only a single matching row fills the form. Zero rows leave every control as it was,
            ' without a message.
            If PacGenerales.Rows.Count = 1 Then
                Dim rowPac As DataRow
                rowPac = PacGenerales.Rows(0)

                idPaciente = CInt(rowPac("idPaciente"))
                ' These come straight from Tratamiento.*. The outer joins allow no doctor or physio:
                ' a NULL one stays -1, as in a new treatment; the inner joins keep the rest non-NULL.
                idMedico = If(IsDBNull(rowPac("idPersonalMedico")), -1, CInt(rowPac("idPersonalMedico")))
                idConcepto = CInt(rowPac("idCntFacturable"))
                idEntidad = CInt(rowPac("idEntFacturable"))
                idEpClinico = CInt(rowPac("idHisEpisodioClinico"))
                idFisio = If(IsDBNull(rowPac("idPersonalFisio")), -1, CInt(rowPac("idPersonalFisio")))
                idRlEntCnt = CInt(rowPac("idRlEntCnt"))
                txtDescripcionTrata.Text = rowPac("DesTratamiento").ToString
                txtFisio.Text = rowPac("Fisio").ToString
                txtMedico.Text = rowPac("PersonalMedico").ToString
                ' Medico here is a column of Tratamiento, returned through Tratamiento.*. The
                ' joined staff doctor's name arrives as PersonalMedico instead.
                txtMedicoProcedencia.Text = rowPac("Medico").ToString
                txtHospital.Text = rowPac("Hospital").ToString
                txtNumExpediente.Text = rowPac("NumExpediente").ToString
                txtNumAutorizacion.Text = rowPac("NumAutorizacion").ToString
                txtObservaciones.Text = rowPac("Notas").ToString
                txtNumSesiones.Text = rowPac("NumSesiones").ToString
                txtPaciente.Text = rowPac("Paciente").ToString
                txtEntidad.Text = rowPac("Entidad").ToString
                txtEpisodioClinico.Text = rowPac("Episodio").ToString
                txtConcepto.Text = rowPac("CntFacturable").ToString
                txtNumHC.Text = rowPac("idPaciente").ToString
                txtNumSS.Text = rowPac("NumSS").ToString
                dtFecIni.Text = rowPac("FecInicio").ToString
                ' A NULL end date leaves the end picker unchecked, marking the treatment as open.
                ' The IQ and AH dates below are only written when present; otherwise those pickers
                ' keep their current values.
                If rowPac("FecFin") IsNot (DBNull.Value) Then
                    dtFecFin.Text = CStr(rowPac("FecFin"))
                    dtFecFin.Checked = True
                Else
                    dtFecFin.Checked = False
                End If

                If rowPac("FecIQ") IsNot (DBNull.Value) Then
                    dtFechaIQ.Text = CStr(rowPac("FecIQ"))
                End If
                If rowPac("FecAH") IsNot (DBNull.Value) Then
                    dtFechaAH.Text = CStr(rowPac("FecAH"))
                End If

                ' A stored time sets the picker text and the matching hour string in its quoted
                ' form. A NULL only unchecks the picker and leaves the hour string as it was. The
                ' same pattern repeats for each weekday below.
                If rowPac("Lunes") IsNot (DBNull.Value) Then
                    dtLunes.Text = CStr(rowPac("Lunes"))
                    hL = "'" & rowPac("Lunes") & "'"
                Else
                    dtLunes.Checked = False
                End If
                If rowPac("Martes") IsNot (DBNull.Value) Then
                    dtMartes.Text = CStr(rowPac("Martes"))
                    hM = "'" & rowPac("Martes") & "'"
                Else
                    dtMartes.Checked = False
                End If

                If rowPac("Miercoles") IsNot (DBNull.Value) Then
                    dtMiercoles.Text = CStr(rowPac("Miercoles"))
                    hX = "'" & rowPac("Miercoles") & "'"
                Else
                    dtMiercoles.Checked = False
                End If
                If rowPac("Jueves") IsNot (DBNull.Value) Then
                    dtJueves.Text = CStr(rowPac("Jueves"))
                    hJ = "'" & rowPac("Jueves") & "'"
                Else
                    dtJueves.Checked = False
                End If
                If rowPac("Viernes") IsNot (DBNull.Value) Then
                    dtViernes.Text = CStr(rowPac("Viernes"))
                    hV = "'" & rowPac("Viernes") & "'"
                Else
                    dtViernes.Checked = False
                End If

                If rowPac("Sabado") IsNot (DBNull.Value) Then
                    dtSabado.Text = CStr(rowPac("Sabado"))
                    hS = "'" & rowPac("Sabado") & "'"
                Else
                    dtSabado.Checked = False
                End If

                If rowPac("Domingo") IsNot (DBNull.Value) Then
                    dtDomingo.Text = CStr(rowPac("Domingo"))
                    hD = "'" & rowPac("Domingo") & "'"
                Else
                    dtDomingo.Checked = False
                End If

                rowPac = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "rellenarDatos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Replaces dtFechas with the treatment's stored appointments, so generarCitasAutomaticas,
    ''' comprobarCitasEstablecidas and frmCalendario work on saved rows.
    ''' </summary>
    Private Sub recuperarCitas()

        Try

            ' The CASE has no ELSE, so codes outside 1, 2, 4, 7 and 11 come back with
            ' a NULL TIPO. With no ORDER BY, row order is whatever the server returns.
            SQL = "SELECT FECHA, case  " & _
                 vbTab & "WHEN idTipAgecita=1 THEN 'CONSULTA' " & _
                 vbTab & "WHEN idTipAgecita=2 THEN 'INICIO' " & _
                 vbTab & "WHEN idTipAgecita=4 THEN 'FIN' " & _
                 vbTab & "WHEN idTipAgecita=7 THEN 'SESION' " & _
                 vbTab & "WHEN idTipAgecita=11 THEN 'REVISION' END AS TIPO, idTipAgecita, Recepcionada" & _
                  " FROM   AgeCita" & _
                  " WHERE   idTratamiento =" & idTratamiento
            ' The assignment swaps in a new table, so the column set comes from this query.
            ' Because the table then already has columns, generarCitasAutomaticas does not add its
            ' own. If the query throws, the previous table is kept.
            dtFechas = NegFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.SqlServer)


        Catch ex As Exception
            MessageBox.Show(ex.Message, "recuperarCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

End Class
