' Toolbar, context-menu and button handlers for a doctor's appointment agenda form that keep the
' appointments grid GVCitas in step with the database. Copy and Cut store the selected appointment
' in idCitaCopiar and enable Paste. The RLAgeCli, RLAgePro and RLAgePry helpers then duplicate the
' copied appointment's client, supplier and project links, and CortarCita moves its diary record
' to DiaActual. Every action that changes data reloads the day's appointments and then recolours
' the grid. Saved grid layouts are listed per form and user, written once from the database to
' temporary XML files, and restored from those files.
Imports System.IO

Partial Public Class frmAgendaMedicoHC
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Chooses in cargarGruposButtonBar which extra groups the relations button bar gets; the match
    ''' ignores case.
    ''' </summary>
    Dim aplicacion As String
    ''' <summary>
    ''' Passed to PerLeyenda as the owner of the appointment-type legends.
    ''' </summary>
    Dim IdPersonalAgenda As Integer
    ''' <summary>
    ''' LeerFicheroBBDD has a parameter with the same name, which hides this field inside that
    ''' method.
    ''' </summary>
    Dim idConDiseño As Integer

#Region "Pegar Cita"

    ''' <summary>
    ''' Links every client of the copied appointment (idCitaCopiar) to the diary entry
    ''' idNuevoAgeDiario, which must be set before the call.
    ''' </summary>
    Private Sub PegarCita_ClientesRelacionados()
        Dim tabla As New DataTable
        Try

            ' The select puts the new diary id in as a literal second column, but only the third
            ' column (idCliente) is read below.
            tabla = Me.NEGFichas.EjecutarSelect("SELECT  	[idRLAgeCli] ,  	" & idNuevoAgeDiario & ",  	[idCliente]  FROM RLAgeCli WHERE IDAGEDIARIO=" & Me.idCitaCopiar & " ", 0)

            For i As Integer = 0 To tabla.Rows.Count - 1
                ' The INSERT gives values by position, so it depends on RLAgeCli's column order:
                ' key, diary id, client id. CalcularIdMaximo is called again for each row, so each
                ' insert gets its key just before it runs.
                Me.NEGFichas.EjecutarSQL("INSERT INTO RLAgeCli VALUES (" & Me.NEGFichas.CalcularIdMaximo("RLAgeCli", 0) & ", " & " " & idNuevoAgeDiario & ",  " & " " & tabla.Rows(i).Item(2) & ") ", 0)
            Next

        Catch ex As Exception
            ' The loop stops at the first failing insert; rows already inserted are left in place
            ' by this method.
            MessageBox.Show(ex.Message, "PegarCita_ClientesRelacionados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the client version, applied to supplier links in RLAgePro.
    ''' </summary>
    Private Sub PegarCita_ProveedoresRelacionados()
        Dim tabla As New DataTable
        Try

            tabla = Me.NEGFichas.EjecutarSelect("SELECT  	[idRLAgePro] ,  	" & idNuevoAgeDiario & ",  	[idProveedor]  FROM RLAgePro WHERE IDAGEDIARIO=" & Me.idCitaCopiar & " ", 0)

            For i As Integer = 0 To tabla.Rows.Count - 1
                Me.NEGFichas.EjecutarSQL("INSERT INTO RLAgePro VALUES (" & Me.NEGFichas.CalcularIdMaximo("RLAgePro", 0) & ", " & " " & idNuevoAgeDiario & ",  " & " " & tabla.Rows(i).Item(2) & ") ", 0)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "PegarCita_ProveedoresRelacionados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern again, for project links in RLAgePry, copying idPryGestion.
    ''' </summary>
    Private Sub PegarCita_ProyectosRelacionados()
        Dim tabla As New DataTable
        Try

            tabla = Me.NEGFichas.EjecutarSelect("SELECT  	[idRLAgePry] ,  	" & idNuevoAgeDiario & ",  	[idPryGestion]  FROM RLAgePry WHERE IDAGEDIARIO=" & Me.idCitaCopiar & " ", 0)

            For i As Integer = 0 To tabla.Rows.Count - 1
                Me.NEGFichas.EjecutarSQL("INSERT INTO RLAgePry VALUES (" & Me.NEGFichas.CalcularIdMaximo("RLAgePry", 0) & ", " & " " & idNuevoAgeDiario & ",  " & " " & tabla.Rows(i).Item(2) & ") ", 0)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "PegarCita_ProyectosRelacionados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Ejecutar SQL"
    ''' <summary>
    ''' Deletes the appointment, then reloads the day before colouring, because ColoreaCitas works
    ''' on the rows that are currently in GVCitas.
    ''' </summary>
    Private Sub EliminarCita(ByVal idBorrar As Integer)
        Try

            Me.NEGFichas.EjecutarSQL("DELETE FROM AgeCita WHERE idAgeCita=" & idBorrar & " ", 0)

            CargarCitasDiaActual()
            ColoreaCitas(Me.GVCitas)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EliminarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the cut appointment rather than copying it: the diary row idCitaCopiar gets DiaActual
    ''' as its date, with single quotes doubled so the value stays inside the SQL literal.
    ''' </summary>
    Private Sub CortarCita()
        Try

            Me.NEGFichas.EjecutarSQL(" UPDATE AGEDIARIO SET Fecha= '" & Replace(DiaActual, "'", "''") & " ' WHERE IDAGEDIARIO=" & Me.idCitaCopiar & " ", 0)

            CargarCitasDiaActual()
            ColoreaCitas(Me.GVCitas)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CortarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "ToolBar"
    Private Sub TBtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        EditarCita(False)
    End Sub

    Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        Try
            ' The row-count guard means IdCitaActual is only used when the grid shows at least one
            ' appointment; the user must confirm before deleting.
            If GVCitas.RowCount > 0 Then
                If MessageBox.Show("Se va a eliminar la cita, ¿ desea continuar ?", "Eliminar cita", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    EliminarCita(IdCitaActual)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnEliminar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click

        ' The new appointment form starts with the start and end times of the focused grid row, so
        ' a new appointment defaults to the slot the user has selected.
        Dim objfrmCita As New frmCita(DiaActual, idPersonal, Me.GVCitas.GetFocusedRowCellValue("HoraInicio"), Me.GVCitas.GetFocusedRowCellValue("HoraFin"), idUsuario)
        Try
            objfrmCita.WindowState = FormWindowState.Normal
            objfrmCita.StartPosition = FormStartPosition.CenterScreen
            ' ShowDialog blocks until the form closes; the grid is then reloaded whatever the
            ' result, so anything saved in the form appears.
            objfrmCita.ShowDialog()
            CargarCitasDiaActual()
            ColoreaCitas(Me.GVCitas)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnNuevo_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCopiar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCopiar.Click
        Try
            ' Copy only remembers the id and enables Paste; it does not set the cortar flag, which
            ' Cut sets.
            Me.idCitaCopiar = IdCitaActual
            TBtnPegar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnCopiar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCortar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCortar.Click
        Try
            Me.idCitaCopiar = IdCitaActual

            ' The condition is added to the view first and filled in afterwards; this works
            ' because the view holds the same object. Each Cut adds one more condition, and this
            ' method removes none.
            Dim condicion As New DevExpress.XtraGrid.StyleFormatCondition
            Me.GVCitas.FormatConditions.Add(condicion)

            condicion.Column = GVCitas.Columns("idAgeCita")
            condicion.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
            condicion.Appearance.GradientMode = Drawing2D.LinearGradientMode.Vertical
            ' Rows whose idAgeCita equals the cut id are drawn as a vertical gradient from light
            ' grey to white, across the whole row because ApplyToRow is True.
            condicion.Value1 = IdCitaActual
            condicion.Appearance.BackColor = Color.LightGray
            condicion.Appearance.BackColor2 = Color.White
            condicion.ApplyToRow = True
            Me.cortar = True
            TBtnPegar.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnCortar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnPegar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnPegar.Click
        Try
            PegarCita()
            ' Paste is disabled only after PegarCita returns normally, so each Copy or Cut allows
            ' one paste; if PegarCita throws, the button stays enabled.
            TBtnPegar.Enabled = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnPegar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Botton Leyenda"
    Private Sub KryptonButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Try
            ' Legends of the appointment types (TipAgeCita); the bar and the colours show them on closing.
            Dim objPerLeyenda As New PerLeyenda(IdPersonalAgenda, "TipAgeCita")
            objPerLeyenda.ShowDialog()
            CargarLeyendasUsuario()
            ColoreaCitas(GVCitas)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "KryptonButton1_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

    Private Sub NotifyIcon_BalloonTipClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon.BalloonTipClosed
        ' Hides the tray icon once its balloon tip closes, so the icon does not stay in the tray.
        NotifyIcon.Visible = False
    End Sub

#Region "Cargar Manu Botton"
    Private Sub cargarGruposButtonBar()
        Try
            ' Add appends at the end, so indexes 3 to 5 refer to the new groups only when the bar
            ' already holds exactly three groups. Any other application name adds nothing, and a
            ' Nothing name throws inside the Try, which ends in the message box.
            Select Case aplicacion.ToUpper
                Case "ERPCODE"
                    Me.BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)
                    Me.BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)
                    Me.BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)
                    BntRelaciones.Groups(3).Key = "Clientes"
                    BntRelaciones.Groups(3).Text = "Clientes"
                    BntRelaciones.Groups(4).Key = "Proyectos"
                    BntRelaciones.Groups(4).Text = "Proyectos"
                    BntRelaciones.Groups(5).Key = "Proveedores"
                    BntRelaciones.Groups(5).Text = "Proveedores"

                    ' Gives the three new groups a bold header, regular item text, near alignment
                    ' and large view.
                    For i As Integer = 3 To 5 Step 1
                        With Me.BntRelaciones.Groups(i)
                            .FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                            .ItemsFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                            .TextAlignment = Janus.Windows.ButtonBar.Alignment.Near
                            .View = Janus.Windows.ButtonBar.ButtonBarView.Large
                        End With
                    Next

                ' This branch adds two groups, Residentes at index 3 and Proveedores at 4, and
                ' styles just those two.
                Case "NOVAGOLD"
                    Me.BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)

                    BntRelaciones.Groups(3).Key = "Residentes"
                    BntRelaciones.Groups(3).Text = "Residentes"

                    Me.BntRelaciones.Groups.Add(New Janus.Windows.ButtonBar.ButtonBarGroup)

                    BntRelaciones.Groups(4).Key = "Proveedores"
                    BntRelaciones.Groups(4).Text = "Proveedores"

                    For i As Integer = 3 To 4 Step 1
                        With Me.BntRelaciones.Groups(i)
                            .FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                            .ItemsFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                            .TextAlignment = Janus.Windows.ButtonBar.Alignment.Near
                            .View = Janus.Windows.ButtonBar.ButtonBarView.Large
                        End With
                    Next

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarGruposButtonBar", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub
#End Region

#Region "CmTDBGrid"
    Private Sub CmTDBGrid_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmTDBGrid.ItemClicked
        ' Items are matched by control name in upper case, so "CAMBIARFECHATSTRIPMTEM" must match
        ' the CambiarFechaTStripMtem item's name exactly, spelling included.
        Select Case e.ClickedItem.Name.ToUpper
            Case "CONFIGURARSTRIPMITEM"
                Dim objHerramientaDiseño As New PREHerramientaDiseñoAdvGrid.frmHerramientaDiseños(Me.GCCitas, NombreForm, idUsuario)
                objHerramientaDiseño.ShowDialog(Me)
                ' The design list is rebuilt after the design tool closes, so layouts saved in the
                ' tool show up in the menu.
                CargarDiseñosCmGrid()
            Case "VEROCULTARCOLUMNASTSTRIPMITEM"
                Dim objVerOcultarColumnas As New PREHerramientaVerColumnasAdvGrid.frmVerColumnas(Me.GCCitas)
                objVerOcultarColumnas.StartPosition = FormStartPosition.CenterScreen
                objVerOcultarColumnas.ShowDialog(Me)
            Case "CAMBIARFECHATSTRIPMTEM"
                Dim objfrmCambiarFecha As New frmCambiarFecha(Me.IdCitaActual, DiaActual, Me.GVCitas.GetRowCellValue(Me.GVCitas.FocusedRowHandle, "HoraInicio"), Me.GVCitas.GetRowCellValue(Me.GVCitas.FocusedRowHandle, "HoraFin"))
                ' The date dialog opens 100 pixels left of and 60 above the cursor. The
                ' appointments are refreshed only when it returns OK.
                objfrmCambiarFecha.SetDesktopLocation(Cursor.Position.X - 100, Cursor.Position.Y - 60)
                If objfrmCambiarFecha.ShowDialog(Me) = DialogResult.OK Then
                    Me.actualizarCitas()
                End If
        End Select
        ' El menú se cierra tras el diálogo: abierto durante el diálogo modal, se quedaba en pantalla.
        CmTDBGrid.Close()
    End Sub


    Private Sub CmTDBGrid_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmTDBGrid.Opened
        ' Changing the date is disabled when the grid is empty, and also for appointments that
        ' comprobarCitaFacturada reports as invoiced.
        If GVCitas.RowCount = 0 Then
            CambiarFechaTStripMtem.Enabled = False
        Else
            'cuando el grid tienen filas
            CambiarFechaTStripMtem.Enabled = Not ngAgenda.comprobarCitaFacturada(IdCitaActual)
        End If

    End Sub

    Private Sub CargarDiseñoGrid(ByVal pidCondiseño As Integer)
        Try

            ' Reads RECURSOS\TMP\TMPDiseño_<id>.xml under the application folder, the same path
            ' LeerFicheroBBDD writes, so that file must already exist.
            Me.GCCitas.MainView.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & CInt(pidCondiseño) & ".xml")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarDiseñoGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarDiseñosCmGrid()
        Dim tabla As New DataTable
        Dim i As Integer = 0
        Try
            ' Lists only the layouts saved for this form name and the current user; quotes in the
            ' form name are doubled.
            Me.cadenaSQL = " SELECT idCondiseño, NombreDiseño " & " FROM ConDiseño " & " WHERE " & _
                     "NombreFormulario='" & Replace(Me.NombreForm, "'", "''") & "' AND " & _
                    "idCfgUsuario=" & Me.idUsuario & " "
            tabla = Me.NEGFichas.EjecutarSelect(Me.cadenaSQL, 0)

            ' The submenu is cleared first, so calling this again does not add the same entries
            ' twice.
            If Me.DiseñosTStripMItem.DropDownItems.Count > 0 Then Me.DiseñosTStripMItem.DropDownItems.Clear()

            If tabla.Rows.Count > 0 Then
                Dim cl As ToolStripMenuItem
                For i = 0 To tabla.Rows.Count - 1
                    cl = New ToolStripMenuItem
                    ' Name and Tag both carry the design id as text. For example, row (7,
                    ' "Compacto") gives an item named "7", tagged "7" and showing "Compacto".
                    cl.Name = tabla.Rows(i).Item("idCondiseño").ToString
                    cl.Size = New System.Drawing.Size(152, 22)
                    cl.Text = tabla.Rows(i).Item("NombreDiseño").ToString
                    cl.Tag = tabla.Rows(i).Item("idCondiseño").ToString
                    Me.DiseñosTStripMItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {cl})
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarDiseñosCmGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub LeerFicheroBBDD(ByVal idConDiseño As Integer)
        Try


            ' Works as a cache: the layout is fetched from ConDiseño only when no temporary file
            ' exists for that id, so later changes in the database are not picked up while the
            ' file exists.
            If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & CInt(idConDiseño) & ".xml") Then
                ' Rows(0) throws when no design has that id. The empty Catch below ends such
                ' errors without a message, and no file is written.
                Dim Bytes() As Byte = CType(Me.NEGFichas.EjecutarSelect(" SELECT Diseño " & " FROM ConDiseño " & " WHERE " & _
                 "idConDiseño=" & idConDiseño & "", 0).Rows(0).Item("Diseño"), Byte())
                ' UBound returns the last index, not the length, so the count written is tamArray
                ' + 1; a 10-byte layout has UBound 9 and writes 10 bytes.
                Dim tamArray As Long = UBound(Bytes)
                Dim archivoSalida As FileStream
                Dim archivo As String = (My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & CInt(idConDiseño) & ".xml")
                ' OpenOrCreate creates the file here, because this branch runs only when the file
                ' does not exist.
                archivoSalida = New FileStream(archivo, FileMode.OpenOrCreate, FileAccess.Write)
                archivoSalida.Write(Bytes, 0, CInt(tamArray + 1))
                archivoSalida.Close()
                archivoSalida = Nothing
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub btnOcultarCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultarCal.Click
        ' Collapses or restores the calendar panel, and the button text names the opposite action.
        If SplitContainer1.Panel1Collapsed = False Then
            SplitContainer1.Panel1Collapsed = True
            btnOcultarCal.Text = "Mostrar calendario"
        Else
            SplitContainer1.Panel1Collapsed = False
            btnOcultarCal.Text = "Ocultar calendario"
        End If
    End Sub

    Private Sub btnLimpiar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimpiar.Click
        Try
            ' The user confirms first, then the invoice check runs. An invoiced appointment is
            ' never cleared; instead a warning repeats the patient and the day.
            If MessageBox.Show("Se van a borrar todos los datos de la cita: " & vbNewLine & "   - Paciente: " & Me.GVCitas.GetRowCellValue(Me.GVCitas.FocusedRowHandle, "Paciente").ToString & vbNewLine & _
                               "   - Día: " & DiaActual & vbNewLine & "¿ Desea continuar ?", _
                               "Limpiar cita", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                If Not ngAgenda.comprobarCitaFacturada(IdCitaActual) Then
                    LimpiarCita()
                Else
                    MessageBox.Show("La cita con los datos: " & vbNewLine & "   - Paciente: " & Me.GVCitas.GetRowCellValue(Me.GVCitas.FocusedRowHandle, "Paciente").ToString & vbNewLine & _
                                "   - Día: " & DiaActual & "." & vbNewLine & _
                                "No se puede borrar porque ya ha generado una factura", _
                                "Borrar cita", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnLimpiar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
