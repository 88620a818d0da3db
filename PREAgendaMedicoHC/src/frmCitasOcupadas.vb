' Lets the user resolve appointments that clash with a new time range by pairing each one with a
' slot from the same day. The constructor receives the clashing appointments (upper grid) and the
' day's appointments (lower grid). It adds a boolean Seleccion column to both tables and drops
' from the day table any appointment already listed above. Checkbox and focus events record the
' chosen row's idAgeCita, row handle and display values in fields, and the move and release
' buttons read those fields before calling NEGAgendaMedico. The dialog closes with OK only once
' the upper grid is empty.
Imports PREFormTablaTipo
Public Class frmCitasOcupadas
    ''' <summary>
    ''' Appointments that overlap the requested range. Rows removed from the upper grid are marked
    ''' deleted in this table, and eliminarCitasGridDia skips them.
    ''' </summary>
    Dim dtCitasOcupadas As New DataTable
    ''' <summary>
    ''' The day's appointments for idPersonal and Fecha. This table is replaced by a fresh one from
    ''' cargarCitas after a lower slot is freed.
    ''' </summary>
    Dim dtCitasDia As New DataTable
    ''' <summary>
    ''' One time editor with an HH:mm mask, shared by the HoraInicio and HoraFin columns of both
    ''' grids.
    ''' </summary>
    WithEvents repositoryItemTimeEdit As New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    ''' <summary>
    ''' Previous start and end times passed in. They are only shown in dtHoraIni and dtHoraFin on
    ''' load.
    ''' </summary>
    Dim horaIni, horaFin As String
    Dim formato As DevExpress.XtraGrid.StyleFormatCondition
    ''' <summary>
    ''' Row handle of the last checked row in each grid, used to uncheck that row when another one
    ''' is checked.
    ''' </summary>
    Dim selAnt As Integer
    Dim selAntLibres As Integer
    ''' <summary>
    ''' idAgeCita of the checked upper and lower rows. A value of -1 means nothing is chosen, which
    ''' the move and release buttons test for.
    ''' </summary>
    Dim idCitaOcupada As Integer = -1
    Dim idCitalibre As Integer = -1
    ''' <summary>
    ''' Display values of the focused upper (O) and lower (L) rows, filled by the FocusedRowChanged
    ''' handlers and used to build the move confirmation text.
    ''' </summary>
    Dim horainiO, horafinO, pacienteO, tipoO As String
    Dim horainiL, horafinL, pacienteL, tipoL As String
    Dim Fecha As String
    Dim ngAgenda As New NEGAgendaMedico
    ''' <summary>
    ''' Row handles of the last focused or checked row in each grid. DeleteRow uses them after a
    ''' move or release.
    ''' </summary>
    Dim filaSelL, filaSelO As Integer
    Dim idPersonal As Integer


    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Accepting requires that every upper appointment has been moved or released, so that the
    ''' upper grid shows no rows. Only then does the caller see DialogResult.OK.
    ''' </summary>
    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        If Me.GVCitas.RowCount > 0 Then
            MessageBox.Show("No se puede aceptar hasta que todas las citas del cuadro superior esten libres", "Extender citas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub


    ''' <summary>
    ''' The tables are stored by reference, so the Seleccion column and the row removals made below
    ''' change the caller's DataTables as well.
    ''' </summary>
    Public Sub New(ByVal pdtCitasDia As DataTable, ByVal pdtCitasOcupadas As DataTable, ByVal phoraPrevIni As String, ByVal phoraPrevFin As String, ByVal pidPersonal As Integer, ByVal pFecha As String)
        InitializeComponent()
        dtCitasOcupadas = pdtCitasOcupadas
        dtCitasDia = pdtCitasDia
        horaFin = phoraPrevFin
        horaIni = phoraPrevIni
        idPersonal = pidPersonal
        Fecha = pFecha

        cargarCitasOcupadas()
        cargarCitasDia()
    End Sub

    Private Sub frmCitasOcupadas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.dtHoraIni.Text = horaIni
        Me.dtHoraFin.Text = horaFin

        ' formatoGrid finds columns by field name, so it runs after each grid is bound to its
        ' table.
        GCCitas.DataSource = dtCitasOcupadas
        GCCitasLibres.DataSource = dtCitasDia

        formatoGrid(GVCitas)
        formatoGrid(GVCitasLibres)
    End Sub

    Private Sub repositoryItemTimeEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles repositoryItemTimeEdit.EditValueChanged
    End Sub

    Private Sub chkVerTodas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Applies the same layout to either grid, so both tables must carry every field named below.
    ''' Identifier and helper columns are hidden, and the visible ones are ordered starting from
    ''' index 1.
    ''' </summary>
    Private Sub formatoGrid(ByVal grid As DevExpress.XtraGrid.Views.Grid.GridView)
        repositoryItemTimeEdit.EditMask = "HH:mm"

        grid.OptionsView.ShowHorzLines = False
        grid.OptionsView.ShowVertLines = False
        grid.OptionsView.ShowIndicator = False

        grid.RowHeight = 22

        grid.OptionsSelection.EnableAppearanceFocusedRow = False

        grid.Columns("HoraInicio").ColumnEdit = repositoryItemTimeEdit
        grid.Columns("HoraFin").ColumnEdit = repositoryItemTimeEdit

        grid.Columns("Fecha").Visible = False
        grid.Columns("idAgeCita").Visible = False
        grid.Columns("idTipAgecita").Visible = False
        grid.Columns("idEntFacturable").Visible = False
        grid.Columns("idPaciente").Visible = False
        grid.Columns("idPersonal").Visible = False
        grid.Columns("idTipSala").Visible = False
        grid.Columns("idTipRegistro").Visible = False
        grid.Columns("idAgeTratamiento").Visible = False
        grid.Columns("Tratamiento").Visible = False
        grid.Columns("HI").Visible = False

        grid.Columns("HoraInicioAuto").Visible = False
        grid.Columns("HoraFinAuto").Visible = False

        grid.Columns("HoraInicio").VisibleIndex = 1
        grid.Columns("HoraFin").VisibleIndex = 2
        grid.Columns("Tipo de cita").VisibleIndex = 3
        grid.Columns("Recepcionada").VisibleIndex = 4
        grid.Columns("Paciente").VisibleIndex = 5
        grid.Columns("Entidad").VisibleIndex = 6
        grid.Columns("Lugar").VisibleIndex = 8
        grid.Columns("Sist. reg.").VisibleIndex = 9
        grid.Columns("Observaciones").VisibleIndex = 10

        grid.BestFitColumns()
        ' Editing stays on so the Seleccion checkbox can be toggled in the grid.
        grid.OptionsBehavior.Editable = True

    End Sub

    ''' <summary>
    ''' Runs after a checkbox value is committed in the upper grid. Checking a row records its
    ''' idAgeCita and enables the lower grid. Unchecking sets the id back to -1 and disables the
    ''' lower grid, so a free slot can only be picked while an upper appointment is chosen.
    ''' </summary>
    Private Sub GVCitas_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GVCitas.CellValueChanged

        Try
            If GVCitas.FocusedColumn.Caption <> "Seleccion" Then Exit Sub

            filaSelO = e.RowHandle

            idCitaOcupada = CInt(GVCitas.GetRowCellValue(e.RowHandle, "idAgeCita"))
            Dim seleccionado As Boolean = CBool(GVCitas.GetRowCellValue(e.RowHandle, "Seleccion"))
            If seleccionado Then
                GCCitasLibres.Enabled = True
            Else
                GCCitasLibres.Enabled = False
                idCitaOcupada = -1
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GV_CellValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Runs while a checkbox is being checked. If selAnt already holds a handle, that row is set to
    ''' 0 (unchecked), the new row to 1, and selAnt moves to the new row. Example: with row 0
    ''' checked, checking row 2 unchecks row 0 and leaves selAnt = 2. Unchecking a row changes
    ''' nothing here.
    ''' </summary>
    Private Sub GVCitas_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GVCitas.CellValueChanging

        Try

            If e.Column.Caption <> "Seleccion" Then Exit Sub

            If CBool(e.Value) = True Then
                If selAnt = -1 Then
                    selAnt = e.RowHandle
                Else
                    GVCitas.SetRowCellValue(selAnt, e.Column, 0)
                    GVCitas.SetRowCellValue(e.RowHandle, e.Column, 1)
                    selAnt = e.RowHandle
                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GVCitas_CellValueChanging", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Lower-grid version of the upper handler. It records or clears idCitalibre but does not
    ''' enable or disable any grid.
    ''' </summary>
    Private Sub GVCitasLibres_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GVCitasLibres.CellValueChanged
        Try
            If GVCitasLibres.FocusedColumn.Caption <> "Seleccion" Then Exit Sub

            filaSelL = e.RowHandle

            idCitalibre = CInt(GVCitasLibres.GetRowCellValue(e.RowHandle, "idAgeCita"))

            Dim seleccionado As Boolean = CBool(GVCitasLibres.GetRowCellValue(e.RowHandle, "Seleccion"))
            If seleccionado = True Then

            Else
                idCitalibre = -1
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GV_CellValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the upper grid's single-check logic to the lower grid, using selAntLibres.
    ''' </summary>
    Private Sub GVCitasLibres_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GVCitasLibres.CellValueChanging

        Try

            If e.Column.Caption <> "Seleccion" Then Exit Sub

            If CBool(e.Value) = True Then
                If selAntLibres = -1 Then
                    selAntLibres = e.RowHandle
                Else
                    GVCitasLibres.SetRowCellValue(selAntLibres, e.Column, 0)
                    GVCitasLibres.SetRowCellValue(e.RowHandle, e.Column, 1)
                    selAntLibres = e.RowHandle
                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GVCitasLibres_CellValueChanging", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the checked upper appointment into the checked lower slot. Both ids must be set first;
    ''' otherwise a single message lists every missing choice.
    ''' </summary>
    Private Sub btnMover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMover.Click
        Try
            Dim error1 As Boolean = False

            Dim cadenaError As String = "Para poder mover una cita primero: " + vbCrLf
            Dim mensaje As String
            Dim resultado As DialogResult

            If idCitaOcupada = -1 Then
                error1 = True
                cadenaError += "   - Seleccione una cita del cuadro superior." + vbCrLf
            End If

            If idCitalibre = -1 Then
                error1 = True
                cadenaError += "   - Seleccione una cita del cuadro inferior." + vbCrLf
                error1 = True
            End If

            If error1 = True Then
                MessageBox.Show(cadenaError, "Mover citas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The lower slot's times are reread here from filaSelL, while the upper values come
            ' from the last focus change.
            horainiL = GVCitasLibres.GetRowCellValue(filaSelL, "HoraInicio").ToString
            horafinL = GVCitasLibres.GetRowCellValue(filaSelL, "HoraFin").ToString
            mensaje = "Se va a eliminar la siguiente cita: " + "        " + vbCrLf + "   - Hora inicio: " + horainiL + vbCrLf + "   - Hora fin: " + horafinL + vbCrLf + "   - Paciente: " + pacienteL + vbCrLf + "   - Tipo de cita: " + tipoL + vbCrLf + vbCrLf + "Va a ser sustituida por esta otra: " + vbCrLf + "   - Hora inicio: " + horainiO + vbCrLf + "   - Hora fin: " + horafinO + vbCrLf + "   - Paciente: " + pacienteO + vbCrLf + "   - Tipo de cita: " + tipoO + vbCrLf + vbCrLf + "¿ Desea continuar con los cambios ?."

            resultado = MessageBox.Show(mensaje, "Mover citas", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            ' Example: a lower idAgeCita of 12 and an upper one of 57 lead to
            ' borrarIntervalos("12"), then moverIntervalos(57, lower start, lower end). The upper
            ' id is thus passed with the start and end of the slot just removed.
            If resultado = Windows.Forms.DialogResult.Yes Then
                ngAgenda.borrarIntervalos(CStr(idCitalibre))
                ngAgenda.moverIntervalos(idCitaOcupada, horainiL, horafinL)

                ' Both rows leave their grids, and the lower selection state is reset.
                GVCitas.DeleteRow(filaSelO)
                GVCitasLibres.DeleteRow(filaSelL)
                idCitalibre = -1
                selAntLibres = -1
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnMover_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Caches the focused upper row's times as short time strings, plus its patient and type, for
    ''' the confirmation message. It also keeps idCitaOcupada in step with that row's checkbox.
    ''' Negative handles are ignored.
    ''' </summary>
    Private Sub GVCitas_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GVCitas.FocusedRowChanged


        If e.FocusedRowHandle < 0 Then Exit Sub

        horainiO = CDate(GVCitas.GetRowCellValue(e.FocusedRowHandle, "HoraInicio")).ToShortTimeString
        horafinO = CDate(GVCitas.GetRowCellValue(e.FocusedRowHandle, "HoraFin")).ToShortTimeString
        pacienteO = GVCitas.GetRowCellValue(e.FocusedRowHandle, "Paciente").ToString
        tipoO = GVCitas.GetRowCellValue(e.FocusedRowHandle, "Tipo de cita").ToString
        filaSelO = e.FocusedRowHandle

        Dim seleccionado As Boolean = CBool(GVCitas.GetRowCellValue(e.FocusedRowHandle, "Seleccion"))
        If seleccionado Then
            idCitaOcupada = CInt(GVCitas.GetRowCellValue(e.FocusedRowHandle, "idAgeCita"))
        Else
            idCitaOcupada = -1
        End If
    End Sub

    ''' <summary>
    ''' Lower-grid version of the focus handler. Here the times are kept as plain ToString text, not
    ''' as short time strings.
    ''' </summary>
    Private Sub GVCitasLibres_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GVCitasLibres.FocusedRowChanged

        If e.FocusedRowHandle < 0 Then Exit Sub

        horainiL = GVCitasLibres.GetRowCellValue(e.FocusedRowHandle, "HoraInicio").ToString
        horafinL = GVCitasLibres.GetRowCellValue(e.FocusedRowHandle, "HoraFin").ToString
        pacienteL = GVCitasLibres.GetRowCellValue(e.FocusedRowHandle, "Paciente").ToString
        tipoL = GVCitasLibres.GetRowCellValue(e.FocusedRowHandle, "Tipo de cita").ToString
        filaSelL = e.FocusedRowHandle

        Dim seleccionado As Boolean = CBool(GVCitasLibres.GetRowCellValue(e.FocusedRowHandle, "Seleccion"))
        If seleccionado Then
            idCitalibre = CInt(GVCitasLibres.GetRowCellValue(e.FocusedRowHandle, "idAgeCita"))
        Else
            idCitalibre = -1
        End If

    End Sub

    ''' <summary>
    ''' Frees the chosen upper appointment through LimpiarCita and removes its row, which brings the
    ''' grid closer to the empty state that Aceptar needs.
    ''' </summary>
    Private Sub btnLiberaOcupadar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiberarOcupada.Click
        If idCitaOcupada = -1 Then
            MessageBox.Show("No ha seleccionado ninguna cita del cuadro superior para liberar", "Liberar cita superior", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ngAgenda.LimpiarCita(idCitaOcupada)
        GVCitas.DeleteRow(filaSelO)
    End Sub

    ''' <summary>
    ''' Frees the chosen lower slot, then reloads the whole day from NEGAgendaMedico. The new table
    ''' gets the Seleccion column and the upper-list filtering again, and is then rebound to the
    ''' lower grid.
    ''' </summary>
    Private Sub btnLiberarLibre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiberarLibre.Click

        If idCitalibre = -1 Then
            MessageBox.Show("No ha seleccionado ninguna cita del cuadro inferior para liberar", "Liberar cita inferior", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ngAgenda.LimpiarCita(idCitalibre)

        dtCitasDia = ngAgenda.cargarCitas(idPersonal, Fecha)
        cargarCitasDia()

        GCCitasLibres.DataSource = dtCitasDia
    End Sub

    ''' <summary>
    ''' Adds an unchecked boolean Seleccion column and moves it to ordinal 0, which shifts every
    ''' original column one place to the right.
    ''' </summary>
    Private Sub cargarCitasOcupadas()
        Dim dc As DataColumn
        dc = New DataColumn("Seleccion", GetType(System.Boolean))
        dc.DefaultValue = False
        dtCitasOcupadas.Columns.Add(dc)
        dtCitasOcupadas.Columns("Seleccion").SetOrdinal(0)
    End Sub

    ''' <summary>
    ''' Applies the same column step to the day table, then removes the appointments that already
    ''' appear in the upper table.
    ''' </summary>
    Private Sub cargarCitasDia()
        Dim dc As DataColumn
        dc = New DataColumn("Seleccion", GetType(System.Boolean))
        dc.DefaultValue = False
        dtCitasDia.Columns.Add(dc)
        dtCitasDia.Columns("Seleccion").SetOrdinal(0)

        eliminarCitasGridDia()
    End Sub

    Private Sub eliminarCitasGridDia()
        Try

            For Each dr As DataRow In dtCitasOcupadas.Rows
                ' dr(1) is the upper table's column at index 1, which is its first original column
                ' because Seleccion was moved to ordinal 0 just before. The constructor must
                ' therefore call cargarCitasOcupadas before cargarCitasDia. Deleted upper rows and
                ' rows with no match in the day list are skipped.
                If dr.RowState = DataRowState.Deleted Then Continue For
                ' The filter takes the form idAgeCita=57, and only the first matching row is
                ' removed. An exception shows its message and stops the loop for the remaining
                ' rows.
                Dim filas() As DataRow = dtCitasDia.Select("idAgeCita=" + dr(1).ToString() + " ")
                If filas.Length > 0 Then dtCitasDia.Rows.Remove(filas(0))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "eliminarCitasGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
