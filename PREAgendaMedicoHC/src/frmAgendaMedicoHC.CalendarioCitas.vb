' Paints a month calendar and a side button bar for the medical agenda form, and copies or moves
' appointments between days and staff. ColorearCalendario rebuilds every date item for the month
' of DiaActual in three passes: appointment occupancy, then non-working days, then staff incidence
' days. Each pass goes through AgregarDia, which replaces any item already on that date, so a
' later pass wins. The legend and relation loaders clear a named group of BntRelaciones and refill
' it from a query. PegarCita either moves the copied appointment or inserts a duplicate whose new
' id, kept in idNuevoAgeDiario, is what the PegarCita_ helpers use to duplicate related staff and
' residents.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.EventArgs
Imports System.Object
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraTab




Partial Public Class frmAgendaMedicoHC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' idPersonal filters the calendar queries and is the target staff on paste, IdCitaActual is
    ''' the selected appointment for relations and editing, idCitaCopiar is the source appointment
    ''' of a paste, and idNuevoAgeDiario holds the id made by the last copying paste for the
    ''' PegarCita_ helpers.
    ''' </summary>
    Dim idPersonal, IdCitaActual, idCitaCopiar, idNuevoAgeDiario As Integer
    ''' <summary>
    ''' Used by cargarDiasInhabiles and cargarDiasIncidenciasPersonal; the other methods declare a
    ''' local of the same name that hides it.
    ''' </summary>
    Dim cadenaSQL As String
    Dim idUsuario As Integer

