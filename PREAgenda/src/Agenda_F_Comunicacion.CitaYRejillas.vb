' Backs the appointment editing form: it fills the edit controls from a selected appointment row
' or creates a new appointment, links staff, clients, suppliers, projects or residents to it
' through RLAge tables, and loads grids of candidates not yet linked. IdAgendaActual is the shared
' key: RellenarText or NuevaCita must set it before the grid loaders or AgregarPersonaCita run,
' because they filter and insert against it. ocultarGrupos stores aplicacion, which CargarPersonal
' reads, so it must be called first. Each routine except CrearLeyendaPersona catches its own
' exceptions and shows them in a message box titled with the routine name.
Partial Friend Class Agenda_F_Comunicacion
    Inherits System.Windows.Forms.Form

#Region "Procedures y Functions"

    ''' <summary>
    ''' Uses only the first row of the view and reads columns 0 to 6 by position. An empty view
    ''' throws on indexing, which is reported and leaves the controls partly filled.
    ''' </summary>
    Private Sub RellenarText(ByVal dtCitaSeleccionada As DataView)
        Try
            text_0.Text = dtCitaSeleccionada(0)(0).ToString
            text_1.Text = dtCitaSeleccionada(0)(1).ToString
            text_2.Text = dtCitaSeleccionada(0)(2).ToString
            dt_3.Text = dtCitaSeleccionada(0)(3).ToString
            dt_4.Text = dtCitaSeleccionada(0)(4).ToString
            text_5.Text = dtCitaSeleccionada(0)(5).ToString
            text_6.Text = dtCitaSeleccionada(0)(6).ToString
            txtAsunto.Text = dtCitaSeleccionada(0)("Asunto").ToString
            txtUbicacion.Text = dtCitaSeleccionada(0)("Ubicacion").ToString
            dtFecInicio.Value = dtCitaSeleccionada(0)("FecInicio")
            ' A null end date only unchecks the picker, so its Value keeps whatever date it held
            ' before.
            If IsDBNull(dtCitaSeleccionada(0)("FecFin")) Then
                dtFecFin.Checked = False
            Else
                dtFecFin.Value = dtCitaSeleccionada(0)("FecFin")
                dtFecFin.Checked = True
            End If

            cmbTipoCita.SelectedValue = dtCitaSeleccionada(0)("idTipCita")
            ' CInt throws on a null DiasAntelacion. IdAgendaActual is then not updated and still
            ' points at the previously loaded appointment.
            txtAntelacion.Value = CInt(dtCitaSeleccionada(0)("DiasAntelacion"))

            IdAgendaActual = dtCitaSeleccionada(0)(0).ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RellenarText", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub NuevaCita()
        Try

            ' The new appointment id is shown in text_0 and reused for the link row and for
            ' IdAgendaActual, so all three agree.
            text_0.Text = negFichas.CalcularIdMaximo("agediario", Global.NEGGeneral.General.tipoAcceso.Normal)
            negFichas.insertarId("agediario", text_0.Text)
            'Insertar la cita en la relación entre agenda y personal. Con idAge y el idUsuAge del usuario del sistema.
            negFichas.EjecutarSQL("INSERT INTO rlAgePer VALUES (" & negFichas.CalcularIdMaximo("rlAgePer", Global.NEGGeneral.General.tipoAcceso.Normal) & ",  " & text_0.Text & " ,  " & idUsuAge & " ,  1 ,1,1,3,0) ", Global.NEGGeneral.General.tipoAcceso.Normal)

            ' IdAgendaActual is set last. If any earlier step throws, it keeps its old value.
            IdAgendaActual = text_0.Text


        Catch ex As Exception
            MessageBox.Show(ex.Message, "NuevaCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds one button bar group, chosen by group name, from a query. Column 0 of each row
    ''' becomes the item key, and column 1 becomes both the text and the tooltip. The result also
    ''' stays in the shared field dtInvolucrados.
    ''' </summary>
    Private Sub CargarBntRelaciones(ByVal NombreRelacion As String, ByVal Consulta As String)
        Try
            Dim fila As Integer
            Dim itemRelaciones As Janus.Windows.ButtonBar.ButtonBarItem

            BntRelaciones.Groups(NombreRelacion).Items.Clear()
            dtInvolucrados = negFichas.EjecutarSelect(Consulta, Global.NEGGeneral.General.tipoAcceso.Normal)

            For fila = 0 To dtInvolucrados.Rows.Count - 1
                itemRelaciones = New Janus.Windows.ButtonBar.ButtonBarItem
                itemRelaciones.Key = dtInvolucrados.Rows(fila)(0).ToString
                ' Column 1 is assigned without ToString. A null value there fails the conversion
                ' and ends the loop, keeping the items already added.
                itemRelaciones.Text = dtInvolucrados.Rows(fila)(1)
                itemRelaciones.Visible = True
                itemRelaciones.ToolTipText = dtInvolucrados.Rows(fila)(1)
                BntRelaciones.Groups(NombreRelacion).Items.Add(itemRelaciones)

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarBntRelaciones", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Left of Length minus (Length minus 3) is always Left of 3, so the table name is RLAge plus
    ''' the first three letters of TipoPersona. For example, "Personal" gives RLAgePer and
    ''' "Clientes" gives RLAgeCli.
    ''' </summary>
    Private Sub AgregarPersonaCita(ByVal TipoPersona As String, ByVal idPersona As Integer)
        Try


            ' The insert at the end calls CalcularIdMaximo again to get the id it writes.
            negFichas.insertarId(("RLAge" & Microsoft.VisualBasic.Left(TipoPersona, TipoPersona.Length - (TipoPersona.Length - 3))), negFichas.CalcularIdMaximo(("RLAge" & Microsoft.VisualBasic.Left(TipoPersona, TipoPersona.Length - (TipoPersona.Length - 3))), Global.NEGGeneral.General.tipoAcceso.Normal))

            Select Case TipoPersona
                Case "Personal"
                    'Determinar si la persona está relacionada con un tipo de cita, para verificar su configuración de visualización.
                    Dim IdPerLeyenda As Integer = 3
                    Dim dtPerLeyenda As New DataTable
                    ' Finds the staff member's display settings for the appointment type currently
                    ' selected in cmbTipoCita. If none exist, they are created by copying from the
                    ' current user.
                    dtPerLeyenda = negFichas.EjecutarSelect("SELECT idPerLeyenda FROM PerLeyenda WHERE idPersonal=" & idPersona & " and idTipCita=" & cmbTipoCita.SelectedValue & "", Global.NEGGeneral.General.tipoAcceso.Normal)
                    If dtPerLeyenda.Rows.Count > 0 Then
                        IdPerLeyenda = dtPerLeyenda.Rows(0)(0)
                    Else
                        IdPerLeyenda = CrearLeyendaPersona(cmbTipoCita.SelectedValue, idPersona)
                    End If
                    ' Staff links have more columns than the other link tables and carry the
                    ' chosen PerLeyenda id. The other link tables take only an id, the appointment
                    ' and the person.
                    negFichas.EjecutarSQL((" INSERT INTO RLAge" & Microsoft.VisualBasic.Left(TipoPersona, TipoPersona.Length - (TipoPersona.Length - 3)) & "  VALUES (" & negFichas.CalcularIdMaximo("RLAgePer", Global.NEGGeneral.General.tipoAcceso.Normal) & " ,  " & IdAgendaActual & " ,  " & idPersona & " ,  0,0,0, " & IdPerLeyenda & ",0)"), Global.NEGGeneral.General.tipoAcceso.Normal)
                Case Else
                    negFichas.EjecutarSQL(("INSERT INTO RLAge" & Microsoft.VisualBasic.Left(TipoPersona, TipoPersona.Length - (TipoPersona.Length - 3)) & " VALUES (" & negFichas.CalcularIdMaximo("RLAge" & Microsoft.VisualBasic.Left(TipoPersona, TipoPersona.Length - (TipoPersona.Length - 3)), Global.NEGGeneral.General.tipoAcceso.Normal) & " , " & IdAgendaActual & " , " & idPersona & ")   "), Global.NEGGeneral.General.tipoAcceso.Normal)
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "AgregarPersonaCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Has no Try, so any failure propagates to AgregarPersonaCita's handler. The new id is MAX
    ''' plus 1: if the highest existing id is 41, the new row gets 42, and that value is returned.
    ''' </summary>
    Private Function CrearLeyendaPersona(ByVal pidTipoCita As Integer, ByVal pidPersonal As Integer) As Integer
        Dim dtPerLeyenda As New DataTable
        Dim idPerLeyendaOp As Integer
        'Obtener el siguiente idPerLeyenda
        cadenaSQL = "SELECT MAX(IDPERLEYENDA) FROM PERLEYENDA"
        ' On an empty PERLEYENDA table, MAX yields NULL and the conversion to Integer throws.
        idPerLeyendaOp = negFichas.EjecutarSelect(cadenaSQL, Global.NEGGeneral.General.tipoAcceso.Normal).Rows(0)(0)
        ' The template row is the one belonging to idUsuAge, not pidPersonal. If the current user
        ' has no row for this type, Rows(0) below throws.
        cadenaSQL = "SELECT * FROM PERLEYENDA WHERE  idTipCita= " & pidTipoCita & " and idPersonal=" & idUsuAge & ""
        dtPerLeyenda = negFichas.EjecutarSelect(cadenaSQL, Global.NEGGeneral.General.tipoAcceso.Normal)
        idPerLeyendaOp += 1
        ' Text columns 2 to 4 are copied with single quotes doubled so they stay valid SQL
        ' literals. Column 5 is written unquoted. Only the id and the owner differ from the
        ' template.
        cadenaSQL = "INSERT INTO PERLEYENDA VALUES ( " & idPerLeyendaOp & ", " & _
                    " " & pidPersonal & ", " & _
                    " '" & Replace(dtPerLeyenda.Rows(0)(2).ToString, "'", "''") & "', " & _
                    " '" & Replace(dtPerLeyenda.Rows(0)(3).ToString, "'", "''") & "', " & _
                    " '" & Replace(dtPerLeyenda.Rows(0)(4).ToString, "'", "''") & "', " & _
                    " " & dtPerLeyenda.Rows(0)(5) & " ) "

        negFichas.EjecutarSQL(cadenaSQL, Global.NEGGeneral.General.tipoAcceso.Normal)
        Return idPerLeyendaOp
    End Function

#End Region

#Region "Carga de Grid(s)"

    Sub CargarPersonal()

        Try
            ' aplicacion comes from ocultarGrupos. Before that call it is Nothing and ToUpper
            ' throws. ERPCODE reads the staff state from PerAnexo; any other application from Personal.
            Select Case aplicacion.ToUpper()
                Case "ERPCODE"
                    ' The WHERE clause tests a PerAnexo column, so staff without a PerAnexo row
                    ' are dropped despite the outer join.
                    TDBGridPersonal.DataSource = negFichas.EjecutarSelect(" SELECT Personal.idPersonal, " & _
                        "        ISNULL( Nombre, '') + ' ' + ISNULL( Apellido1, '') + ' ' + " & _
                        "ISNULL(Apellido2, '') AS NOMBRE " & _
                        " FROM PerAnexo RIGHT OUTER JOIN       Personal ON PerAnexo.idPersonal = Personal.idPersonal " & _
                        " WHERE (PerAnexo.idTipEstadoPersonal = 1) AND (Personal.idPersonal NOT IN (SELECT idPersonal FROM RLAgePer WHERE idAgeDiario=" & IdAgendaActual & " )) ", Global.NEGGeneral.General.tipoAcceso.Normal)
                Case Else
                    TDBGridPersonal.DataSource = negFichas.EjecutarSelect(" SELECT Personal.idPersonal, " & _
                        "        ISNULL( Nombre, '') + ' ' + ISNULL( Apellido1, '') + ' ' + " & _
                        "ISNULL(Apellido2, '') AS NOMBRE " & _
                        " FROM Personal " & _
                        " WHERE (Personal.idTipEstadoPersonal = 1) AND (Personal.idPersonal NOT IN (SELECT idPersonal FROM RLAgePer WHERE idAgeDiario=" & IdAgendaActual & " )) ", Global.NEGGeneral.General.tipoAcceso.Normal)
            End Select

            ' Column 0 holds the id and is hidden. Only the name column is shown.
            TDBGridPersonal.Splits(0).DisplayColumns(0).Visible = False
            ' Sets the caption of the shared TDBGInvolucradas grid, not the one just loaded. Each
            ' loader overwrites it, so the last loader called decides the caption.
            TDBGInvolucradas.Splits(0).Caption = "Personal"


        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarPersonal", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub CargarClientes()
        Try

            ' ISNULL turns missing name parts into empty strings rather than nulling the whole
            ' concatenation. Like the other loaders, it excludes clients already linked to
            ' IdAgendaActual.
            TDBGridClientes.DataSource = negFichas.EjecutarSelect(" SELECT Cliente.idCliente," & _
                                                                  "Cliente.Nombre AS NOMBRE  " & _
                                                                  " FROM CliAnexo RIGHT OUTER JOIN        Cliente ON CliAnexo.idCliente = Cliente.idCliente  WHERE  (CliAnexo.idTipEstadoCliente = 1) AND (Cliente.idCliente NOT IN (SELECT idCliente FROM RLAgeCli  WHERE idAgeDiario=" & IdAgendaActual & " )) ", Global.NEGGeneral.General.tipoAcceso.Normal)
            TDBGridClientes.Splits(0).DisplayColumns(0).Visible = False
            TDBGInvolucradas.Splits(0).Caption = "Clientes"


        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarClientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub CargarProveedores()
        Try
            ' Suppliers have no state filter. Only those already linked to the current appointment
            ' are excluded.
            TDBGridProveedores.DataSource = negFichas.EjecutarSelect("SELECT idProveedor, " & _
                                                                     "       Proveedor.Nombre AS NOMBRE" & _
                                                                     " FROM Proveedor" & _
                                                                     " WHERE  Proveedor.idProveedor NOT IN (SELECT idProveedor FROM RLAgePro WHERE idAgeDiario=" & IdAgendaActual & " ) ", Global.NEGGeneral.General.tipoAcceso.Normal)
            TDBGridProveedores.Splits(0).DisplayColumns(0).Visible = False
            TDBGInvolucradas.Splits(0).Caption = "Proveedor"


        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarProveedores", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub CargarProyectos()
        Try
            ' Projects are filtered only by exclusion from RLAgePry for the current appointment.
            TDBGridProyectos.DataSource = negFichas.EjecutarSelect("SELECT idPryGestion , " & _
                                                                       "       PryGestion.Nombre AS NOMBRE" & _
                                                                       " FROM PryGestion" & _
                                                                       " WHERE  PryGestion.idPryGestion NOT IN (SELECT idPryGestion FROM RLAgePry  WHERE idAgeDiario=" & IdAgendaActual & " ) ", Global.NEGGeneral.General.tipoAcceso.Normal)
            TDBGridProyectos.Splits(0).DisplayColumns(0).Visible = False
            TDBGInvolucradas.Splits(0).Caption = "Proyectos"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarProyectos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub CargarResidentes()
        Try
            ' Each name part is wrapped in ISNULL. A missing first surname therefore leaves two
            ' adjacent spaces instead of making the whole name null.
            TDBGridResidentes.DataSource = negFichas.EjecutarSelect("SELECT idResidente, " & _
                                                                           "ISNULL(Residente.Nombre, '') + ' ' + ISNULL(Residente.Apellido1, '') + ' ' + ISNULL(Residente.Apellido2, '') AS NOMBRE" & _
                                                                           " FROM RESIDENTE" & _
                                                                           " WHERE  Residente.idResidente NOT IN(SELECT idResidente FROM RLAgeRes WHERE idAgeDiario=" & IdAgendaActual & " ) ", Global.NEGGeneral.General.tipoAcceso.Normal)
            TDBGridResidentes.Splits(0).DisplayColumns(0).Visible = False
            TDBGInvolucradas.Splits(0).Caption = "Residentes"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarResidentes", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Clears only text_1. The other edit controls keep their values.
    ''' </summary>
    Private Sub BorrarCajas()
        text_1.Text = ""
    End Sub

    Private Sub cmbTipoCita_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoCita.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The comparison upper-cases its input, so "erpcode" and "ERPCODE" behave alike. Any other
    ''' name leaves every group visible. A null argument stores Nothing in aplicacion before ToUpper
    ''' throws, so a later CargarPersonal also fails.
    ''' </summary>
    Public Sub ocultarGrupos(ByVal pAplicacion As String)
        Try
            aplicacion = pAplicacion

            Select Case pAplicacion.ToUpper
                Case "NOVAGOLD"
                    ' Groups are hidden by index, not by name. NOVAGOLD hides groups 1 and 2, and
                    ' ERPCODE hides group 4.
                    BntRelaciones.Groups(1).Visible = False
                    BntRelaciones.Groups(2).Visible = False
                Case "ERPCODE"
                    BntRelaciones.Groups(4).Visible = False
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ocultarGrupos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
