Imports ComponentFactory.Krypton.Toolkit
Imports NEGGeneral

Partial Friend Class Agenda_F_Comunicacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every SELECT and statement in this form, always with General.tipoAcceso.Desarrollo, and
    ''' returns result sets as DataTables.
    ''' </summary>
    Dim negFichas As New NEGFichas.General
    Dim dtInvolucrados As New DataTable
    ''' <summary>
    ''' Used only to apply the grid style in CargarGridInvolucrados.
    ''' </summary>
    Dim negGeneral As New NEGGeneral.General
    ''' <summary>
    ''' Reads the full name of the owner of the current agenda entry (IdAgendaActual). ISNULL turns
    ''' each missing name part into an empty string, so one NULL surname does not blank the whole
    ''' name. For example, Nombre 'Ana', Apellido1 'Ruiz' and a NULL Apellido2 give "Ana Ruiz " with
    ''' a trailing space.
    ''' </summary>
    Private Sub CargarNombreUsuarioAgenda()
        Try
            ' Only the first row and column are read. If the entry has no owner row, Rows(0)
            ' throws, the message box appears, and txtEnviadoPor and nomPersonal keep their old
            ' values.
            txtEnviadoPor.Text = negFichas.EjecutarSelect(" SELECT ISNULL(Nombre, '') + ' ' + ISNULL(Apellido1, '') + ' ' + ISNULL(Apellido2, '')  " & _
                                                                  "FROM RLAgePer INNER JOIN   Personal ON RLAgePer.idPersonal = Personal.idPersonal " & _
                                                                  "WHERE    (RLAgePer.idAgeDiario =  " & IdAgendaActual & ") AND (RLAgePer.Propietario = 1) ", General.tipoAcceso.Desarrollo).Rows(0)(0)
            ' nomPersonal is kept so TBtnAceptar_Click can name the sender in the notification
            ' text it sends.
            nomPersonal = txtEnviadoPor.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarNombreUsuarioAgenda", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the whole TIPCITA table to the combo. The value member idTipCita is what
    ''' TBtnAceptar_Click writes through SelectedValue, and the display member DesTipCita is what
    ''' the user sees.
    ''' </summary>
    Private Sub CargarCombo()
        Dim dtTipoCita As New DataTable
        Try
            cadenaSQL = "SELECT * FROM TIPCITA "
            cmbTipoCita.DataSource = negFichas.EjecutarSelect(cadenaSQL, General.tipoAcceso.Desarrollo)
            cmbTipoCita.ValueMember = "idTipCita"
            cmbTipoCita.DisplayMember = "DesTipCita"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Shared SQL buffer for CargarCombo and TBtnAceptar_Click.
    ''' KryptonNavigator1_SelectedPageChanged declares a local of the same name that shadows it.
    ''' </summary>
    Dim cadenaSQL As String = ""

    ''' <summary>
    ''' Opens an existing appointment from the selected row. The combo is loaded before the row is
    ''' passed to RellenarText, and idUsuAge is set before either call.
    ''' </summary>
    Public Sub New(ByVal dtCitaSeleccionada As DataView, ByVal IdUsuarioAgenda As Integer, ByVal pPropietario As Boolean, ByVal pAplicacion As String)

        ' aplicacion is stored upper-cased before InitializeComponent. The page handlers compare
        ' it with "ERPCODE" and "NOVAGOLD" to decide which relations to show. A Nothing
        ' pAplicacion throws here, outside the Try, so the constructor fails.
        aplicacion = pAplicacion.ToUpper
        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        Try
            ' A user who does not own the appointment gets no Aceptar button, so cannot save.
            ' Cerrar moves into Aceptar's place so no gap is left.
            If Not pPropietario Then
                TBtnAceptar.Visible = False
                TBtnCerrar.Left = TBtnAceptar.Left
            End If

            idUsuAge = IdUsuarioAgenda
            CargarCombo()
            RellenarText(dtCitaSeleccionada)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sub New", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Prepares a new appointment on the given day. text_2 keeps the raw string, which is later
    ''' saved as Fecha and parsed again for the notification. The same string is parsed with CDate
    ''' under the current culture for both date pickers. If it cannot be parsed, the exception is
    ''' shown and NuevaCita and CargarCombo do not run.
    ''' </summary>
    Public Sub New(ByVal Fecha As String, ByVal IdUsuarioAgenda As Integer, ByVal pAplicacion As String)
        aplicacion = pAplicacion.ToUpper
        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        Try
            idUsuAge = IdUsuarioAgenda
            text_2.Text = Fecha
            dtFecInicio.Value = CDate(Fecha)
            dtFecFin.Value = CDate(Fecha)
            ' Here NuevaCita runs before the combo is loaded, the reverse of the order in the
            ' other constructor.
            NuevaCita()
            CargarCombo()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sub New", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "TASKBAR"

    ''' <summary>
    ''' Starts a new appointment first and only then clears the text boxes.
    ''' </summary>
    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        Try
            NuevaCita()
            BorrarCajas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnNuevo_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Try
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnCerrar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the appointment, notifies the linked people's machines, marks the current user's link
    ''' as read, and closes. FecFin is written as the bare SQL keyword NULL when the end-date picker
    ''' is unchecked. When it is checked, it is written as the quoted short date in the current
    ''' culture's format.
    ''' </summary>
    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        Dim strFecha As String = "NULL"
        If dtFecFin.Checked Then
            strFecha = "'" & dtFecFin.Value.ToShortDateString & "'"
        End If

        ' Each single quote in the free-text fields is doubled, so a description containing ' is
        ' sent as '' inside the literal. This UPDATE runs outside the Try, so a failure here, such
        ' as non-numeric text in text_5 or text_0 making CLng throw, is not caught by this
        ' method's handler. The notifications, the Leido update and Close are then skipped.
        negFichas.EjecutarSQL("UPDATE Agediario SET  Descripcion= '" & text_1.Text.Replace("'", "''") & "', " & _
                              " Fecha='" & text_2.Text.Replace("'", "''") & "', " & _
                              " HoraInicio='" & dt_3.Value.ToShortTimeString & "', " & _
                              " HoraFinal='" & dt_4.Value.ToShortTimeString & "', " & _
                              " idClasificacionAgeDiario=" & CLng(text_5.Text) & ",  " & _
                              " Asunto='" & txtAsunto.Text.Replace("'", "''") & "',  " & _
                              " Ubicacion='" & txtUbicacion.Text.Replace("'", "''") & "',  " & _
                              " FecInicio='" & dtFecInicio.Value.ToShortDateString & "',  " & _
                              " FecFin=" & strFecha & ",  " & _
                              " idTipCita=" & cmbTipoCita.SelectedValue & ",  " & _
                              " DiasAntelacion=" & txtAntelacion.Value & "  " & _
                              " WHERE (idagediario=" & CLng(text_0.Text) & ") ", General.tipoAcceso.Desarrollo)
        Try
            Dim dt As New DataTable
            ' Finds the network machine name of each person linked to this appointment through
            ' RLAgePer. This query filters by the id in text_0, while the Leido update below uses
            ' IdAgendaActual.
            dt = negFichas.EjecutarSelect(" SELECT UpdateEquipoRed.Nombre  " & _
                                                                      "FROM UpdateEquipoRed INNER JOIN       RLAgePer ON UpdateEquipoRed.idPersonal = RLAgePer.idPersonal " & _
                                                                      " WHERE (idagediario=" & CLng(text_0.Text) & ")", General.tipoAcceso.Desarrollo)

            ' ENVIOMENSAJE is executed once for each machine row found. With zero rows, no message
            ' is sent and the method goes straight on to the Leido update. The text joins
            ' nomPersonal with the date part of text_2.
            Dim Conexion As New DATConSQLServer.ConexionSQLSERVER
            For i As Integer = 0 To dt.Rows.Count - 1
                Conexion.AgregarParametro("mensaje", "Ha recibido un nuevo mensaje de " & nomPersonal & " para el día " & CDate(text_2.Text).Date & " en la Agenda de ERPCoDe")
                Conexion.AgregarParametro("equipo", dt.Rows(i).Item(0).ToString)
                Conexion.EjecutarSQL("EXEC ENVIOMENSAJE @mensaje, @equipo", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            Next
            ' Only the current user's own link row (idUsuAge) for this entry is marked as read.
            cadenaSQL = "UPDATE RLAgePer SET Leido=1 WHERE IDAGEDIARIO=" & IdAgendaActual & " AND idPersonal=" & idUsuAge & ""
            negFichas.EjecutarSQL(cadenaSQL, General.tipoAcceso.Desarrollo)
            ' The form closes only when every step above succeeds. After an exception in the Try,
            ' the message box appears and the form stays open.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "TABS Y GRIDS DE RELACIONES"

    ''' <summary>
    ''' Fills the tab that was just selected. The Mensaje tab always builds relation buttons for
    ''' Personal and Proveedor. Then ERPCODE adds Cliente and PryGestion, NOVAGOLD adds Residentes,
    ''' and any other application shows only the first two. The Involucrados tab loads the candidate
    ''' lists for the same set of entities, then opens the Personal sub-tab.
    ''' </summary>
    Private Sub KryptonNavigator1_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KrNavAgenda.SelectedPageChanged
        Dim cadenaSQL As String
        Try

            Select Case KrNavAgenda.SelectedPage.Name.ToString
                Case "KrPageMensaje"
                    cadenaSQL = " SELECT   Personal.idPersonal, " & _
                                "          ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '') AS NOMBRE " & _
                                " FROM     Personal INNER JOIN " & _
                                "          RLAgePer ON Personal.idPersonal = RLAgePer.idPersonal " & _
                                " WHERE    (RLAgePer.idAgeDiario = " & IdAgendaActual & ")"
                    CargarBntRelaciones("Personal", cadenaSQL)

                    cadenaSQL = "SELECT    Proveedor.idProveedor, " & _
                                "          Proveedor.Nombre " & _
                                " FROM     RLAgePro INNER JOIN " & _
                                "          Proveedor ON RLAgePro.idProveedor = Proveedor.idProveedor " & _
                                " WHERE    (RLAgePro.idAgeDiario = " & IdAgendaActual & ")"
                    CargarBntRelaciones("Proveedor", cadenaSQL)
                    ' aplicacion was already upper-cased in the constructors; ToUpper here only
                    ' repeats that.
                    Select Case aplicacion.ToUpper
                        Case "ERPCODE"
                            cadenaSQL = " SELECT   Cliente.idCliente, " & _
                                        "          Cliente.Nombre " & _
                                        " FROM     RLAgeCli INNER JOIN " & _
                                        "          Cliente ON RLAgeCli.idCliente = Cliente.idCliente " & _
                                        " WHERE    (RLAgeCli.idAgeDiario = " & IdAgendaActual & ")"
                            CargarBntRelaciones("Cliente", cadenaSQL)

                            cadenaSQL = " SELECT   PryGestion.idPryGestion, " & _
                                        "          PryGestion.Nombre " & _
                                        " FROM     RLAgePry INNER JOIN " & _
                                        "          PryGestion ON RLAgePry.idPryGestion = PryGestion.idPryGestion " & _
                                        " WHERE    (RLAgePry.idAgeDiario = " & IdAgendaActual & ")"
                            CargarBntRelaciones("PryGestion", cadenaSQL)
                        Case "NOVAGOLD"
                            cadenaSQL = " SELECT    Residente.idResidente, " & _
                                        "           ISNULL(Residente.Nombre, '') + ' ' + ISNULL(Residente.Apellido1, '') + ' ' + ISNULL(Residente.Apellido2, '') AS NOMBRE " & _
                                        " FROM      Residente INNER JOIN " & _
                                        "           RLAgeRes ON Residente.idResidente = RLAgeRes.idResidente " & _
                                        " WHERE     (RLAgeRes.idAgeDiario = " & IdAgendaActual & ")"
                            CargarBntRelaciones("Residentes", cadenaSQL)
                    End Select

                Case "KrPageInvolucrados"
                    CargarPersonal()
                    Select Case aplicacion.ToUpper
                        Case "ERPCODE"
                            CargarProveedores()
                            CargarClientes()
                            CargarProyectos()

                        Case "NOVAGOLD"
                            CargarResidentes()
                    End Select

                    ' The Personal grid of links is loaded directly here rather than through
                    ' KrNavigatorInvolucrados_SelectedPageChanged. That way it is filled even when
                    ' page 0 was already the selected page.
                    KrPersonal.Select()
                    KrNavigatorInvolucrados.SelectedPage = KrNavigatorInvolucrados.Pages(0)
                    CargarGridInvolucrados("RLAgePer")

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "KryptonNavigator1_SelectedPageChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The Created check stops any query from running while the navigator is still being built. The
    ''' page's Tag chooses which candidate list and which link table load. A page without a Tag
    ''' throws on ToString, and the message box shows the error.
    ''' </summary>
    Private Sub KrNavigatorInvolucrados_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KrNavigatorInvolucrados.SelectedPageChanged
        Try
            If KrNavigatorInvolucrados.Created Then
                Select Case KrNavigatorInvolucrados.SelectedPage.Tag.ToString.ToUpper
                    Case "PERSONAL"
                        CargarPersonal()
                        CargarGridInvolucrados("RLAgePer")
                    Case "CLIENTE"
                        CargarClientes()
                        CargarGridInvolucrados("RLAgeCli")

                    Case "PROYECTO"
                        CargarProyectos()
                        CargarGridInvolucrados("RLAgePry")

                    Case "PROVEEDOR"
                        CargarProveedores()
                        CargarGridInvolucrados("RLAgePro")

                    Case "RESIDENTE"
                        CargarResidentes()
                        CargarGridInvolucrados("RLAgeRes")
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "KrNavigatorInvolucrados_SelectedPageChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Column 1 of the links grid holds the linked entity's id, while column 0 holds the link row's
    ''' own id. The same number means a person, client, project, supplier or resident depending on
    ''' the selected sub-tab.
    ''' </summary>
    Private Sub TDBGInvolucradas_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGInvolucradas.DoubleClick
        Try
            EliminarPersonaInvolucrada(CInt(TDBGInvolucradas.Columns(1).CellText(TDBGInvolucradas.Row)))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGInvolucradas_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 of each candidate grid is the entity id. After the link is added, both the links
    ''' grid and the candidate list are reloaded.
    ''' </summary>
    Private Sub TDBGridPersonal_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGridPersonal.DoubleClick
        Try
            AgregarPersonaCita("Personal", CInt(TDBGridPersonal.Columns(0).CellText(TDBGridPersonal.Row)))
            CargarGridInvolucrados("RLAgePer")
            CargarPersonal()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridPersonal_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TDBGridClientes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGridClientes.DoubleClick
        Try
            AgregarPersonaCita("Cliente", CInt(TDBGridClientes.Columns(0).CellText(TDBGridClientes.Row)))
            CargarGridInvolucrados("RLAgeCli")
            CargarClientes()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridResidentes_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TDBGridProyectos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGridProyectos.DoubleClick
        Try
            AgregarPersonaCita("PryGestion", CInt(TDBGridProyectos.Columns(0).CellText(TDBGridProyectos.Row)))
            CargarGridInvolucrados("RLAgePry")
            CargarProyectos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridResidentes_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TDBGridProveedores_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGridProveedores.DoubleClick
        Try
            AgregarPersonaCita("Proveedor", CInt(TDBGridProveedores.Columns(0).CellText(TDBGridProveedores.Row)))
            CargarGridInvolucrados("RLAgePro")
            CargarProveedores()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridResidentes_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub TDBGridResidentes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGridResidentes.DoubleClick
        Try
            AgregarPersonaCita("Residente", CInt(TDBGridResidentes.Columns(0).CellText(TDBGridResidentes.Row)))
            CargarGridInvolucrados("RLAgeRes")
            CargarResidentes()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridResidentes_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The table name is matched without regard to case. Every query puts the link row id in column
    ''' 0 and the entity id in column 1, and the double-click handlers and the column hiding below
    ''' depend on that order. An unknown name leaves the previous DataSource in place, but the
    ''' columns are still hidden and the style still applied.
    ''' </summary>
    Public Sub CargarGridInvolucrados(ByVal tablaCargar As String)
        Try
            Select Case tablaCargar.ToUpper
                Case "RLAGEPER"
                    TDBGInvolucradas.DataSource = negFichas.EjecutarSelect(" SELECT   RLAgePer.IdRLAgePer, Personal.idPersonal, Personal.Nombre, Personal.Apellido1, Personal.Apellido2, RLAgePer.idAgeDiario " & _
                                                                        " FROM      Personal INNER JOIN " & _
                                                                        "           RLAgePer ON Personal.idPersonal = RLAgePer.idPersonal " & _
                                                                        " WHERE     (RLAgePer.idAgeDiario = " & IdAgendaActual & " )", General.tipoAcceso.Desarrollo)

                Case "RLAGECLI"
                    TDBGInvolucradas.DataSource = negFichas.EjecutarSelect("SELECT   RLAgeCli.IdRLAgeCli, Cliente.idCliente, " & _
                              "         Cliente.Nombre" & _
                              " FROM     RLAgeCli INNER JOIN " & _
                              "         Cliente ON RLAgeCli.idCliente = Cliente.idCliente" & _
                              " WHERE    (RLAgeCli.idAgeDiario = " & IdAgendaActual & ")", General.tipoAcceso.Desarrollo)

                Case "RLAGEPRO"
                    TDBGInvolucradas.DataSource = negFichas.EjecutarSelect("SELECT   RLAgePro.IdRLAgePro, Proveedor.idProveedor, " & _
                                                                         "         Proveedor.Nombre" & _
                                                                         " FROM     RLAgePro INNER JOIN " & _
                                                                         "         Proveedor ON RLAgePro.idProveedor = Proveedor.idProveedor" & _
                                                                         " WHERE    (RLAgePro.idAgeDiario = " & IdAgendaActual & ")", General.tipoAcceso.Desarrollo)

                Case "RLAGEPRY"
                    TDBGInvolucradas.DataSource = negFichas.EjecutarSelect("SELECT   RLAgePry.IdRLAgePry , PryGestion.idPryGestion, " & _
                                                                         "         PryGestion.Nombre" & _
                                                                         " FROM     RLAgePry INNER JOIN " & _
                                                                         "         PryGestion ON RLAgePry.idPryGestion = PryGestion.idPryGestion" & _
                                                                         " WHERE    (RLAgePry.idAgeDiario = " & IdAgendaActual & ")", General.tipoAcceso.Desarrollo)

                Case "RLAGERES"
                    TDBGInvolucradas.DataSource = negFichas.EjecutarSelect("SELECT    RLAgeRes.idRLAgeRes, Residente.idResidente, Residente.Nombre, Residente.Apellido1, Residente.Apellido2" & _
                              " FROM      RLAgeRes INNER JOIN " & _
                              "           Residente ON RLAgeRes.idResidente = Residente.idResidente" & _
                              " WHERE     (RLAgeRes.idAgeDiario = " & IdAgendaActual & ")", General.tipoAcceso.Desarrollo)

            End Select
            ' These two id columns stay in the data but are hidden from view.
            ' TDBGInvolucradas_DoubleClick still reads column 1.
            TDBGInvolucradas.Splits(0).DisplayColumns(0).Visible = False
            TDBGInvolucradas.Splits(0).DisplayColumns(1).Visible = False
            negGeneral.CargarEstilosGridNaranja(TDBGInvolucradas)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarGridInvolucrados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The parameter holds the id of whichever kind of entity the selected sub-tab shows, not only
    ''' staff. Each DELETE removes every link row between that entity and IdAgendaActual.
    ''' </summary>
    Private Sub EliminarPersonaInvolucrada(ByVal idPersonal As Integer)
        Try
            Select Case KrNavigatorInvolucrados.SelectedPage.Tag.ToString.ToUpper
                Case "PERSONAL"
                    ' On the Personal tab, the current user (idUsuAge) is never removed from their
                    ' own appointment. The other tabs have no such check.
                    If idPersonal = idUsuAge Then

                    Else
                        negFichas.EjecutarSQL("DELETE FROM RLAgePer WHERE idAgeDiario= " & IdAgendaActual & " and idPersonal=" & idPersonal & "", General.tipoAcceso.Desarrollo)
                        CargarGridInvolucrados("RLAgePer")
                    End If
                Case "CLIENTE"
                    negFichas.EjecutarSQL("DELETE FROM RLAgeCli WHERE idAgeDiario= " & IdAgendaActual & " and idCliente=" & idPersonal & "", General.tipoAcceso.Desarrollo)
                    CargarGridInvolucrados("RLAgeCli")

                Case "PROYECTO"
                    negFichas.EjecutarSQL("DELETE FROM RLAgePry WHERE idAgeDiario= " & IdAgendaActual & " and idPryGestion=" & idPersonal & "", General.tipoAcceso.Desarrollo)
                    CargarGridInvolucrados("RLAgePry")

                Case "PROVEEDOR"
                    negFichas.EjecutarSQL("DELETE FROM RLAgePro WHERE idAgeDiario= " & IdAgendaActual & " and idProveedor=" & idPersonal & "", General.tipoAcceso.Desarrollo)
                    CargarGridInvolucrados("RLAgePro")

                Case "RESIDENTE"
                    negFichas.EjecutarSQL("DELETE FROM RLAgeRes WHERE idAgeDiario= " & IdAgendaActual & " and idResidente=" & idPersonal & "", General.tipoAcceso.Desarrollo)
                    CargarGridInvolucrados("RLAgeRes")

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EliminarPersonaInvolucrada", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region


End Class
