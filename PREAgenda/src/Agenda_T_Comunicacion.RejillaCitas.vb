' Loads and displays the appointment grids of the agenda form for the agenda person held in
' IdPersonalAgenda, and reacts when the user moves focus, double-clicks a row or picks an entry in
' the relations button bar. CargarUsuariosConPermiso fills the "AgendasVisibles" group with the
' agendas the person may see. Choosing one sets IdUsuarioAgenda and IdPersonalAgenda, then reloads
' legends, calendar colours and both grids, and recolours them. Grid rows are coloured by the
' PerLeyenda row that matches their idTipCita and IdPersonalAgenda. A focus change stores
' fecInicioCita, fecFinCita and IdCitaActual for the appointment, and sets the toolbar buttons
' from its Propietario and Hecho flags.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports MonthCalendar
Imports CLPDateTimePicker.KryptonDateTimePicker
Imports CLPDateTimePicker
Imports System.Drawing
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Partial Public Class Agenda_T_Comunicacion
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region


#Region "Funciones"

    ' -----------------------------------------------------------------------------
    ' Utilidad: Leyendas personalizadas:
    ' Relaciona un personal y tipo de cita con las leyendas personalizadas del usuario actual
    ' Parámetros:
    '       - Un número de TipoCita
    '       - Un número de Personal
    ' Devuelve: numero de Id de leyenda creada para esa relación
    ' -----------------------------------------------------------------------------
    Private Function CrearLeyendaPersona(ByVal pidTipoCita As Integer, ByVal pidPersonal As Integer) As Integer
        ' New legend id, built as the current maximum IDPERLEYENDA plus one.
        Dim vid As Integer
        Try
            Dim dtLeyendas As New DataTable
            cadenaSQL = "SELECT MAX(IDPERLEYENDA) FROM PERLEYENDA"
            ' On an empty PERLEYENDA table MAX returns NULL, the conversion to Integer throws, and
            ' the Catch branch runs.
            vid = CType(NEGFichas.EjecutarSelect(cadenaSQL, Global.NEGGeneral.General.tipoAcceso.Consulta).Rows(0).Item(0), Integer)

            ' The template legend is looked up for IdPersonalAgenda, the agenda on screen, not for
            ' pidPersonal; its columns 2 to 5 are copied into the new row for pidPersonal.
            cadenaSQL = "SELECT * FROM PERLEYENDA WHERE  idTipCita= " & pidTipoCita & " and idPersonal=" & IdPersonalAgenda & ""
            dtLeyendas = NEGFichas.EjecutarSelect(cadenaSQL, Global.NEGGeneral.General.tipoAcceso.Consulta)
            ' Example: if the highest existing id is 41, the new legend gets 42.
            vid += 1
            ' Positional INSERT, so the values must follow PERLEYENDA's column order: id, person,
            ' three quoted text columns with single quotes doubled, then column 5 unquoted. If the
            ' template query returned no row, Rows(0) throws and the Catch branch runs.
            cadenaSQL = "INSERT INTO PERLEYENDA VALUES ( " & vid & ", " & " " & pidPersonal & ", " & " '" & dtLeyendas.Rows(0).Item(2).ToString.Replace("'", "''") & "', " & " '" & dtLeyendas.Rows(0).Item(3).ToString.Replace("'", "''") & "', " & " '" & dtLeyendas.Rows(0).Item(4).ToString.Replace("'", "''") & "', " & " " & dtLeyendas.Rows(0).Item(5) & " ) "
            NEGFichas.EjecutarSQL(cadenaSQL, Global.NEGGeneral.General.tipoAcceso.Consulta)
            Return vid

        Catch ex As Exception
            ' After an exception the function ends without a Return, so the caller receives 0, the
            ' default Integer.
            MessageBox.Show(ex.Message, "CrearLeyendaPersona", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ' -----------------------------------------------------------------------------
    ' Utilidad:  Boton relaciones group select (selecciona item)
    ' -----------------------------------------------------------------------------
    Private Sub BntRelaciones_SelectingGroup(ByVal sender As Object, ByVal e As Janus.Windows.ButtonBar.GroupCancelEventArgs) Handles BntRelaciones.SelectingGroup
        ' col is never assigned and keeps its default Color.Empty, so selecting the legend group
        ' sets the selected-item back colour to empty.
        Dim col As Color
        Try
            ' Groups without items are left alone.
            If e.Group.Items.Count > 0 Then
                Select Case e.Group.Key
                    Case "AgendasVisibles"
                        ' Items are keyed by the person id as text, matching the keys set in
                        ' CargarUsuariosConPermiso, so reopening the group re-highlights the
                        ' agenda now shown, in orange.
                        BntRelaciones.SelectedItem = BntRelaciones.Groups(e.Group.Key).Items(IdPersonalAgenda.ToString)
                        BntRelaciones.SelectedItemFormatStyle.BackColor = Color.Orange
                    Case "LeyendaPersonalizada"
                        BntRelaciones.SelectedItemFormatStyle.BackColor = col
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BntRelaciones_SelectingGroup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' -----------------------------------------------------------------------------
    ' Utilidad: Boton relaciones item select
    '          - Cargo relaciones para ese usuario
    '          - Cargo usuarios visibles
    '          - Cargo citas visibles
    ' -----------------------------------------------------------------------------
    Private Sub BntRelaciones_SelectingItem(ByVal sender As Object, ByVal e As Janus.Windows.ButtonBar.ItemCancelEventArgs) Handles BntRelaciones.SelectingItem
        Try
            Dim key As String
            ' Reads the group that is already selected, not the group that owns e.Item, to decide
            ' how to handle the click.
            If BntRelaciones.SelectedGroup.Items.Count > 0 Then
                key = BntRelaciones.SelectedGroup.Key
                Select Case key
                    Case "AgendasVisibles"
                        ' The item key is the idPersonalSeguridad loaded in
                        ' CargarUsuariosConPermiso, and both ids are set to it.
                        IdUsuarioAgenda = CInt(e.Item.Key)
                        IdPersonalAgenda = CInt(e.Item.Key)
                        ' Order matters: legends load first, then the calendar.
                        ' CargarCitasDiaActual rebinds both grids before ColoreaCitas builds
                        ' conditions from their rows.
                        CargarLeyendasUsuario()
                        ColorearCalendario()  'Colorear Citas en calendario
                        CargarCitasDiaActual()
                        ColoreaCitas(GVCitas)
                        ColoreaCitas(GVCitasAnt)
                    ' Picking an item in the legend group has no effect here.
                    Case "LeyendaPersonalizada"
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BntRelaciones_SelectingItem", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ' -----------------------------------------------------------------------------
    ' Utilidad: Cuando el foco cambia en el GridView guardo los datos de la 
    '           cita actual y actualizo colores, botones y relaciones
    ' -----------------------------------------------------------------------------
    Private Sub GVCitas_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GVCitas.FocusedRowChanged, GVCitasAnt.FocusedRowChanged
        'Evitar que foque en fila Group
        If e.FocusedRowHandle < 0 Then
            ' DevExpress gives negative handles to group rows and to the invalid row, and these
            ' carry no appointment values.
            Exit Sub
        End If

        Try
            ' The dates are kept as text. A NULL FecFin becomes an empty string.
            fecInicioCita = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRowCellValue(e.FocusedRowHandle, "FecInicio"), Object).ToString
            fecFinCita = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRowCellValue(e.FocusedRowHandle, "FecFin"), Object).ToString
            IdCitaActual = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRowCellValue(e.FocusedRowHandle, "idAgeDiario"), Integer)

            ' The values above have already been read, so this check only stops the styling and
            ' button updates.
            If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).RowCount = 0 Then
                Exit Sub
            End If

            Dim dtFila As New DataTable

            ' Expects one PerLeyenda row for the row's appointment type and the agenda person. If
            ' none exists, Rows(0) throws and a message is shown. The font size is the literal 8
            ' from the SQL.
            dtFila = NEGFichas.EjecutarSelect("SELECT ColorFondo, ColorLetra, 8 as TamañoFuente FROM   PerLeyenda WHERE  (idTipCita =" & CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRowCellValue(e.FocusedRowHandle, "idTipCita") & "  and idPersonal=" & IdPersonalAgenda & ")", Global.NEGGeneral.General.tipoAcceso.Consulta)
            ' CargarCitasDiaActual switches focused-row appearance off on every reload, so the
            ' highlight returns only once the user moves focus.
            CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).OptionsSelection.EnableAppearanceFocusedRow = True

            CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).PaintAppearance.SelectedRow.Font = New Font("Tahoma", CType(dtFila.Rows(0)("TamañoFuente").ToString, Single), FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            If Not dtFila.Rows(0)("ColorFondo").ToString = "" Then
                ' ColorFondo holds a signed ARGB integer. For example, -65536 is 0xFFFF0000, which
                ' is opaque red.
                CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).PaintAppearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CInt(dtFila.Rows(0)("ColorFondo").ToString))
                ' Vertical gradient from the legend colour down to white, the same look
                ' ColoreaCitas gives ordinary rows.
                CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).PaintAppearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
                CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).PaintAppearance.FocusedRow.BackColor2 = System.Drawing.Color.White

            End If
            ' Only appointments whose Propietario flag is set can be deleted or finished.
            If CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRowCellValue(e.FocusedRowHandle, "Propietario"), Boolean) Then
                TBtnEliminar.Enabled = True
                TBtnFinalizar.Enabled = True
            Else
                TBtnEliminar.Enabled = False
                TBtnFinalizar.Enabled = False
            End If

            ' The relation bars are reloaded for the focused appointment. Which extra bars load
            ' depends on the aplicacion value.
            CargarBntRelaciones("Personal")
            CargarBntRelaciones("Proveedores")
            Select Case aplicacion.ToUpper
                Case "ERPCODE"
                    CargarBntRelaciones("Clientes")
                    CargarBntRelaciones("Proyectos")
                Case "NOVAGOLD"
                    CargarBntRelaciones("Residentes")
            End Select

            ' The Hecho button toggles its caption for completed appointments, and the width is
            ' changed to fit the longer "Rehacer" text.
            If CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRowCellValue(e.FocusedRowHandle, "Hecho"), Boolean) Then
                TBtnHecho.Text = "Rehacer"
                TBtnHecho.Width = 65
            Else
                TBtnHecho.Text = "Hecho"
                TBtnHecho.Width = 57
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, "GVCitas_FocusedRowChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ' -----------------------------------------------------------------------------
    ' Utilidad: doble click abre cita
    ' -----------------------------------------------------------------------------
    Private Sub GVCitas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GVCitas.DoubleClick, GVCitasAnt.DoubleClick
        ' The Name is read late-bound through Object. EditarCita gets True only for the lower
        ' grid, GVCitasAnt.
        If CType(sender, Object).name.ToString.ToUpper = "GVCITAS" Then
            Me.EditarCita(False)
        ElseIf CType(sender, Object).name.ToString.ToUpper = "GVCITASANT" Then
            Me.EditarCita(True)
        End If


    End Sub
    'Colorea las citas
    Private Sub ColoreaCitas(ByVal pGv As DevExpress.XtraGrid.Views.Grid.GridView)
        ' One PerLeyenda query runs per visible row. Any missing legend or empty ColorLetra
        ' throws, and the remaining rows get no condition.
        Try
            Dim dtFila As New DataTable
            ' Existing conditions are cleared first, so repeated calls after a reload do not stack
            ' old ones.
            pGv.FormatConditions.Clear()
            ' With no rows the loop does not run and the grid is left with no conditions.
            For a As Integer = 0 To pGv.RowCount - 1
                dtFila = NEGFichas.EjecutarSelect("SELECT ColorFondo, ColorLetra, 8 as TamañoFuente FROM   PerLeyenda WHERE  (idTipCita =" & pGv.GetRowCellValue(a, "idTipCita") & " and idPersonal=" & IdPersonalAgenda & ")", Global.NEGGeneral.General.tipoAcceso.Consulta)
                Dim styleFormatCondition As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
                ' Each condition matches on the idTipCita and Hecho values and is applied to the whole row,
                ' so one condition colours every row of that type and state. Conditions are only added here.
                pGv.FormatConditions.Add(styleFormatCondition)
                styleFormatCondition.Column = pGv.Columns("idTipCita")
                styleFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
                styleFormatCondition.Value1 = pGv.GetRowCellValue(a, "idTipCita")
                ' Example: idTipCita 3 and a completed row give "[idTipCita] = 3 AND [Hecho] =
                ' True". Done and pending rows of one type therefore get separate conditions.
                styleFormatCondition.Expression = "[idTipCita] = " & pGv.GetRowCellValue(a, "idTipCita").ToString & " AND [Hecho] = " & CBool(pGv.GetRowCellValue(a, "Hecho")).ToString
                ' Regular weight here, while the focused row is drawn bold by
                ' GVCitas_FocusedRowChanged.
                styleFormatCondition.Appearance.Font = New Font("Tahoma", CType(dtFila.Rows(0)("TamañoFuente").ToString, Single), FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                styleFormatCondition.Appearance.ForeColor = System.Drawing.Color.FromArgb(CInt(dtFila.Rows(0)("ColorLetra").ToString))
                If Not dtFila.Rows(0)("ColorFondo").ToString = "" Then
                    styleFormatCondition.Appearance.BackColor = System.Drawing.Color.FromArgb(CInt(dtFila.Rows(0)("ColorFondo").ToString))

                End If
                If Not dtFila.Rows(0)("ColorFondo").ToString = "" Then
                    styleFormatCondition.Appearance.BackColor2 = System.Drawing.Color.White
                End If
                ' For completed rows the gradient fades to light grey and the text turns grey,
                ' replacing the legend's letter colour.
                If CBool(pGv.GetRowCellValue(a, "Hecho")) Then 'colorear cita si la cita está hecha
                    styleFormatCondition.Appearance.BackColor2 = System.Drawing.Color.LightGray
                    styleFormatCondition.Appearance.ForeColor = System.Drawing.Color.Gray
                End If
                styleFormatCondition.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
                styleFormatCondition.ApplyToRow = True
            Next
        Catch ex As Exception

            MessageBox.Show(ex.Message, "GVCitas_RowCountChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ' -----------------------------------------------------------------------------
    ' Utilidad: Carga los usuarios sobre los cuales el usuario tiene permiso 
    ' -----------------------------------------------------------------------------
    Private Sub CargarUsuariosConPermiso()
        ' PerAgeSeg maps the agenda person to the staff whose agendas they may see. ISNULL turns
        ' missing name parts into empty strings, so a name with no surnames is the first name plus
        ' two spaces.
        Try

            Dim i As Integer
            DtUsuarios = NEGFichas.EjecutarSelect("SELECT  PerAgeSeg.idPerAgeSeg, PerAgeSeg.idPersonalSeguridad, ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '')" & _
                                                  " AS NOMBRE" & _
                                                  " FROM    PerAgeSeg INNER JOIN Personal ON PerAgeSeg.idPersonalSeguridad = Personal.idPersonal" & _
                                                  " WHERE   (PerAgeSeg.idPersonal = " & IdPersonalAgenda & ")", _
                                                  Global.NEGGeneral.General.tipoAcceso.Consulta)
            If DtUsuarios.Rows.Count > 0 Then
                For i = 0 To DtUsuarios.Rows.Count - 1
                    Dim ButtonBarItem As New Janus.Windows.ButtonBar.ButtonBarItem
                    ' The key is idPersonalSeguridad, which the SelectingItem handler turns into
                    ' IdUsuarioAgenda and IdPersonalAgenda.
                    ButtonBarItem.Key = DtUsuarios.Rows(i)(1).ToString
                    ButtonBarItem.Text = CStr(DtUsuarios.Rows(i)(2))
                    ButtonBarItem.Visible = True
                    ButtonBarItem.ToolTipText = CStr(DtUsuarios.Rows(i)(2))
                    BntRelaciones.Groups("AgendasVisibles").Items.Add(ButtonBarItem)

                Next
                BntRelaciones.SelectedGroup = BntRelaciones.Groups("AgendasVisibles")
                ' The first permitted agenda starts selected.
                BntRelaciones.SelectedItem = BntRelaciones.Groups("AgendasVisibles").Items(0)
            Else
                MessageBox.Show("El usuario actual no tiene permiso para ver ninguna agenda", "Agenda", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Legends are loaded whether or not any agenda was found.
            CargarLeyendasUsuario()
        Catch ex As Exception

            MessageBox.Show(ex.Message, "CargarUsuariosConPermiso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ' -----------------------------------------------------------------------------
    ' Utilidad: Carga  citas que inician y finalizan y citas que que inician antes del dia actual
    ' -----------------------------------------------------------------------------
    Private Sub CargarCitasDiaActual()
        ' The first query unions four cases. All need an appointment linked to IdPersonalAgenda
        ' that started on or before DiaActual, and either has no FecFin or ends on or after it.
        ' Each pair is split by DiasAntelacion being zero or not. Example: start two days before,
        ' end one day after, is included. UNION removes duplicate rows.
        Dim dtCitasHoy As New DataTable
        Try
            ' Quotes are doubled because DiaActual is placed inside SQL string literals.
            Dim vDia As String = Replace(DiaActual, "'", "''")

            dtCitasHoy = NEGFichas.EjecutarSelect(" SELECT  * " & _
                                              " FROM   AgeDiario " & _
                                              " INNER JOIN        RLAgePer ON AgeDiario.idAgeDiario = RLAgePer.idAgeDiario " & _
                                              " WHERE   ((AgeDiario.FecInicio <='" & vDia & "') AND (AgeDiario.FecFin IS NULL )) " & _
                                              "             AND (RLAgePer.idPersonal = " & IdPersonalAgenda & ") AND (DiasAntelacion=0) UNION " & _
                                              " SELECT  * " & _
                                              " FROM   AgeDiario " & _
                                              " INNER JOIN        RLAgePer ON AgeDiario.idAgeDiario = RLAgePer.idAgeDiario " & _
                                              " WHERE  ((AgeDiario.FecInicio <= '" & vDia & "') AND (AgeDiario.FecFin>='" & vDia & "' )) " & _
                                              "            AND (RLAgePer.idPersonal = " & IdPersonalAgenda & ") AND (DiasAntelacion=0) " & _
                                              " UNION " & _
                                              " SELECT  *" & _
                                              " FROM   AgeDiario " & _
                                              " INNER JOIN        RLAgePer ON AgeDiario.idAgeDiario = RLAgePer.idAgeDiario " & _
                                              " WHERE  ((AgeDiario.FecInicio <= '" & vDia & "') AND (AgeDiario.FecFin>='" & vDia & "' )) " & _
                                              "  AND (RLAgePer.idPersonal = " & IdPersonalAgenda & ") AND (DiasAntelacion<>0) " & _
                                              " UNION " & _
                                              " SELECT  * " & _
                                              " FROM  AgeDiario " & _
                                              " INNER JOIN        RLAgePer ON AgeDiario.idAgeDiario = RLAgePer.idAgeDiario " & _
                                              " WHERE  ((AgeDiario.FecInicio <= '" & vDia & "') AND (AgeDiario.FecFin IS NULL )) " & _
                                              "        AND (RLAgePer.idPersonal = " & IdPersonalAgenda & ") AND (DiasAntelacion<>0) ", _
                                              Global.NEGGeneral.General.tipoAcceso.Consulta)

            'citas antes del dia de hoy
            dtGridCitasAnt = NEGFichas.EjecutarSelect(" SELECT  * " & _
                                              " FROM  AgeDiario " & _
                                              " INNER JOIN        RLAgePer ON AgeDiario.idAgeDiario = RLAgePer.idAgeDiario " & _
                                              " WHERE  ((AgeDiario.FecInicio <= DateAdd(Day, DiasAntelacion, '" & vDia & "')) AND (AgeDiario.FecInicio IS NULL ) AND (AgeDiario.FecInicio <> '" & vDia & "' )  ) " & _
                                              "        AND (RLAgePer.idPersonal = " & IdPersonalAgenda & ") AND (DiasAntelacion<>0) UNION " & _
                                              " SELECT * " & _
                                              " FROM  AgeDiario " & _
                                              " INNER JOIN        RLAgePer ON AgeDiario.idAgeDiario = RLAgePer.idAgeDiario " & _
                                              " WHERE  ((AgeDiario.FecInicio <= DateAdd(Day, DiasAntelacion, '" & vDia & "'))AND (AgeDiario.FecInicio>='" & vDia & "' ) AND (AgeDiario.FecInicio <> '" & vDia & "' )  ) " & _
                                              "          AND (RLAgePer.idPersonal = " & IdPersonalAgenda & ")AND (DiasAntelacion<>0)", Global.NEGGeneral.General.tipoAcceso.Consulta)


            ' The lower grid lists appointments with nonzero DiasAntelacion starting after
            ' DiaActual but no later than DiasAntelacion days on. Example: day 10 with
            ' DiasAntelacion 3 shows one starting on day 12. When it is empty, its panel is
            ' collapsed.
            If dtGridCitasAnt.Rows.Count > 0 Then
                SplitContainer3.Panel2Collapsed = False
            Else
                SplitContainer3.Panel2Collapsed = True
            End If

            GCCitas.DataSource = dtCitasHoy

            GVCitas.OptionsView.ShowHorzLines = False
            GVCitas.OptionsView.ShowVertLines = False
            GVCitas.OptionsView.ShowIndicator = False
            GVCitasAnt.OptionsView.ShowIndicator = False
            GVCitasAnt.RowHeight = 22

            GVCitas.RowHeight = 22
            ' Focus highlighting is switched off after each reload. GVCitas_FocusedRowChanged
            ' turns it back on.
            GVCitas.OptionsSelection.EnableAppearanceFocusedRow = False
            GCCitasAnt.DataSource = dtGridCitasAnt

            ' GV citas vencidas
            GVCitasAnt.Columns("idAgeDiario").Visible = False
            ' idAgeDiario1 is the second idAgeDiario column that SELECT * over the RLAgePer join
            ' yields. If any named column is absent, Columns returns Nothing, and the rest of the
            ' setup is skipped through the Catch branch.
            GVCitasAnt.Columns("idAgeDiario1").Visible = False
            GVCitasAnt.Columns("idPerLeyenda").Visible = False
            GVCitasAnt.Columns("Fecha").Visible = False

            GVCitasAnt.Columns("idClasificacionAgeDiario").Visible = False
            GVCitasAnt.Columns("idTipEstadoDia").Visible = False
            GVCitasAnt.Columns("idrlAgePer").Visible = False
            GVCitasAnt.Columns("idPersonal").Visible = False
            GVCitasAnt.Columns("Propietario").Visible = False
            GVCitasAnt.Columns("Leido").Visible = False
            GVCitasAnt.Columns("Confirmado").Visible = False
            GVCitasAnt.Columns("idTablaRel").Visible = False
            GVCitasAnt.Columns("NomTablaRel").Visible = False
            GVCitasAnt.Columns("NomFormulario").Visible = False
            GVCitasAnt.Columns("idTipCita").Visible = False
            GVCitasAnt.Columns("Confirmado").Visible = False
            GVCitasAnt.Columns("DiasAntelacion").Visible = False

            GVCitasAnt.OptionsView.ShowHorzLines = False
            GVCitasAnt.OptionsView.ShowVertLines = False
            GVCitasAnt.OptionsSelection.EnableAppearanceFocusedRow = False


            'GV citas del dia actual
            GVCitas.Columns("idAgeDiario").Visible = False
            ' Same hidden set as the lower grid, since both come from the same AgeDiario and
            ' RLAgePer columns.
            GVCitas.Columns("idAgeDiario1").Visible = False
            GVCitas.Columns("idPerLeyenda").Visible = False
            GVCitas.Columns("Fecha").Visible = False

            GVCitas.Columns("idClasificacionAgeDiario").Visible = False
            GVCitas.Columns("idTipEstadoDia").Visible = False
            GVCitas.Columns("idrlAgePer").Visible = False
            GVCitas.Columns("idPersonal").Visible = False
            GVCitas.Columns("Propietario").Visible = False
            GVCitas.Columns("Leido").Visible = False
            GVCitas.Columns("Confirmado").Visible = False
            GVCitas.Columns("idTablaRel").Visible = False
            GVCitas.Columns("NomTablaRel").Visible = False
            GVCitas.Columns("NomFormulario").Visible = False
            GVCitas.Columns("idTipCita").Visible = False
            GVCitas.Columns("Confirmado").Visible = False
            GVCitas.Columns("DiasAntelacion").Visible = False

            GVCitas.OptionsView.ColumnAutoWidth = True
            GVCitasAnt.OptionsView.ColumnAutoWidth = True

            GVCitasAnt.Columns("idTipCita").Visible = False 'Tipo de cita

            ' The relation bars are refreshed after a reload, as on a focus change.
            CargarBntRelaciones("Personal") 'Relaciona cita actual con personal
            CargarBntRelaciones("Proveedores") 'Relaciona cita actual con provedor

            Select Case aplicacion.ToUpper 'Relaciona cita actual con cliente, proyecto, residente
                Case "ERPCODE"
                    CargarBntRelaciones("Clientes") 'Relaciona cita actual con cliente
                    CargarBntRelaciones("Proyectos") 'Relaciona cita actual con proyectos
                Case "NOVAGOLD"
                    CargarBntRelaciones("Residentes") 'Relaciona cita actual con residentes
            End Select

            ' DTCitas is the same table object bound to GCCitas, not a copy.
            Me.DTCitas = dtCitasHoy 'Tabla con las citas del dia

            'colorea el calendario
            ColorearCalendario()

            'Organiza el orden de las columnas
            GVCitas.Columns("Asunto").AbsoluteIndex = 0
            ' The indexes are set in order 0, 1, 2, so Asunto, Ubicacion and Descripcion end up as
            ' the first three columns in that order.
            GVCitas.Columns("Ubicacion").AbsoluteIndex = 1
            GVCitas.Columns("Descripcion").AbsoluteIndex = 2

            GVCitasAnt.Columns("Asunto").AbsoluteIndex = 0
            GVCitasAnt.Columns("Ubicacion").AbsoluteIndex = 1
            GVCitasAnt.Columns("Descripcion").AbsoluteIndex = 2

        Catch ex As Exception

            MessageBox.Show(ex.Message, "CargarCitasDiaActual", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
