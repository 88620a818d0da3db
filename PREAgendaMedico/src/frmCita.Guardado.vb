Imports NEGGeneral.General
Imports NEGFichas
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

    ''Nuevos Controles

    Private Sub CargarDatosRevisiones()
        ' Revision data loads only when the entity id, the date (Fecha), the patient id and
        ' idPersonal are all set. Otherwise the visit count shows 0 and the proposal label keeps
        ' its current text.
        Dim okDatos As Boolean = True
        If txtidEntFacturable.Text = "" Then okDatos = False
        If Fecha = "" Then okDatos = False
        If txtidPaciente.Text = "" Then okDatos = False
        If idPersonal = 0 Then okDatos = False


        If okDatos = True Then
            Dim resultado As DataTable = New DataTable
            ' The procedure receives the entity id and date as quoted text and the patient and
            ' staff ids unquoted. The first column of its first row is read as the number of
            ' visits.
            resultado = ngFicha.EjecutarSelect("Age_Control_Revisiones  '" & txtidEntFacturable.Text & "',  '" & Fecha & "', " & txtidPaciente.Text & ",  " & idPersonal & " ")

            If resultado.Rows.Count > 0 Then
                lblNumVisitas.Text = resultado.Rows(0).Item(0).ToString
                Dim NumVis As Integer
                ' The label text is converted back to an integer, so a value that is not numeric
                ' makes the conversion throw.
                NumVis = lblNumVisitas.Text
                ' With 0 or 1 visits the proposal is CONSULTA, with exactly 2 it is REVISION, and
                ' with 3 or more it is CAMBIO. A negative count matches no case and leaves the
                ' proposal label unchanged. For example, a count of 2 shows REVISION.
                Select Case NumVis
                    Case 0, 1
                        lblPropuestaCita.Text = "CONSULTA"
                    Case 2
                        lblPropuestaCita.Text = "REVISION"
                    Case Is > 2
                        lblPropuestaCita.Text = "¡¡ CAMBIO ¡¡"
                End Select

            Else
                ' With no rows the count shows 0, and the proposal label keeps whatever it showed
                ' before.
                lblNumVisitas.Text = 0
            End If

            'Cargar la Tarjeta del Paciente

            Dim resultadoTarj As DataTable = New DataTable
            ' The card is reloaded from the patient's active link to the current entity, so it can
            ' differ from the one BuscarPaciente filled in.
            resultadoTarj = ngFicha.EjecutarSelect("SELECT      RlEntPac.Tarjeta FROM    RlEntPac WHERE   (RlEntPac.idPaciente = " & txtidPaciente.Text & ") AND    (RlEntPac.idEntFacturable =" & txtidEntFacturable.Text & ") AND 	(RlEntPac.Activo = 1) ")
            ' With no link or several active links, the card field keeps its current text.
            If resultadoTarj.Rows.Count = 1 Then
                Me.txtTarjeta.Text = resultadoTarj.Rows(0).Item(0).ToString
                If txtTarjeta.Text <> "" Then
                    My.Computer.Clipboard.SetText(Me.txtTarjeta.Text)

                End If
            End If
        Else
            lblNumVisitas.Text = 0
        End If


    End Sub

    ''' <summary>
    ''' Two buttons share this handler. The guard checks the entity name box, while the query
    ''' filters by the id box.
    ''' </summary>
    Private Sub btnBuscarRlEntCnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRlEntCnt.Click, KryptonButton1.Click
        Dim oBuscar As PREHerramientaBuscarAG.frmBuscar
        If txtEntFacturable.Text <> "" Then
            Try
                ' The search form runs this query and lists the entity's concepts with price and
                ' number of sessions.
                oBuscar = New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.DATATABLE, " SELECT   RlEntCnt.idRlEntCnt, CntFacturable.Descripcion, RlEntCnt.Precio, RlEntCnt.NumSesiones " & _
                                   " FROM     RlEntCnt INNER JOIN" & _
                                   "          CntFacturable ON RlEntCnt.idCntFacturable = CntFacturable.idCntFacturable " & _
                                   " WHERE   (RlEntCnt.idEntFacturable = " & txtidEntFacturable.Text & ")", "Buscar Concepto", "RlEntCnt")
                oBuscar.ShowDialog(Me)
                If Not oBuscar.FilaADevolver Is Nothing Then
                    ' Only the link id and the description are copied back. Price and sessions are
                    ' not kept.
                    Me.txtidRlEntCnt.Text = oBuscar.FilaADevolver.Row("idRlEntCnt")
                    Me.txtConcepto.Text = oBuscar.FilaADevolver.Row("Descripcion")
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "btnBuscarRlEntCnt_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            System.Windows.Forms.MessageBox.Show("Para poder buscar un concepto, debe seleccionar primero una entidad facturable", "Buscar concepto facturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub btnBuscarAgeTratamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarAgeTratamiento.Click
        Dim oBuscar As PREHerramientaBuscar.FRMBuscar
        If txtidPaciente.Text <> "" Then
            Try
                ' The first argument is the id column name as written here. The query lists every
                ' treatment of the current patient.
                oBuscar = New PREHerramientaBuscar.FRMBuscar("idratamiento", "Tratamiento", " SELECT    idTratamiento, DesTratamiento, FecInicio, FecFin" & _
                " FROM     Tratamiento " & _
                " WHERE   (idPaciente = " & txtidPaciente.Text & ")")
                oBuscar.ShowDialog(Me)
                ' An empty DevolverColID means the dialog closed without a selection, so the
                ' treatment fields stay unchanged.
                If oBuscar.DevolverColID <> "" Then
                    Me.txtidAgetratamiento.Text = oBuscar.DevolverColID
                    Me.txtTratamiento.Text = oBuscar.DevolverColDesc
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "btnBuscarAgeTratamiento_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            System.Windows.Forms.MessageBox.Show("Para poder buscar un tratamiento, debe seleccionar primero un paciente", "Buscar tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    ''' <summary>
    ''' The two UPDATE variants differ only in NumExpediente: it is set to NULL when the box is
    ''' blank, and otherwise stored with single quotes doubled. idPersonal is not updated. Id text
    ''' boxes go in unquoted, so the "NULL" text validarDatos places in txtidAgetratamiento becomes
    ''' an SQL NULL.
    ''' </summary>
    Private Sub editarRelacion()
        Try
            If txtNumExpediente.Text = "" Then
                ' SelectedItem(0) takes the first column of the selected combo row as the type id.
                cadenaSQL = "UPDATE AGECITA SET   idTipAgecita=" & cmbTipoCita.SelectedItem(0).ToString & ", Fecha='" & Fecha & "', HoraInicio='" & dtHoraIni.Text & "',  " & _
                           "HoraFin='" & dtHoraFin.Text & "',  " & _
                           "idEntFacturable=" & txtidEntFacturable.Text & ",  " & _
                           "idPaciente=" & txtidPaciente.Text & ",  " & _
                           "idTipSala=" & cmbTipSala.SelectedItem(0).ToString & ",  " & _
                           "idTipRegistro=" & cmbTipRegistro.SelectedItem(0).ToString & ",  " & _
                           "Observaciones='" & Replace(txtObservaciones.Text, "'", "''") & "',  " & _
                           "Documentacion='" & Replace(txtDocumentacion.Text, "'", "''") & "',  " & _
                           "Recepcionada=" & CInt(chkRecepcionada.Checked) & ",  " & _
                           "Confirmar=" & CInt(chkConfirmada.Checked) & ",  " & _
                           "idAgeTratamiento=" & Me.txtidAgetratamiento.Text & ",  " & _
                           "NumExpediente=NULL " & _
                           "WHERE idAgeCita=" & idAgecita & ""

            Else
                cadenaSQL = "UPDATE AGECITA SET   idTipAgecita=" & cmbTipoCita.SelectedItem(0).ToString & ", Fecha='" & Fecha & "', HoraInicio='" & dtHoraIni.Text & "',  " & _
                           "HoraFin='" & dtHoraFin.Text & "',  " & _
                           "idEntFacturable=" & txtidEntFacturable.Text & ",  " & _
                           "idPaciente=" & txtidPaciente.Text & ",  " & _
                           "idTipSala=" & cmbTipSala.SelectedItem(0).ToString & ",  " & _
                           "idTipRegistro=" & cmbTipRegistro.SelectedItem(0).ToString & ",  " & _
                           "Observaciones='" & Replace(txtObservaciones.Text, "'", "''") & "',  " & _
                           "Documentacion='" & Replace(txtDocumentacion.Text, "'", "''") & "',  " & _
                           "Recepcionada=" & CInt(chkRecepcionada.Checked) & ",  " & _
                           "Confirmar=" & CInt(chkConfirmada.Checked) & ",  " & _
                           "idAgeTratamiento=" & Me.txtidAgetratamiento.Text & ",  " & _
                           "NumExpediente='" & Replace(txtNumExpediente.Text, "'", "''") & "' " & _
                           "WHERE idAgeCita=" & idAgecita & ""

            End If
            ngFicha.EjecutarSQL(cadenaSQL)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "editarRelacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The rethrow stops eventoBotonAceptar before the ticket, the end-time update and
            ' closing. Its own catch then shows the message a second time.
            Throw
        End Try
    End Sub

    Private Sub nuevaRelacion()
        ' The new id is calculated before the insert and assigned to idAgecita only after the
        ' insert succeeds.
        Dim codigo As Integer = ngFicha.CalcularIdMaximo("AgeCita")
        Try
            If txtNumExpediente.Text = "" Then
                ' VALUES is positional, so the AGECITA column order must match. The start and end
                ' times appear twice: once after the date and again after the treatment id.
                cadenaSQL = "INSERT INTO AGECITA VALUES(  " & codigo & ",  " & cmbTipoCita.SelectedItem(0).ToString & ", '" & Fecha & "', '" & dtHoraIni.Text & "',  '" & dtHoraFin.Text & "',  " & txtidEntFacturable.Text & ",  " & txtidPaciente.Text & ",  " & idPersonal & ",  " & cmbTipSala.SelectedItem(0).ToString & ",  " & cmbTipRegistro.SelectedItem(0).ToString & ",  '" & Replace(txtObservaciones.Text, "'", "''") & "',  '" & Replace(txtDocumentacion.Text, "'", "''") & "',  " & CInt(chkRecepcionada.Checked) & ",  " & CInt(chkConfirmada.Checked) & ",  " & Me.txtidAgetratamiento.Text & ", '" & dtHoraIni.Text & "',  '" & dtHoraFin.Text & "',NULL,NULL)"
            Else
                cadenaSQL = "INSERT INTO AGECITA VALUES(  " & codigo & ",  " & cmbTipoCita.SelectedItem(0).ToString & ", '" & Fecha & "', '" & dtHoraIni.Text & "',  '" & dtHoraFin.Text & "',  " & txtidEntFacturable.Text & ",  " & txtidPaciente.Text & ",  " & idPersonal & ",  " & cmbTipSala.SelectedItem(0).ToString & ",  " & cmbTipRegistro.SelectedItem(0).ToString & ",  '" & Replace(txtObservaciones.Text, "'", "''") & "',  '" & Replace(txtDocumentacion.Text, "'", "''") & "',  " & CInt(chkRecepcionada.Checked) & ",  " & CInt(chkConfirmada.Checked) & ",  " & Me.txtidAgetratamiento.Text & ", '" & dtHoraIni.Text & "',  '" & dtHoraFin.Text & "','" & Replace(txtNumExpediente.Text, "'", "''") & "',NULL) "
            End If
            ngFicha.EjecutarSQL(cadenaSQL)
            ' AvisoTV, actualizarHoraFinalCita and the concept methods use this id once a new
            ' appointment has been inserted.
            idAgecita = codigo
        Catch ex As Exception
            MessageBox.Show(ex.Message, "guardarRelacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The combo's CbBuscarEntidad names the table. For example, "TipSala" gives DesTipSala as the
    ''' display column and idTipSala as the value, loaded from SELECT * FROM TipSala.
    ''' </summary>
    Private Sub cargarCombos(ByVal combo As CLPComboBox.ComboBoxEx)
        'vamos a crear un objeto cadS(Cadena SQL para rellenar combos) que tendra la forma
        'SELECT   idTipTratamiento, DesTipTratamiento
        'FROM         TipTratamiento
        Dim cadS As String
        Try
            combo.DisplayMember = "Des" + combo.CbBuscarEntidad
            combo.ValueMember = "id" + combo.CbBuscarEntidad
            cadS = "SELECT * FROM " + combo.CbBuscarEntidad
            combo.DataSource = ngFicha.EjecutarSelect(cadS)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarCombos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        ' True closes the form after a successful save.
        eventoBotonAceptar(True)
    End Sub
    ''' <summary>
    ''' If the appointment already has an AvisoTV row, an unconfirmed appointment deletes it and a
    ''' confirmed one offers to reprint the ticket. If it has no row, a confirmed appointment
    ''' inserts one and prints. An unconfirmed appointment with no row does nothing.
    ''' </summary>
    Private Sub AvisoTV(ByVal Confirmada As Boolean)
        Dim Datos As New DataTable
        Datos = ngFicha.EjecutarSelect("Select * from AvisoTV where idagecita=" & idAgecita)
        If Datos.Rows.Count > 0 Then
            If Confirmada = False Then
                ' Confirmada=false
                ngFicha.EjecutarSQL("Delete from AvisoTV where idagecita=" & idAgecita)
            Else
                If MsgBox("Quiere volver a imprimir el ticket??", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Imprimir Ticket") = MsgBoxResult.Yes Then
                    ImprimirTicket()
                End If

            End If
        Else
            ' si existe no hago nada, si no existe mando la señal para el aviso y abro el report 
            If Confirmada = True Then
                ' The new row stores the appointment id, the room from cmbTipSala's first column
                ' and the current short time.
                ngFicha.EjecutarSQL("INSERT INTO AvisoTv  " & _
                                     "VALUES ( " & ngFicha.CalcularIdMaximo("AvisoTV") & ",  " & idAgecita & ",  " & cmbTipSala.SelectedItem(0).ToString & ", 1,  '" & DateTime.Now.ToShortTimeString.ToString & "', 0,NULL)")
                ImprimirTicket()
            End If
        End If


    End Sub
    ''' <summary>
    ''' The report is printed straight from the viewer without showing frmR. On success this form
    ''' then closes, even when eventoBotonAceptar was called with pCerrarVentana False.
    ''' </summary>
    Private Sub ImprimirTicket()
        Dim campos As String
        Dim Datos As New DataTable
        Dim frmR As frmReport = New frmReport("cob")
        Dim NomDataSet As String = "0"
        Dim NumEstudio As String = "0", Datostabla As New DataTable
        Datostabla = ngFicha.EjecutarSelect("ImprimirAgeCitaTicket  " & idAgecita)
        Dim Ruta As String = "/Recursos/RPT/"
        Dim rptFinal As String = "TicketCita.rpt"
        'Añadir el control CrystallReportViewer al formulario
        frmR.CrystalReportViewer1.Dock = DockStyle.Fill
        Try
            ' The report file is TicketCita.rpt under Recursos/RPT in the application's folder.
            ' Its data comes from the ImprimirAgeCitaTicket result for idAgecita.
            frmR.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & Ruta & rptFinal
            frmR.reportDocument1.SetDataSource(Datostabla)
            frmR.CrystalReportViewer1.ReportSource = frmR.reportDocument1
            frmR.CrystalReportViewer1.PrintReport()
            frmR.CrystalReportViewer1.Visible = False
            Me.Close()
        Catch ee As Exception
            MessageBox.Show(ee.Message, "ImprimirTicket", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub GuardarTarjeta()
        Try
            If txtidPaciente.Text <> "" And txtidEntFacturable.Text <> "" Then
                ' Every link between this patient and this entity gets the card, active or not.
                ngFicha.EjecutarSQL("UPDATE rlEntPac  SET    tarjeta='" + Replace(txtTarjeta.Text, "'", "''") + "'    WHERE idPaciente=" + txtidPaciente.Text + " AND idEntFacturable= " + txtidEntFacturable.Text + "")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar Tarjeta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Steps run in this order: validation, the ticket setting, saving the card, choosing the
    ''' confirmation flag, the clinical history, the interval check, the signature, the insert or
    ''' update, the ticket, the end-time update and finally closing.
    ''' </summary>
    Private Sub eventoBotonAceptar(ByVal pCerrarVentana As Boolean)
        Dim Confirmada As Boolean
        Dim ImprimirTicket As Boolean = False
        Try
            If validarDatos() = True Then
                ' compruebo si hay que ver si debo lanzar la tv y la jrquia
                cadenaSQL = "SELECT     idCfgCampo FROM CfgParametro WHERE     (RefParametro = N'IMPRIMIRTICKETAGENDA') AND " & _
                                "(Valor = N'1')"
                Dim Datos As New DataTable
                Datos = ngFicha.EjecutarSelect(cadenaSQL)
                If Datos.Rows.Count > 0 Then ImprimirTicket = True
                GuardarTarjeta()
                ' compruebo si utilizo la opcion de acudepaciente en vez de confirmada
                cadenaSQL = "SELECT     idCfgCampo " & _
                                "FROM CfgParametro" & _
                                " WHERE     (RefParametro = N'ACUDEPACIENTEAGENDA') AND (Valor = N'1')"
                Datos = ngFicha.EjecutarSelect(cadenaSQL)
                ' When ACUDEPACIENTEAGENDA is '1', the Recepcionada check counts as confirmation.
                ' Otherwise Confirmada does.
                If Datos.Rows.Count > 0 Then Confirmada = chkRecepcionada.Checked Else Confirmada = chkConfirmada.Checked

                ' The patient id text is converted implicitly to the Integer parameter.
                comprobarCreacionHistoriaClinica(txtidPaciente.Text, Confirmada)
                extenderIntervalo()
                ' For a new appointment, extenderIntervalo returns without setting this flag, so
                ' saving depends on the value the flag already holds.
                If extenderIntervaloCorrecto = True Then
                    MostrarFirmaDigital()
                    If estado = tipEstado.NUEVO Then
                        nuevaRelacion()
                    Else
                        editarRelacion()
                    End If
                    ' El aviso y el ticket, con la cita ya guardada (una cita nueva tiene su id desde nuevaRelacion).
                    If ImprimirTicket = True Then AvisoTV(Confirmada)
                    ' HoraFin is rewritten to the start plus INTERVALOSEXTENDER + 1 intervals,
                    ' replacing the end time just saved. For example, 10:00 with 15-minute
                    ' intervals and 2 extra intervals stores 10:45.
                    If INTERVALOSEXTENDER <> -1 Then
                        actualizarHoraFinalCita(INTERVALOSEXTENDER, idAgecita)
                    End If

                    If pCerrarVentana = True Then Me.Close()
                End If

            End If
        Catch ex As Exception
            ' Errors rethrown by the save methods end up here, so the form stays open.
            MessageBox.Show(ex.Message, "eventoBotonAceptar", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub MostrarFirmaDigital()
        Dim Datos As New DataTable

        ' The FirmaDigital value is compared as text, so a bit column reads "True" when it is set.
        Datos = ngFicha.EjecutarSelect("SELECT FirmaDigital FROM TipAgeCita WHERE idTipAgeCita=" + cmbTipoCita.SelectedItem(0).ToString)
        If Datos.Rows.Count > 0 Then
            If Datos.Rows(0).Item(0).ToString = "True" Then
                ' The signature dialog opens before the appointment is saved. Its result is not
                ' read, and Using disposes it afterwards.
                Using Firma As New VBTestSigCapt(txtPaciente.Text, dtHoraIni.Text, txtEntFacturable.Text)
                    Firma.ShowDialog(Me)
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing saves the card but not the appointment.
    ''' </summary>
    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        GuardarTarjeta()
        Me.Close()
    End Sub
End Class