#Region "Metodos"
    ''' <summary>
    ''' Order of the passes matters: AgregarDia keeps only the last item per date, so incidence days
    ''' override non-working days, which override occupancy.
    ''' </summary>
    Private Sub ColorearCalendario()
        Dim dt As New DataTable
        Dim cadenaSQL As String
        Try
            ' Groups the month's AgeCita rows for this staff member by date and gives type 2 when
            ' every row of the day has a non-empty idPaciente, or 3 when at least one lacks it;
            ' for example, a day with 4 rows and 3 patients gives SUM 3 < COUNT 4, so 3.
            cadenaSQL = "SELECT FECHA,  " & _
                        "		CASE  " & _
                        "			WHEN " & _
                        "				SUM(CASE  " & _
                        "					WHEN idPaciente IS NOT NULL AND idPaciente <>'' THEN 1 " & _
                        "	 					ELSE 0 END) =  " & _
                        "				COUNT(*) THEN  2  " & _
                        "			WHEN " & _
                        "				(SUM(CASE  " & _
                        "					WHEN idPaciente IS NOT NULL AND idPaciente <>'' THEN 1  " & _
                        "					ELSE 0 END) < " & _
                        "				COUNT(*) ) THEN  3" & _
                        "		END AS COLOR   FROM     AgeCita WHERE  (MONTH(fecha) =MONTH('" & DiaActual & "'))  " & _
                        "      AND (YEAR(fecha) = YEAR('" & DiaActual & "'))  " & _
                        "       AND (idPersonal= " & idPersonal & " ) " & _
                        "	 GROUP BY FECHA "

            ' Clearing first drops items left over from the previously shown month or staff
            ' member.
            Calendario.Dates.Clear()

            dt = NEGFichas.EjecutarSelect(cadenaSQL, 0)

            For i As Integer = 0 To dt.Rows.Count - 1
                ' The date arrives as a String parameter and AgregarDia converts it back with
                ' CDate, so both conversions use the same current culture.
                AgregarDia(dt.Rows(i).Item(0), CInt(dt.Rows(i).Item(1)))
            Next

            ' Runs after the occupancy pass so a non-working day (type 1) replaces any occupancy
            ' color on the same date.
            cargarDiasInhabiles()
            cargarDiasIncidenciasPersonal()

            ' Forces a repaint so the rebuilt date items show at once.
            CType(Me.Calendario, Control).Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ColorearCalendario", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub cargarDiasInhabiles()
        Dim dt As New DataTable
        Try

            ' Matches on the stored Año column for the year and on FechaInhabil only for the
            ' month.
            cadenaSQL = "SELECT FechaInhabil FROM  DiasInhabil WHERE (Año = YEAR('" & DiaActual & "')) AND (MONTH(FechaInhabil) = MONTH('" & DiaActual & "'))"
            dt = NEGFichas.EjecutarSelect(cadenaSQL, 0)

            For Each dr As DataRow In dt.Rows
                AgregarDia(dr.Item(0), 1)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarDiasInhabiles", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Marks the days of each PerIncidencia row of this staff member whose month span touches the
    ''' shown month. The key year*100+month keeps months in order across a year change, since
    ''' December of one year gives …12 and the next January gives a key about 89 higher (…01 with
    ''' year+1).
    ''' </summary>
    Private Sub cargarDiasIncidenciasPersonal()

        Dim dt As New DataTable
        Dim fecha As Date
        Dim i, NUMDIAS As Integer

        Try
            ' Start and end months are compared as year and month together.
            cadenaSQL = "SELECT FecInicio,FecFin,NUMDIAS FROM  PerIncidencia WHERE  " & _
                        "(IDPERSONAL=" & idPersonal & ") AND (YEAR(FecInicio)*100+MONTH(FecInicio) <= " & _
                        (CDate(DiaActual).Year * 100 + CDate(DiaActual).Month) & ") 	AND (YEAR(FecFin)*100+MONTH(FecFin) >= " & (CDate(DiaActual).Year * 100 + CDate(DiaActual).Month) & ")"


            dt = NEGFichas.EjecutarSelect(cadenaSQL, 0)

            For Each dr As DataRow In dt.Rows
                NUMDIAS = CInt(dr.Item(2))
                ' Marks NUMDIAS consecutive days starting at FecInicio; FecFin is read but not
                ' used here. NUMDIAS 3 marks start, start+1 and start+2, days outside the shown
                ' month are added too, and NUMDIAS 0 marks nothing.
                For i = 0 To NUMDIAS - 1
                    fecha = CDate(dr.Item(0)).AddDays(i)
                    ' Type 5 is added last, so it replaces whatever the earlier passes put on that
                    ' date.
                    AgregarDia(fecha.ToShortDateString, 5)
                Next
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarDiasIncidenciasPersonal", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one calendar item for a date from the TipEstadoDia row whose id is pIdTipEstadoDia,
    ''' taking background and text colors by color name. Removing before adding leaves at most the
    ''' newest item for that date, which is what lets later callers override earlier ones.
    ''' </summary>
    Private Sub AgregarDia(ByVal pFecha As String, ByVal pIdTipEstadoDia As Integer)

        Try
            Dim Diaxx As New Pabo.Calendar.DateItem
            Dim dt As New DataTable
            Dim cadenaSQL As String

            cadenaSQL = "SELECT  	DESTipEstadoDia, 	COLORFONDO, 	COLORLETRA " & _
                    "FROM    TipEstadoDia " & _
                    "WHERE IDTIPESTADODIA=" & pIdTipEstadoDia

            ' IndexOf is evaluated twice; only the first item found for the date is removed.
            If Calendario.Dates.IndexOf(CDate(pFecha)) <> -1 Then
                Calendario.Dates.RemoveAt(Calendario.Dates.IndexOf(CDate(pFecha)))
            End If

            dt = NEGFichas.EjecutarSelect(cadenaSQL, 0)

            ' If the type id has no row, Rows(0) throws after the old item was already removed, so
            ' the date ends with no item and the message box shows.
            Diaxx.BackColor1 = Color.FromName(dt.Rows(0).Item(1))
            Diaxx.DateColor = Color.FromName(dt.Rows(0).Item(2))
            Diaxx.GradientMode = Pabo.Calendar.mcGradientMode.Horizontal
            Diaxx.BackColor2 = Color.White
            ' The round trip through ToShortDateString drops any time part, so the item matches
            ' the date alone.
            Diaxx.Date = CDate(CDate(pFecha).ToShortDateString)
            ' Keeps the type id on the item for later lookup.
            Diaxx.Tag = pIdTipEstadoDia

            Calendario.Dates.Add(Diaxx)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "AgregarDia", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the LeyendaPersonalizada group from PerLeyenda rows by column position: column 5 is
    ''' the key, column 2 the text and tooltip, and columns 3 and 4 are ARGB integers for background
    ''' and text.
    ''' </summary>
    Private Sub CargarLeyendasUsuario()
        Try

            DtLeyendas = NEGFichas.EjecutarSelect("SELECT  * FROM  PerLeyenda", 0)
            ' Only the user's legends of the types an appointment takes (TipAgeCita), as Config. Leyendas makes them.
            Dim tipos As New List(Of String)
            For Each tipo As DataRow In NEGFichas.EjecutarSelect("SELECT idTipAgeCita FROM TipAgeCita", 0).Rows
                tipos.Add(tipo(0).ToString)
            Next
            ' The filter runs in memory on the full table; the type ids are joined unquoted, e.g.
            ' "1,2,4", so they are compared as numbers.
            DtLeyendas.DefaultView.RowFilter = "idPersonal = " & IdPersonalAgenda & " AND idTipCita IN (" & String.Join(",", tipos) & ")"
            ' ToTable copies just the filtered rows, so the shared DtLeyendas no longer holds
            ' other users' legends.
            DtLeyendas = DtLeyendas.DefaultView.ToTable
            BntRelaciones.Groups("LeyendaPersonalizada").Items.Clear()

            For i As Integer = 0 To DtLeyendas.Rows.Count - 1
                Dim BntElemento As New Janus.Windows.ButtonBar.ButtonBarItem
                BntElemento.Key = DtLeyendas.Rows(i).Item(5)
                BntElemento.Text = DtLeyendas.Rows(i).Item(2)
                ' PerLeyenda stores colors as ARGB integers, while TipEstadoDia stores color
                ' names, hence FromArgb here and FromName in the calendar code.
                BntElemento.FormatStyle.BackColor = Color.FromArgb(DtLeyendas.Rows(i).Item(3))
                BntElemento.FormatStyle.BackColorGradient = Color.White
                BntElemento.FormatStyle.BackgroundGradientMode = Janus.Windows.ButtonBar.BackgroundGradientMode.Vertical
                BntElemento.FormatStyle.ForeColor = Color.FromArgb(DtLeyendas.Rows(i).Item(4))
                BntElemento.Visible = True
                BntElemento.ToolTipText = DtLeyendas.Rows(i).Item(2)
                BntRelaciones.Groups("LeyendaPersonalizada").Items.Add(BntElemento)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarLeyendasUsuario", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub
    ''' <summary>
    ''' Rebuilds the LeyendaCalendario group from every TipEstadoDia row, using the same colors
    ''' AgregarDia paints. It overwrites the shared DtLeyendas, so afterwards that table holds day
    ''' types rather than user legends.
    ''' </summary>
    Private Sub CargarLeyendasCalendario()

        Try

            DtLeyendas = NEGFichas.EjecutarSelect("SELECT  * FROM  TipEstadoDia", 0)
            BntRelaciones.Groups("LeyendaCalendario").Items.Clear()

            For i As Integer = 0 To DtLeyendas.Rows.Count - 1
                Dim BntElemento As New Janus.Windows.ButtonBar.ButtonBarItem
                BntElemento.Key = DtLeyendas.Rows(i).Item(0)
                BntElemento.Text = DtLeyendas.Rows(i).Item(1)
                BntElemento.FormatStyle.BackColor = Color.FromName(DtLeyendas.Rows(i).Item(2))
                BntElemento.FormatStyle.BackColorGradient = Color.White
                BntElemento.FormatStyle.BackgroundGradientMode = Janus.Windows.ButtonBar.BackgroundGradientMode.Vertical
                BntElemento.FormatStyle.ForeColor = Color.FromName(DtLeyendas.Rows(i).Item(3))
                BntElemento.Visible = True
                BntElemento.ToolTipText = DtLeyendas.Rows(i).Item(1)
                BntRelaciones.Groups("LeyendaCalendario").Items.Add(BntElemento)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarLeyendasUsuario", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' NombreRelacion both picks the query and names the button group to fill; each query returns
    ''' the related id in column 0 and a display name in column 1 for appointment IdCitaActual.
    ''' </summary>
    Private Sub CargarBntRelaciones(ByVal NombreRelacion As String)

        Dim cadenaSQL As String = ""
        Dim i As Integer

        Try

            1: ''Seleccionar consulta en funcion del tipo de relacion
            Select Case NombreRelacion
                Case "Personal"
                    cadenaSQL = " SELECT   Personal.idPersonal, " & _
                                "          ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '') AS NOMBRE, " & _
                                "          Leido, Confirmado " & _
                                " FROM     Personal INNER JOIN " & _
                                "          RLAgePer ON Personal.idPersonal = RLAgePer.idPersonal " & _
                                " WHERE    (RLAgePer.idAgeDiario = " & IdCitaActual & ")"
                Case "Clientes"
                    cadenaSQL = " SELECT   Cliente.idCliente, " & _
                                "          Cliente.Nombre " & _
                                " FROM     RLAgeCli INNER JOIN " & _
                                "          Cliente ON RLAgeCli.idCliente = Cliente.idCliente " & _
                                " WHERE    (RLAgeCli.idAgeDiario = " & IdCitaActual & ")"
                Case "Proveedores"
                    cadenaSQL = "SELECT    Proveedor.idProveedor, " & _
                                "          Proveedor.Nombre " & _
                                " FROM     RLAgePro INNER JOIN " & _
                                "          Proveedor ON RLAgePro.idProveedor = Proveedor.idProveedor " & _
                                " WHERE    (RLAgePro.idAgeDiario = " & IdCitaActual & ")"
                Case "Proyectos"
                    cadenaSQL = " SELECT   PryGestion.idPryGestion, " & _
                                "          PryGestion.Nombre " & _
                                " FROM     RLAgePry INNER JOIN " & _
                                "          PryGestion ON RLAgePry.idPryGestion = PryGestion.idPryGestion " & _
                                " WHERE    (RLAgePry.idAgeDiario = " & IdCitaActual & ")"
                Case "Residentes"
                    cadenaSQL = " SELECT   Residente.idResidente, " & _
                                " ISNULL   (Residente.Nombre, '') + ' ' + ISNULL(Residente.Apellido1, '') + ' ' + ISNULL(Residente.Apellido2, '') AS NOMBRE " & _
                                " FROM     Residente INNER JOIN " & _
                                "          RLAgeRes ON Residente.idResidente = RLAgeRes.idResidente " & _
                                " WHERE    (RLAgeRes.idAgeDiario = " & IdCitaActual & ")"
            End Select

            ' Clearing first means re-selecting an appointment replaces the list rather than
            ' appending to it.
            BntRelaciones.Groups(NombreRelacion).Items.Clear()


            2: ''Ejecutar consulta
            ' The result is kept in the shared DtUsuarios table.
            DtUsuarios = NEGFichas.EjecutarSelect(cadenaSQL, 0)


            3: ''Preparar relaciones
            For i = 0 To DtUsuarios.Rows.Count - 1

                4: ''Dar de alta el usuario en la relacion
                Dim BStnElemento As New Janus.Windows.ButtonBar.ButtonBarItem
                BStnElemento.Key = DtUsuarios.Rows(i).Item(0).ToString
                BStnElemento.Text = DtUsuarios.Rows(i).Item(1)
                BStnElemento.Visible = True
                BStnElemento.ToolTipText = DtUsuarios.Rows(i).Item(1)
                BntRelaciones.Groups(NombreRelacion).Items.Add(BStnElemento)


                5: ''En caso de ser la relacion de personal darle color segun estado confirmado, leido y recibido realiza la lectura del color de la fila por codigo para agilizar el proeso 
                ' Only the Personal query returns Leido and Confirmado. Confirmed is checked
                ' first, so a row with both set is blue; read only is green, neither is salmon.
                If NombreRelacion.ToUpper = "PERSONAL" Then
                    If DtUsuarios.Rows(i).Item("Confirmado") Then
                        BStnElemento.FormatStyle.BackColor = Color.LightSkyBlue
                    ElseIf DtUsuarios.Rows(i).Item("Leido") Then
                        BStnElemento.FormatStyle.BackColor = Color.LightGreen
                    Else
                        BStnElemento.FormatStyle.BackColor = Color.LightSalmon
                    End If
                End If

            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarBntRelaciones", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Opens frmCita on a view of the selected appointment, taken from the advance-appointments
    ''' grid table when pcitasAntelacion is set and from DTCitas otherwise. The RowFilter stays on
    ''' that table's DefaultView after the dialog, and a missing row makes dvEdicionCita(0) throw
    ''' into the message box.
    ''' </summary>
    Private Sub EditarCita(ByVal pcitasAntelacion As Boolean)
        Dim dvEdicionCita As New DataView
        Try

            If pcitasAntelacion Then
                dvEdicionCita = dtGridCitasAnt.DefaultView
                dvEdicionCita.RowFilter = "idAgeCita=" & IdCitaActual & ""
            Else
                dvEdicionCita = DTCitas.DefaultView
                dvEdicionCita.RowFilter = "idAgeCita=" & IdCitaActual & ""
            End If

            ' The start and end times come from the appointment being edited, the filtered view's row.
            Dim frm As New frmCita(dvEdicionCita, dvEdicionCita(0)("HoraInicio"), _
                                   dvEdicionCita(0)("HoraFin"), idUsuario)
            frm.WindowState = FormWindowState.Normal
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.ShowDialog()
            ' Reloads and recolors after the dialog closes whatever the user did, so the grid
            ' reflects any save.
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EditarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Pastes appointment idCitaCopiar onto DiaActual for idPersonal. With cortar set, the row is
    ''' moved in place, keeping its id, and cortar is cleared so the next paste copies. Otherwise a
    ''' new row and its concepts are inserted and idNuevoAgeDiario is set, which this method only
    ''' does on that path.
    ''' </summary>
    Private Sub PegarCita()
        Try

            If cortar Then

                NEGFichas.EjecutarSQL(" UPDATE AgeCita " &
                                      "SET Fecha= '" & DiaActual & "', idPersonal=" & idPersonal & _
                                      "WHERE IDAgeCita=" & idCitaCopiar & " ", 0)
                ' Cleared so a further paste of the same source makes a copy instead of moving it
                ' again.
                cortar = False

            Else


                ' The new id comes from CalcularIdMaximo and is kept in the field so the
                ' PegarCita_ helpers can attach relations to it.
                idNuevoAgeDiario = NEGFichas.CalcularIdMaximo("AgeCita", 0)
                ' INSERT without a column list fills AgeCita by position, so the selected columns
                ' must follow the table's column order exactly; only the id, date and staff member
                ' differ from the source row.
                NEGFichas.EjecutarSQL(" INSERT INTO AgeCita  SELECT  " & _
                "	" & idNuevoAgeDiario & ",  " & _
                "	idTipAgecita,  " & _
                "	'" & DiaActual & "',  " & _
                "	HoraInicio,  " & _
                "	HoraFin,  " & _
                "	idEntFacturable,  " & _
                "	idPaciente,    " & _
                idPersonal & ",       " & _
                "idTipSala,    " & _
                "idTipRegistro,     " & _
                "Observaciones,     " & _
                "Documentacion,     " & _
                "Recepcionada,     " & _
                "Confirmar,     " & _
                "idAgeTratamiento,     " & _
                "HoraInicioAuto,     " & _
                "HoraFinAuto,     " & _
                "NumExpediente,     " & _
                "idTratamiento   " & _
                "FROM AgeCita  WHERE IDAgeCita=" & idCitaCopiar, 0)

                Dim DtDatosCita As New DataTable

                ' copiamos tambien los conceptos de la cita
                DtDatosCita = NEGFichas.EjecutarSelect("SELECT * FROM AGECONCEPTO WHERE idAgeCita=" & idCitaCopiar, 0)

                For Each dr As DataRow In DtDatosCita.Rows
                    Dim IdMaximo As Integer
                    ' Asked again for each concept after the previous insert, so each copied
                    ' concept gets its own id.
                    IdMaximo = NEGFichas.CalcularIdMaximo("AGECONCEPTO", 0)

                    ' Each copy points to the new appointment and keeps the source's account,
                    ' invoice, invoice line, Talon and Datafono values.
                    NEGFichas.EjecutarSQL("INSERT INTO AGECONCEPTO  SELECT  " & _
                     "	" & IdMaximo & ",  " & _
                     "	" & idNuevoAgeDiario & ",  " & _
                     "	idRlEntCnt,  " & _
                     "	idFaVenta,  " & _
                     "	idFaVentaLin,  " & _
                     "	Talon,  " & _
                     "	Datafono  " & _
                     " FROM AgeConcepto " & _
                     " WHERE idAgeConcepto=" & dr("idAgeConcepto"), 0)

                Next

            End If


            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "PegarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Duplicates the source appointment's staff relations onto idNuevoAgeDiario, so it needs a
    ''' copying PegarCita to have run first. The query already puts the new appointment id in column
    ''' 1, and the insert reads columns 2 to 6 by position for person, owner, read and confirmed
    ''' flags and legend.
    ''' </summary>
    Private Sub PegarCita_PersonalRelacionado()

        Dim dtPersonalRelacionado As New DataTable
        Try
            'Recuperar los datos del personas relacionado con la cita seleccionada(en caso de no existir retorna un datatable vacio)
            dtPersonalRelacionado = NEGFichas.EjecutarSelect(" SELECT  " & _
                 "	[idRLAgePer] , " & _
                 " 	" & idNuevoAgeDiario & ", " & _
                 " 	[idPersonal], " & _
                 " Propietario, " & _
                 " Leido, " & _
                 " Confirmado, " & _
                 " idPerLeyenda " & _
                 " FROM RLAgePer " & _
                 " WHERE IDAGEDIARIO=" & idCitaCopiar & " ", 0)

            'Si existe personal relacionado con la cita se grabaria un registro en RLAgePer
            For i As Integer = 0 To dtPersonalRelacionado.Rows.Count - 1

                ' A fresh RLAgePer id is asked for on each row, and the flags are written as
                ' integers through CInt, so True becomes -1 and False 0.
                NEGFichas.EjecutarSQL(" INSERT INTO RLAgePer  VALUES (" & _
                                        NEGFichas.CalcularIdMaximo("RLAgePer", 0) & ", " & _
                                        " " & idNuevoAgeDiario & ",  " & _
                                        " " & dtPersonalRelacionado.Rows(i).Item(2) & ", " & _
                                        " " & CInt(dtPersonalRelacionado.Rows(i).Item(3)) & ", " & _
                                        " " & CInt(dtPersonalRelacionado.Rows(i).Item(4)) & ", " & _
                                        " " & CInt(dtPersonalRelacionado.Rows(i).Item(5)) & ", " & _
                                        " " & dtPersonalRelacionado.Rows(i).Item(6) & ",0 " & _
                                        ") ", 0)
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "PegarCita_PersonalRelacionado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Duplicates the source appointment's resident links onto idNuevoAgeDiario, giving each link a
    ''' new RLAgeRes id and keeping only the resident from column 2.
    ''' </summary>
    Private Sub PegarCita_ResidentesRelacionados()

        Dim dtResidentesRelacionado As New DataTable
        Dim idMaximo As Integer
        Try
            'Recuperar los datos de los residentes relacionados con la cita seleccionada(en caso de no existir retorna un datatable vacio)
            dtResidentesRelacionado = NEGFichas.EjecutarSelect("SELECT  " & _
                 "	[idRLAgeRes] , " & _
                 " 	" & idNuevoAgeDiario & ", " & _
                 " 	[idResidente]  " & _
                 "FROM RLAgeRes " & _
                 "WHERE IDAGEDIARIO=" & idCitaCopiar & " ", 0)

            'Si existen residentes relacionados con la cita se grabaria un registro en RLAgeRes
            For i As Integer = 0 To dtResidentesRelacionado.Rows.Count - 1

                ' Computed inside the loop after the previous insert, so consecutive links get
                ' distinct ids.
                idMaximo = NEGFichas.CalcularIdMaximo("RLAgeRes", 0)
                NEGFichas.EjecutarSQL(" INSERT INTO RLAgeRes VALUES ( " & _
                                        idMaximo & ", " & _
                                        "	" & idNuevoAgeDiario & ",  " & _
                                        " " & dtResidentesRelacionado.Rows(i).Item(2) & " " & _
                                        ")", 0)
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "PegarCita_PersonalRelacionado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

End Class
