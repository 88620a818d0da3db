' Implements the appointment toolbar of an agenda form, the side button bar that lists what an
' appointment is related to, the month calendar marks and a timer that reloads the day. Button
' handlers act on the shared IdCitaActual (the focused appointment) and IdPersonalAgenda (whose
' agenda is shown). Most handlers write through NEGFichas or the Conexion field and then call
' CargarCitasDiaActual and ColoreaCitas so the grids match the database. Copy and cut only store
' idCitaCopiar and the cortar flag, so Pegar must come after one of them. Queries on Conexion add
' their named parameters right before each call.
Imports NEGGeneral
Imports Janus.Windows.ButtonBar
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms

Partial Public Class Agenda_T_Comunicacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the pending cut appointment to the current day by writing DiaActual into its Fecha
    ''' column. Doubling apostrophes lets the day text sit inside the quoted SQL literal. Both grids
    ''' are then reloaded and recoloured so the moved entry leaves its old day and appears on the
    ''' new one.
    ''' </summary>
    Private Sub CortarCita()
        Try
            NEGFichas.EjecutarSQL(" UPDATE AGEDIARIO SET Fecha= '" & Replace(DiaActual, "'", "''") & " ' WHERE IDAGEDIARIO=" & idCitaCopiar & " ", General.tipoAcceso.IUD)
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColoreaCitas(GVCitasAnt)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "CortarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Passing False opens the focused appointment from today's list (DTCitas), not from the
    ''' advance list.
    ''' </summary>
    Private Sub TBtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        EditarCita(False)
    End Sub
    Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        Try
            ' The row count is checked before asking, so an empty grid never shows the question.
            ' Nothing is deleted unless the user answers Yes.
            If GVCitas.RowCount > 0 AndAlso MessageBox.Show("Se va a eliminar la cita, ¿ desea continuar ?", "Eliminar cita", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                EliminarCita(IdCitaActual)
            End If
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TBtnEliminar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        ' The new appointment starts on the first date selected in the calendar, passed as a short
        ' date string.
        Dim AgendaCreaDS As New Agenda_F_Comunicacion(Calendario.SelectedDates(0).ToShortDateString(), IdPersonalAgenda, aplicacion)
        Try
            AgendaCreaDS.Nuevo = True
            AgendaCreaDS.WindowState = FormWindowState.Normal
            AgendaCreaDS.StartPosition = FormStartPosition.CenterScreen
            ' Groups are hidden according to the application before the dialog is shown, so the
            ' editor matches the groups built in cargarGruposButtonBar.
            AgendaCreaDS.ocultarGrupos(aplicacion)
            AgendaCreaDS.ShowDialog()
            ' ShowDialog blocks until the editor closes, so the reload picks up whatever was saved
            ' there.
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColoreaCitas(GVCitasAnt)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TBtnNuevo_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Copy only records which appointment to paste. Nothing is written until Pegar, and the same
    ''' id can be pasted again and again.
    ''' </summary>
    Private Sub TBtnCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCopiar.Click
        Try
            idCitaCopiar = IdCitaActual
            cortar = False
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TBtnCopiar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Like copy, but cortar=True makes the next paste move the appointment instead of duplicating
    ''' it.
    ''' </summary>
    Private Sub TBtnCortar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCortar.Click
        Try
            idCitaCopiar = IdCitaActual
            cortar = True
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TBtnCortar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub TBtnPegar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnPegar.Click
        Try
            PegarCita()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TBtnPegar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' FinalizarCita has no handler of its own, so any failure in it is shown here.
    ''' </summary>
    Private Sub TBtnFinalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnFinalizar.Click
        Try
            FinalizarCita()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TBtnPegar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub TBtnConfirmar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnConfirmar.Click
        Try
            ' Sets both flags at once, so a confirmed entry also counts as read.
            ' CargarBntRelaciones colours by Confirmado first, which puts this person in light sky
            ' blue.
            cadenaSQL = "UPDATE RLAgePer SET Confirmado=1, Leido=1 WHERE IDAGEDIARIO=" & IdCitaActual & " AND idPersonal=" & IdPersonalAgenda & ""
            NEGFichas.EjecutarSQL(cadenaSQL, General.tipoAcceso.IUD)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TBtnConfirmar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the current day as the end date of the focused appointment. It has no Try, so errors
    ''' reach the caller's handler.
    ''' </summary>
    Private Sub FinalizarCita()
        'Finalizamos la cita
        cadenaSQL = "UPDATE AGEDIARIO SET FECFIN='" & Replace(DiaActual, "'", "''") & "' WHERE IDAGEDIARIO=" & IdCitaActual & ""
        NEGFichas.EjecutarSQL(cadenaSQL, General.tipoAcceso.IUD)
    End Sub
    ''' <summary>
    ''' Opens the legend editor for this agenda's person as a modal dialog.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Try
            Dim formLeyenda As New PerLeyenda(IdPersonalAgenda)
            formLeyenda.ShowDialog()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "KryptonButton1_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub TBtnLeido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnLeido.Click
        Try
            ' Marks only this agenda person's link to the appointment as read. Confirmado is left
            ' as it is, so a confirmed entry stays blue.
            cadenaSQL = "UPDATE RLAgePer SET Leido=1 WHERE IDAGEDIARIO=" & IdCitaActual & " AND idPersonal=" & IdPersonalAgenda & ""
            NEGFichas.EjecutarSQL(cadenaSQL, General.tipoAcceso.IUD)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TBtnLeido_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The menu text is derived from the colour CargarBntRelaciones gave the item. For example,
    ''' Confirmado=0 and Leido=1 gave LightGreen, so the menu reads "Leido".
    ''' </summary>
    Private Sub BntRelaciones_ItemClick(ByVal sender As System.Object, ByVal e As Janus.Windows.ButtonBar.ItemEventArgs) Handles BntRelaciones.ItemClick
        Try
            ' Only items in the personal group carry status colours. Items from other groups open
            ' no menu.
            If e.Item.Group.Text.ToUpper = "PERSONAL" Then
                ' Any colour other than these three shows nothing.
                Select Case e.Item.FormatStyle.BackColor
                    Case Drawing.Color.LightSkyBlue
                        ContextMenu.Items(0).Text = "Confirmado"
                        ContextMenu.Visible = True
                        ' The menu opens at the mouse's screen position, next to the clicked item.
                        ContextMenu.Show(System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y)

                    Case Drawing.Color.LightGreen
                        ContextMenu.Items(0).Text = "Leido"
                        ContextMenu.Visible = True
                        ContextMenu.Show(System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y)

                    Case Drawing.Color.LightSalmon
                        ContextMenu.Items(0).Text = "Sin leer"
                        ContextMenu.Visible = True
                        ContextMenu.Show(System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y)
                End Select
            End If
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "BntRelaciones_ItemClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The button's caption is the toggle state. "Hecho" sets Hecho=1 and relabels the button
    ''' "Rehacer", and any other caption sets Hecho=0 and restores "Hecho".
    ''' </summary>
    Private Sub TBtnHecho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnHecho.Click
        Try
            ' The upper-case comparison makes the check ignore the caption's letter case.
            If TBtnHecho.Text.ToUpper = "HECHO" Then
                cadenaSQL = "UPDATE RLAgePer SET Hecho=1 WHERE IDAGEDIARIO=" & IdCitaActual & " AND idPersonal=" & IdPersonalAgenda & ""
                NEGFichas.EjecutarSQL(cadenaSQL, General.tipoAcceso.IUD)
                CargarCitasDiaActual()
                ColoreaCitas(GVCitas)
                TBtnHecho.Text = "Rehacer"
                ' The width follows the caption: 65 fits "Rehacer" and 57 fits "Hecho".
                TBtnHecho.Width = 65
            Else
                cadenaSQL = "UPDATE RLAgePer SET Hecho=0 WHERE IDAGEDIARIO=" & IdCitaActual & " AND idPersonal=" & IdPersonalAgenda & ""
                NEGFichas.EjecutarSQL(cadenaSQL, General.tipoAcceso.IUD)
                CargarCitasDiaActual()
                ColoreaCitas(GVCitas)
                TBtnHecho.Text = "Hecho"
                TBtnHecho.Width = 57
            End If
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "TBtnHecho_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Counts rows before the reload so new arrivals can be measured. Both counts subtract 1, so
    ''' the offsets cancel: 5 rows before and 7 after gives "Tiene 2 citas nuevas". The notice fires
    ''' only when the count grows. The reload focuses the first rows, so the entry the user had
    ''' chosen, in either list, is focused again and stays the current one.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer.Tick
        Dim cantidadFilas As Integer = GVCitas.RowCount - 1
        ' The focused id is saved before the reload, because the reload moves the focus to the
        ' first rows.
        Dim idCitaElegida As Integer = IdCitaActual
        CargarCitasDiaActual()
        For Each vista As GridView In {GVCitas, GVCitasAnt}
            For fila As Integer = 0 To vista.RowCount - 1
                ' Rows are matched by their idAgeDiario value, not by position, since new rows can
                ' shift the old ones.
                If CInt(vista.GetRowCellValue(fila, "idAgeDiario")) = idCitaElegida Then vista.FocusedRowHandle = fila : IdCitaActual = idCitaElegida
            Next
        Next
        ' Only the day grid GVCitas is counted, so new entries in the advance list raise no
        ' notice.
        If GVCitas.RowCount - 1 > cantidadFilas Then
            ' The tray icon is made visible only for the balloon. BalloonTipClosed hides it again.
            NotifyIcon.Visible = True
            NotifyIcon.Icon = Me.Icon
            NotifyIcon.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon.BalloonTipText = "Tiene " & (GVCitas.RowCount - 1 - cantidadFilas) & " citas nuevas"
            NotifyIcon.BalloonTipTitle = "Agenda"
            ' The balloon is asked to stay 6000 milliseconds.
            NotifyIcon.ShowBalloonTip(6000)
        End If
    End Sub

    ''' <summary>
    ''' Hides the tray icon once the balloon closes, so the icon is shown only while a notice is up.
    ''' </summary>
    Private Sub NotifyIcon_BalloonTipClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon.BalloonTipClosed
        NotifyIcon.Visible = False
    End Sub
    ''' <summary>
    ''' Adds the relation groups this application uses to the button bar. Each group's Key is the
    ''' name CargarBntRelaciones looks up. For any other application value, no group is added.
    ''' </summary>
    Private Sub cargarGruposButtonBar()
        Try
            Select Case aplicacion.ToUpper
                Case "ERPCODE"
                    BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)
                    BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)
                    BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)

                    ' The indices 3 to 5 reach the three groups just added only when the bar holds
                    ' exactly three groups before this call.
                    BntRelaciones.Groups(3).Key = "Clientes"
                    BntRelaciones.Groups(3).Text = "Clientes"

                    BntRelaciones.Groups(4).Key = "Proyectos"
                    BntRelaciones.Groups(4).Text = "Proyectos"

                    BntRelaciones.Groups(5).Key = "Proveedores"
                    BntRelaciones.Groups(5).Text = "Proveedores"

                    ' All added groups get the same look: bold Tahoma header, regular Tahoma
                    ' items, left-aligned text and large icons.
                    For i As Integer = 3 To 5
                        With BntRelaciones.Groups(i)
                            .FormatStyle.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                            .ItemsFormatStyle.Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                            .TextAlignment = Alignment.Near
                            .View = ButtonBarView.LargeIcons
                        End With
                    Next
                ' This application gets Residentes and Proveedores but no Clientes or Proyectos.
                ' Lookups of those two keys find no group, and CargarBntRelaciones then skips
                ' them.
                Case "NOVAGOLD"
                    BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)
                    BntRelaciones.Groups(3).Key = "Residentes"
                    BntRelaciones.Groups(3).Text = "Residentes"

                    BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)

                    BntRelaciones.Groups(4).Key = "Proveedores"
                    BntRelaciones.Groups(4).Text = "Proveedores"

                    For i As Integer = 3 To 4
                        With BntRelaciones.Groups(i)
                            .FormatStyle.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                            .ItemsFormatStyle.Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                            .TextAlignment = Alignment.Near
                            .View = ButtonBarView.LargeIcons
                        End With
                    Next
            End Select
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "cargarGruposButtonBar", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Citas"

    ''' <summary>
    ''' One connection object shared by every parameterised query in this region.
    ''' </summary>
    Dim Conexion As New DATConSQLServer.ConexionSQLSERVER

    ' -----------------------------------------------------------------------------
    ' Utilidad: Marca en el calendario los días del mes visible en que empieza una
    '           cita de la agenda actual, con el aspecto de DateItem1
    ' -----------------------------------------------------------------------------
    Private Sub ColorearCalendario()
        ' Marks days with the look of DateItem1, so changing that designer item restyles every
        ' mark.
        Dim dt As New DataTable
        Try
            ' Old marks are cleared first, so marks from a month shown earlier do not remain.
            Calendario.Dates.Clear()
            Conexion.AgregarParametro("idPersonal", IdPersonalAgenda)
            ' Month and year come from the month the calendar is showing, not from the selected
            ' day. Browsing to another month needs another call.
            Conexion.AgregarParametro("Mes", Calendario.ActiveMonth.Month)
            Conexion.AgregarParametro("Anio", Calendario.ActiveMonth.Year)
            dt = Conexion.CargarDataTable("SELECT DISTINCT AgeDiario.FecInicio FROM AgeDiario INNER JOIN RLAgePer ON AgeDiario.idAgeDiario = RLAgePer.idAgeDiario " & _
                                          " WHERE (RLAgePer.idPersonal = @idPersonal) AND (MONTH(AgeDiario.FecInicio) = @Mes) AND (YEAR(AgeDiario.FecInicio) = @Anio)", _
                                          DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SQL, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim Diaxx As New Pabo.Calendar.DateItem
                Diaxx.BackColor1 = DateItem1.BackColor1
                Diaxx.BackColor2 = DateItem1.BackColor2
                Diaxx.DateColor = DateItem1.DateColor
                Diaxx.GradientMode = DateItem1.GradientMode
                ' Only the date part is kept. Two start times on the same day therefore mark the
                ' same calendar day.
                Diaxx.Date = CDate(dt.Rows(i).Item(0)).Date
                Calendario.Dates.Add(Diaxx)
            Next
            ' Forces a redraw so the new marks show at once.
            CType(Me.Calendario, Control).Refresh()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "ColorearCalendario", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' -----------------------------------------------------------------------------
    ' Utilidad: Leyendas de la agenda actual en el grupo LeyendaPersonalizada; la
    '           clave de cada botón es el idTipCita (doble click recategoriza)
    ' -----------------------------------------------------------------------------
    Private Sub CargarLeyendasUsuario()
        ' Loads this agenda person's legends into the LeyendaPersonalizada group, rebuilding it
        ' from scratch on each call.
        Try
            Conexion.AgregarParametro("idPersonal", IdPersonalAgenda)
            ' The IN subquery keeps only legends whose idTipCita still exists in TipCita. The
            ' table is kept in DtLeyendas for use elsewhere in the class.
            DtLeyendas = Conexion.CargarDataTable("SELECT * FROM PerLeyenda WHERE idPersonal = @idPersonal AND idTipCita IN (SELECT idTipCita FROM TipCita)", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SQL, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            BntRelaciones.Groups("LeyendaPersonalizada").Items.Clear()

            For i As Integer = 0 To DtLeyendas.Rows.Count - 1
                Dim BntElemento As New Janus.Windows.ButtonBar.ButtonBarItem
                ' The item key holds the appointment type id as text, so a click can tell which
                ' type the legend stands for.
                BntElemento.Key = DtLeyendas.Rows(i)("idTipCita").ToString
                BntElemento.Text = DtLeyendas.Rows(i)("NomLeyenda").ToString
                ' Background and text colours are stored as integer ARGB values and turned back
                ' into colours with Color.FromArgb. The background fades vertically to white.
                BntElemento.FormatStyle.BackColor = Color.FromArgb(CInt(DtLeyendas.Rows(i)("ColorFondo")))
                BntElemento.FormatStyle.BackColorGradient = Color.White
                BntElemento.FormatStyle.BackgroundGradientMode = Janus.Windows.ButtonBar.BackgroundGradientMode.Vertical
                BntElemento.FormatStyle.ForeColor = Color.FromArgb(CInt(DtLeyendas.Rows(i)("ColorLetra")))
                BntElemento.Visible = True
                BntElemento.ToolTipText = DtLeyendas.Rows(i)("NomLeyenda").ToString
                BntRelaciones.Groups("LeyendaPersonalizada").Items.Add(BntElemento)
            Next
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "CargarLeyendasUsuario", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' -----------------------------------------------------------------------------
    ' Utilidad: Llena el grupo NombreRelacion con lo relacionado con la cita actual;
    '           el personal lleva el color de su estado (confirmado, leido, sin leer).
    '           Un grupo que la aplicación no tiene no se llena.
    ' -----------------------------------------------------------------------------
    Private Sub CargarBntRelaciones(ByVal NombreRelacion As String)
        ' Rebuilds one relation group for the focused appointment. The first column of each query
        ' is the item key and the second is the shown text.
        Dim cadena As String = ""
        Try
            ' Returns early when this application has no such group, before any query runs.
            If BntRelaciones.Groups(NombreRelacion) Is Nothing Then Exit Sub

            Select Case NombreRelacion
                Case "Personal"
                    ' The name is joined from three parts with ISNULL, so a missing surname gives
                    ' extra spaces instead of a null name.
                    cadena = " SELECT   Personal.idPersonal, " & _
                             "          ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '') AS NOMBRE, " & _
                             "          Leido, Confirmado " & _
                             " FROM     Personal INNER JOIN RLAgePer ON Personal.idPersonal = RLAgePer.idPersonal " & _
                             " WHERE    (RLAgePer.idAgeDiario = @idAgeDiario)"
                Case "Clientes"
                    cadena = " SELECT Cliente.idCliente, Cliente.Nombre FROM RLAgeCli INNER JOIN Cliente ON RLAgeCli.idCliente = Cliente.idCliente WHERE (RLAgeCli.idAgeDiario = @idAgeDiario)"
                Case "Proveedores"
                    cadena = " SELECT Proveedor.idProveedor, Proveedor.Nombre FROM RLAgePro INNER JOIN Proveedor ON RLAgePro.idProveedor = Proveedor.idProveedor WHERE (RLAgePro.idAgeDiario = @idAgeDiario)"
                Case "Proyectos"
                    cadena = " SELECT PryGestion.idPryGestion, PryGestion.Nombre FROM RLAgePry INNER JOIN PryGestion ON RLAgePry.idPryGestion = PryGestion.idPryGestion WHERE (RLAgePry.idAgeDiario = @idAgeDiario)"
                Case "Residentes"
                    cadena = " SELECT Residente.idResidente, ISNULL(Residente.Nombre, '') + ' ' + ISNULL(Residente.Apellido1, '') + ' ' + ISNULL(Residente.Apellido2, '') AS NOMBRE " & _
                             " FROM Residente INNER JOIN RLAgeRes ON Residente.idResidente = RLAgeRes.idResidente WHERE (RLAgeRes.idAgeDiario = @idAgeDiario)"
            End Select

            ' Old items are removed before reloading, so switching appointments does not mix
            ' lists.
            BntRelaciones.Groups(NombreRelacion).Items.Clear()
            ' Every query filters on the focused appointment through the same @idAgeDiario
            ' parameter.
            Conexion.AgregarParametro("idAgeDiario", IdCitaActual)
            Dim dtRelacion As DataTable = Conexion.CargarDataTable(cadena, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SQL, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)

            For i As Integer = 0 To dtRelacion.Rows.Count - 1
                Dim BStnElemento As New Janus.Windows.ButtonBar.ButtonBarItem
                BStnElemento.Key = dtRelacion.Rows(i).Item(0).ToString
                BStnElemento.Text = dtRelacion.Rows(i).Item(1).ToString
                BStnElemento.Visible = True
                BStnElemento.ToolTipText = dtRelacion.Rows(i).Item(1).ToString
                ' Only personal rows get a status colour. Confirmado takes precedence over Leido,
                ' and Leido over unread. For example, Confirmado=1 and Leido=0 still gives light
                ' sky blue. BntRelaciones_ItemClick reads these three colours back.
                If NombreRelacion.ToUpper = "PERSONAL" Then
                    If CBool(dtRelacion.Rows(i).Item("Confirmado")) Then
                        BStnElemento.FormatStyle.BackColor = Drawing.Color.LightSkyBlue
                    ElseIf CBool(dtRelacion.Rows(i).Item("Leido")) Then
                        BStnElemento.FormatStyle.BackColor = Drawing.Color.LightGreen
                    Else
                        BStnElemento.FormatStyle.BackColor = Drawing.Color.LightSalmon
                    End If
                End If
                BntRelaciones.Groups(NombreRelacion).Items.Add(BStnElemento)
            Next
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "CargarBntRelaciones", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' -----------------------------------------------------------------------------
    ' Utilidad: Abre la cita actual (de hoy o de las próximas con antelación) en
    '           Agenda_F_Comunicacion; solo el propietario puede aceptar cambios
    ' -----------------------------------------------------------------------------
    Private Sub EditarCita(ByVal pcitasAntelacion As Boolean)
        Dim dvEdicionCita As DataView
        Try
            ' True reads from the advance-list table and False from today's table, so the id must
            ' be looked up in the list it was chosen from.
            If pcitasAntelacion Then
                dvEdicionCita = New DataView(dtGridCitasAnt)
            Else
                dvEdicionCita = New DataView(DTCitas)
            End If
            dvEdicionCita.RowFilter = "idAgeDiario=" & IdCitaActual
            ' When the id is not in the chosen table, no editor opens.
            If dvEdicionCita.Count = 0 Then Exit Sub

            ' The Propietario flag of the found row tells the editor whether this agenda person
            ' owns the appointment.
            Dim AgendaEdita As New Agenda_F_Comunicacion(dvEdicionCita, IdPersonalAgenda, CBool(dvEdicionCita(0)("Propietario")), aplicacion)
            AgendaEdita.Nuevo = False
            AgendaEdita.WindowState = FormWindowState.Normal
            AgendaEdita.StartPosition = FormStartPosition.CenterScreen
            AgendaEdita.ocultarGrupos(aplicacion)
            ' Both grids are reloaded after the dialog, since an edit can move an appointment
            ' between today and the advance list.
            AgendaEdita.ShowDialog()
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColoreaCitas(GVCitasAnt)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "EditarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' -----------------------------------------------------------------------------
    ' Utilidad: Borra la cita con todas sus relaciones
    ' -----------------------------------------------------------------------------
    Private Sub EliminarCita(ByVal idBorrar As Integer)
        Try
            ' The relation tables are emptied before AgeDiario, so no relation row is left
            ' pointing at an appointment that no longer exists. A failure stops the loop, and the
            ' tables not yet reached keep their rows.
            For Each tabla As String In New String() {"RLAgePer", "RLAgeCli", "RLAgePro", "RLAgePry", "RLAgeRes", "AgeDiario"}
                ' The parameter is added again for each table, right before the statement that
                ' uses it.
                Conexion.AgregarParametro("idAgeDiario", idBorrar)
                Conexion.EjecutarSQL("DELETE FROM " & tabla & " WHERE idAgeDiario = @idAgeDiario", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            Next
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColoreaCitas(GVCitasAnt)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "EliminarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' -----------------------------------------------------------------------------
    ' Utilidad: Pega la cita copiada o cortada en el día actual. Inicio y fin se
    '           mueven juntos (la cita conserva su duración). Cortar la mueve
    '           (CortarCita); copiar crea otra igual con sus relaciones.
    ' -----------------------------------------------------------------------------
    Private Sub PegarCita()
        ' Reads the stored dates of the copied or cut appointment and places it on DiaActual. The
        ' end date moves by the same number of days as the start.
        Dim dtOrigen As DataTable
        Dim fecInicio As Date
        ' Stays DBNull when the source has no end date, so the pasted appointment has none either.
        Dim fecFin As Object = DBNull.Value
        Try
            Conexion.AgregarParametro("idAgeDiario", idCitaCopiar)
            dtOrigen = Conexion.CargarDataTable("SELECT FecInicio, FecFin FROM AgeDiario WHERE idAgeDiario = @idAgeDiario", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SQL, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            ' When the source appointment no longer exists, nothing is pasted.
            If dtOrigen.Rows.Count = 0 Then Exit Sub
            fecInicioCita = dtOrigen.Rows(0)("FecInicio").ToString
            ' A null FecFin gives an empty string here, which the next step uses to tell that
            ' there is no end date.
            fecFinCita = dtOrigen.Rows(0)("FecFin").ToString
            fecInicio = CDate(DiaActual)
            ' DateDiff counts day boundaries. A source from the 3rd to the 5th gives 2, so pasting
            ' on the 10th sets FecFin to the 12th.
            If fecFinCita <> "" Then fecFin = fecInicio.AddDays(DateDiff(DateInterval.Day, CDate(fecInicioCita), CDate(fecFinCita)))

            ' Cut updates the existing row in place. Its id and relation rows stay as they are,
            ' and nothing new is inserted.
            If cortar Then
                Conexion.AgregarParametro("FecInicio", fecInicio)
                Conexion.AgregarParametro("FecFin", fecFin)
                Conexion.AgregarParametro("idAgeDiario", idCitaCopiar)
                Conexion.EjecutarSQL("UPDATE AgeDiario SET FecInicio = @FecInicio, FecFin = @FecFin WHERE idAgeDiario = @idAgeDiario", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
                ' CortarCita then sets Fecha to the new day and reloads both grids.
                CortarCita()
                ' Cortar sirve una vez: el siguiente pegado de la misma cita es una copia.
                cortar = False
                Exit Sub
            End If

            ' The new appointment id is stored in idNuevoAgeDiario before any relation is copied,
            ' since PegarCita_Relacionados reads it.
            idNuevoAgeDiario = NEGFichas.CalcularIdMaximo("AgeDiario", General.tipoAcceso.IUD)
            Conexion.AgregarParametro("idNuevo", idNuevoAgeDiario)
            Conexion.AgregarParametro("FecInicio", fecInicio)
            Conexion.AgregarParametro("FecFin", fecFin)
            Conexion.AgregarParametro("idAgeDiario", idCitaCopiar)
            ' Copies every listed column from the source row. Fecha and FecInicio both take the
            ' new start and FecFin takes the shifted end, so the copy keeps the times, type and
            ' texts.
            Conexion.EjecutarSQL("INSERT INTO AgeDiario (idAgeDiario, Descripcion, Fecha, HoraInicio, HoraFinal, idClasificacionAgeDiario, idTipEstadoDia, Asunto, Ubicacion, FecInicio, FecFin, idTipCita, DiasAntelacion, idTablaRel, NomTablaRel, NomFormulario) " & _
                                 " SELECT @idNuevo, Descripcion, @FecInicio, HoraInicio, HoraFinal, idClasificacionAgeDiario, idTipEstadoDia, Asunto, Ubicacion, @FecInicio, @FecFin, idTipCita, DiasAntelacion, idTablaRel, NomTablaRel, NomFormulario " & _
                                 " FROM AgeDiario WHERE idAgeDiario = @idAgeDiario", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            ' Each call copies one relation table. The column list must match that table's
            ' columns, because it is placed into the SQL as given.
            PegarCita_Relacionados("RLAgePer", "idPersonal, Propietario, Leido, Confirmado, idPerLeyenda")
            PegarCita_Relacionados("RLAgeCli", "idCliente")
            PegarCita_Relacionados("RLAgePro", "idProveedor")
            PegarCita_Relacionados("RLAgePry", "idPryGestion")
            PegarCita_Relacionados("RLAgeRes", "idResidente")

            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColoreaCitas(GVCitasAnt)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "PegarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Copia a idNuevoAgeDiario las filas de la tabla de relación de la cita idCitaCopiar, con los
    ''' campos dados y un id nuevo por fila.
    ''' </summary>
    Private Sub PegarCita_Relacionados(ByVal tabla As String, ByVal campos As String)
        ' Has no Try, so a failure stops the copy and goes to PegarCita's handler. Tables not yet
        ' reached keep no links for the new appointment.
        Conexion.AgregarParametro("idAgeDiario", idCitaCopiar)
        ' Relies on each relation table's key column being named "id" plus the table name, for
        ' example idRLAgeCli in RLAgeCli.
        Dim dtRelacion As DataTable = Conexion.CargarDataTable("SELECT id" & tabla & " FROM " & tabla & " WHERE idAgeDiario = @idAgeDiario", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SQL, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
        For Each dr As DataRow In dtRelacion.Rows
            ' Each copied row gets its own new id, computed before its insert.
            Dim idNuevaRel As Integer = NEGFichas.CalcularIdMaximo(tabla, General.tipoAcceso.IUD)
            Conexion.AgregarParametro("idNuevaRel", idNuevaRel)
            Conexion.AgregarParametro("idNuevo", idNuevoAgeDiario)
            Conexion.AgregarParametro("idRel", dr(0))
            ' For tabla "RLAgeCli" and campos "idCliente", this runs INSERT INTO RLAgeCli
            ' (idRLAgeCli, idAgeDiario, idCliente) SELECT @idNuevaRel, @idNuevo, idCliente FROM
            ' RLAgeCli WHERE idRLAgeCli = @idRel.
            Conexion.EjecutarSQL("INSERT INTO " & tabla & " (id" & tabla & ", idAgeDiario, " & campos & ") SELECT @idNuevaRel, @idNuevo, " & campos & " FROM " & tabla & " WHERE id" & tabla & " = @idRel", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
        Next
    End Sub

#End Region

End Class
