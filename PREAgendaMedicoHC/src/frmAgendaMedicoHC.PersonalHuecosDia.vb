Partial Public Class frmAgendaMedicoHC
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even when disposing the components throws, so the
        ' form's own resources are still released.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Personal con horario de agenda (PerHorario). Se enfoca el personal del usuario si lo tiene.
    ''' </summary>
    Private Sub CargarPersonal()
        Try
            ' Only staff with at least one PerHorario row are listed, so a person with no schedule
            ' cannot be chosen; each name part is wrapped in ISNULL so one missing surname does
            ' not blank the whole Profesional text.
            Dim dt As DataTable = NEGFichas.EjecutarSelect(" SELECT Personal.idPersonal, " & _
                        " ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '') AS Profesional, " & _
                        " ISNULL(TipEspMed.DesTipEspMed, '') AS Especialidad, ISNULL(Personal.idTipEspMed, 0) AS idTipEspMed " & _
                        " FROM Personal LEFT OUTER JOIN TipEspMed ON Personal.idTipEspMed = TipEspMed.idTipEspMed " & _
                        " WHERE Personal.idPersonal IN (SELECT idPersonal FROM PerHorario) ORDER BY Personal.idPersonal", 0)
            GCPersonal.DataSource = dt
            GVPersonal.Columns("idPersonal").Visible = False
            GVPersonal.Columns("idTipEspMed").Visible = False
            ' idPersonal starts as the signed-in user's staff id, and the loop focuses that
            ' person's row when it is in the list.
            idPersonal = IdPersonalAgenda
            For i As Integer = 0 To dt.Rows.Count - 1
                If CInt(dt.Rows(i)("idPersonal")) = IdPersonalAgenda Then GVPersonal.FocusedRowHandle = i
            Next
            ' With rows present, idPersonal is taken from whichever row ended up focused, so it
            ' differs from IdPersonalAgenda when that person has no schedule; with no rows it
            ' keeps IdPersonalAgenda.
            If dt.Rows.Count > 0 Then idPersonal = CInt(GVPersonal.GetFocusedRowCellValue("idPersonal"))
            CargarLeyendasUsuario()
            CargarLeyendasCalendario()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarPersonal", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Huecos y citas del día (PAgendaMedico_CargarCitas) del personal elegido.
    ''' </summary>
    Private Sub CargarCitasDiaActual()
        Try
            ' AndAlso makes CrearHuecosDia run only for an empty day, and the reload happens only
            ' if it created at least one slot; a weekday with no schedule leaves the grid empty.
            DTCitas = ngAgenda.cargarCitas(idPersonal, DiaActual)
            If DTCitas.Rows.Count = 0 AndAlso CrearHuecosDia() Then DTCitas = ngAgenda.cargarCitas(idPersonal, DiaActual)
            GCCitas.DataSource = DTCitas
            btnTituloCitas.Text = "Citas establecidas para la fecha:  " & DiaActual
            ' IdCitaActual follows the focused row, or 0 with none; LimpiarCita,
            ' btnDigitalizar_Click and BntRelaciones_DoubleClick put it straight into their SQL.
            If GVCitas.RowCount > 0 Then
                IdCitaActual = CInt(GVCitas.GetFocusedRowCellValue("idAgeCita"))
            Else
                IdCitaActual = 0
            End If
            ' Nuevo, Imprimir y Leyendas con un profesional elegido; los botones de la cita con citas en el día.
            TBtnNuevo.Enabled = idPersonal <> 0
            btnImprimir.Enabled = idPersonal <> 0
            KryptonButton1.Enabled = idPersonal <> 0
            For Each boton As Control In New Control() {TBtnEditar, TBtnEliminar, btnLimpiar, TBtnCopiar, TBtnCortar}
                boton.Enabled = GVCitas.RowCount > 0
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarCitasDiaActual", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Un día sin citas se llena con los huecos libres del horario del profesional (PerHorario) para ese día de
    ''' la semana: mañana y tarde, cada una en intervalos de sus minutos.
    ''' </summary>
    Private Function CrearHuecosDia() As Boolean
        ' idTipDia is compared with DayOfWeek as an integer, Sunday 0 to Saturday 6; the columns
        ' are read by position, 0 to 2 for the morning start, end and interval and 3 to 5 for the
        ' afternoon, which is why turno takes 0 and then 3.
        Dim dtHorario As DataTable = NEGFichas.EjecutarSelect("SELECT HoraMaInicio, HoraMaFin, MaIntervalo, HoraTaInicio, HoraTaFin, TaIntervalo FROM PerHorario " & _
                                                             " WHERE idPersonal=" & idPersonal & " AND idTipDia=" & CInt(CDate(DiaActual).DayOfWeek), 0)
        CrearHuecosDia = False
        For Each dr As DataRow In dtHorario.Rows
            For turno As Integer = 0 To 3 Step 3
                ' A shift with a blank start or end, or an interval that is not positive, is
                ' skipped; Val of an empty string gives 0.
                If dr(turno).ToString <> "" AndAlso dr(turno + 1).ToString <> "" AndAlso Val(dr(turno + 2).ToString) > 0 Then
                    Dim hora As Date = CDate(dr(turno).ToString)
                    ' A slot is made only if it ends by the shift end: 09:00 to 10:00 every 20
                    ' minutes gives 09:00-09:20, 09:20-09:40 and 09:40-10:00, while every 25
                    ' minutes gives two slots and leaves 09:50-10:00 unused.
                    Do While hora.AddMinutes(CInt(dr(turno + 2))) <= CDate(dr(turno + 1).ToString)
                        ' The HH:mm format always gives a two-digit hour, such as 09:00.
                        ngAgenda.crearCita(DiaActual, idPersonal, Format(hora, "HH:mm"), Format(hora.AddMinutes(CInt(dr(turno + 2))), "HH:mm"))
                        hora = hora.AddMinutes(CInt(dr(turno + 2)))
                        CrearHuecosDia = True
                    Loop
                End If
            Next
        Next
    End Function

    'Colorea las citas con la leyenda (PerLeyenda) de su tipo; con varias del mismo tipo, la última creada
    Private Sub ColoreaCitas(ByVal pGv As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Dim dtFila As New DataTable
            ' Conditions are cleared first so colours from the previous day or staff member do not
            ' pile up.
            pGv.FormatConditions.Clear()
            For a As Integer = 0 To pGv.RowCount - 1
                ' One query runs per row, and rows sharing a type each add an equal condition; the
                ' legend is looked up for IdPersonalAgenda, not for the staff member focused in
                ' GVPersonal, and TamañoFuente is not read below.
                dtFila = NEGFichas.EjecutarSelect("SELECT ColorFondo, ColorLetra, 8 as TamañoFuente FROM PerLeyenda WHERE (idTipCita =" & CInt(pGv.GetRowCellValue(a, "idTipAgecita")) & " and idPersonal=" & IdPersonalAgenda & ") ORDER BY idPerLeyenda DESC", 0)
                If dtFila.Rows.Count > 0 Then
                    Dim styleFormatCondition As New DevExpress.XtraGrid.StyleFormatCondition()
                    pGv.FormatConditions.Add(styleFormatCondition)
                    styleFormatCondition.Column = pGv.Columns("idTipAgecita")
                    styleFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
                    styleFormatCondition.Value1 = pGv.GetRowCellValue(a, "idTipAgecita")
                    ' Colours are stored as ARGB integers; a blank ColorLetra makes CInt throw and
                    ' the Catch shows the message, while a blank ColorFondo only leaves the
                    ' default background.
                    styleFormatCondition.Appearance.ForeColor = System.Drawing.Color.FromArgb(CInt(dtFila.Rows(0)("ColorLetra").ToString))
                    If Not dtFila.Rows(0)("ColorFondo").ToString = "" Then
                        styleFormatCondition.Appearance.BackColor = System.Drawing.Color.FromArgb(CInt(dtFila.Rows(0)("ColorFondo").ToString))
                        styleFormatCondition.Appearance.BackColor2 = System.Drawing.Color.White
                    End If
                    ' With a background set, the row shades from that colour at the top to white
                    ' at the bottom.
                    styleFormatCondition.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
                    ' The condition tests the type column but colours the whole row.
                    styleFormatCondition.ApplyToRow = True
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ColoreaCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub Calendario_DayClick(ByVal sender As Object, ByVal e As Pabo.Calendar.DayClickEventArgs) Handles Calendario.DayClick
        Try
            ' DiaActual uses the same string format as the load, and later code parses it back
            ' with CDate.
            DiaActual = Format(CDate(e.Date), "dd/M/yyyy")
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColorearCalendario()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Calendario_DayClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub Calendario_MonthChanged(ByVal sender As Object, ByVal e As Pabo.Calendar.MonthChangedEventArgs) Handles Calendario.MonthChanged
        Try
            ' Month changes raised before the form is created are ignored.
            If Not Me.Created Then Exit Sub
            ' El mismo día en el mes mostrado (el último si el mes es más corto).
            DiaActual = Math.Min(CDate(DiaActual).Day, Date.DaysInMonth(e.Year, e.Month)) & "/" & e.Month & "/" & e.Year
            Calendario.SelectDate(DiaActual)
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColorearCalendario()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Calendario_MonthChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GVPersonal_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GVPersonal.FocusedRowChanged
        ' Negative handles, which are not data rows, and changes before the form is created are
        ' ignored.
        If e.FocusedRowHandle < 0 OrElse Not Me.Created Then Exit Sub
        Try
            ' Switching staff reloads the same DiaActual for the new person, creating that
            ' person's slots if the day is empty.
            idPersonal = CInt(GVPersonal.GetRowCellValue(e.FocusedRowHandle, "idPersonal"))
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColorearCalendario()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GVPersonal_FocusedRowChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Asignar consulta (sala) al profesional.
    ''' </summary>
    Private Sub GVPersonal_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GVPersonal.DoubleClick
        Try
            If GVPersonal.FocusedRowHandle < 0 Then Exit Sub
            Dim frm As New PREAgendaMedico.frmConsulta(CInt(GVPersonal.GetFocusedRowCellValue("idPersonal")), GVPersonal.GetFocusedRowCellValue("Profesional").ToString)
            frm.StartPosition = FormStartPosition.CenterScreen
            ' The grid is reloaded after the dialog closes, whatever was done in it.
            frm.ShowDialog(Me)
            actualizarCitas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GVPersonal_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GVCitas_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GVCitas.FocusedRowChanged
        If e.FocusedRowHandle < 0 Then Exit Sub
        Try
            ' Keeps IdCitaActual in step with the focused appointment, since the clear, digitise
            ' and legend actions act on it.
            IdCitaActual = CInt(GVCitas.GetRowCellValue(e.FocusedRowHandle, "idAgeCita"))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GVCitas_FocusedRowChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Doble click: una cita confirmada de un paciente con historia clínica abre su episodio
    ''' clínico; cualquier otra se edita.
    ''' </summary>
    Private Sub GVCitas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GVCitas.DoubleClick
        Try
            If GVCitas.RowCount = 0 Then Exit Sub
            Dim dtHC As New DataTable
            ' Only a confirmed appointment with a patient queries HC; otherwise dtHC stays empty
            ' and the appointment opens for editing.
            If GVCitas.GetFocusedRowCellValue("idPaciente").ToString <> "" AndAlso CBool(GVCitas.GetFocusedRowCellValue("Confirmar")) Then
                ' The LEFT JOIN returns one row per PacAnexo row of the patient, and only the
                ' first is used; Fecha is DBNull when the patient has none.
                dtHC = NEGFichas.EjecutarSelect("SELECT HC.idHC, PacAnexo.Fecha FROM HC LEFT OUTER JOIN PacAnexo ON HC.IdPaciente = PacAnexo.idPaciente WHERE HC.IdPaciente=" & CInt(GVCitas.GetFocusedRowCellValue("idPaciente")), 0)
            End If
            If dtHC.Rows.Count = 0 Then
                EditarCita(False)
                Exit Sub
            End If
            ' La edad, de la fecha de nacimiento de la ficha del paciente (PacAnexo.Fecha); 0 si no la tiene.
            Dim edad As Integer = 0
            If dtHC.Rows(0)(1) IsNot DBNull.Value Then edad = New NEGPersonal.General(0, 0).CalcularEdad(CDate(dtHC.Rows(0)(1)))
            ' The specialty comes from the focused staff row, and the patient and entity texts
            ' from the focused appointment.
            Dim frm As New frmEpiClinico(0, CInt(dtHC.Rows(0)(0)), CInt(GVPersonal.GetFocusedRowCellValue("idTipEspMed")), idPersonal, _
                                         GVPersonal.GetFocusedRowCellValue("Profesional").ToString, GVCitas.GetFocusedRowCellValue("Paciente").ToString, _
                                         edad, GVCitas.GetFocusedRowCellValue("Entidad").ToString)
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GVCitas_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Doble click en una leyenda: la cita enfocada pasa a ese tipo de cita.
    ''' </summary>
    Private Sub BntRelaciones_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BntRelaciones.DoubleClick
        Try
            ' Both a group and an item must be selected; double clicks on items of other groups
            ' change nothing.
            If BntRelaciones.SelectedGroup Is Nothing OrElse BntRelaciones.SelectedItem Is Nothing Then Exit Sub
            If BntRelaciones.SelectedGroup.Key = "LeyendaPersonalizada" AndAlso GVCitas.RowCount > 0 Then
                ' The item's Key is the new type id, and CInt throws on a non-numeric key, which
                ' the Catch reports; actualizarCitas then reloads and recolours the grid.
                NEGFichas.EjecutarSQL("UPDATE AgeCita SET idTipAgecita=" & CInt(BntRelaciones.SelectedItem.Key) & " WHERE idAgeCita=" & IdCitaActual, 0)
                actualizarCitas()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BntRelaciones_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
