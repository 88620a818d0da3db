' Clears or rebuilds a booked appointment, opens the print dialog, refreshes the day's grid,
' applies a saved grid design and attaches a scanned earlier history file to the patient's
' clinical record. LimpiarCita calls reconstruirCitas first and picks its cleanup path from that
' result, then reloads the day. The F5 key and the refresh button both go through actualizarCitas,
' which reloads and recolours the grid. Digitalising copies the chosen file into a folder named
' after the history id under a configured root, and records it in HCHisAnterior. These routines
' share the form's IdCitaActual, idPersonal and DiaActual, and the focused GVCitas row.
Imports wordApp = Microsoft.Office.Interop.Word
Imports wordCollection = Microsoft.Office.Interop.Word.Collection
Imports C1.Win

Partial Public Class frmAgendaMedicoHC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the focused appointment was split back into free slots for its
    ''' professional and day, and False when there was nothing to rebuild or an error occurred.
    ''' </summary>
    Private Function reconstruirCitas() As Boolean
        Dim dtIntervalos As New DataTable
        reconstruirCitas = False
        Try                 'Funcion para reconstruir las citas si se borra el concepto de una cita
            Dim numIntervaloOcupa As Integer
            Dim intervaloCita As Integer
            Dim HoraFin, HoraInicio As String
            Dim TotalMin As Integer

            ' The count is increased by one, so the rebuild below is skipped only when
            ' devolverNumIntervalosOcupar returns -1.
            numIntervaloOcupa = ngAgenda.devolverNumIntervalosOcupar(idPersonal, GVCitas.GetFocusedRowCellValue("idTipAgecita")) + 1
            intervaloCita = ngAgenda.devolverIntervaloCitas(idPersonal, CDate(DiaActual).DayOfWeek, GVCitas.GetFocusedRowCellValue("HoraInicio"))

            If numIntervaloOcupa <> 0 Then
                reconstruirCitas = True
                HoraFin = GVCitas.GetFocusedRowCellValue("HoraFin")
                HoraInicio = GVCitas.GetFocusedRowCellValue("HoraInicio")

                dtIntervalos = ngAgenda.devolverHorasAutoCita(IdCitaActual)
                ' If the appointment's stored hours differ from the grid's start and end, the slot
                ' length is derived by splitting the span evenly. For example, 09:00 to 10:00 over
                ' 3 slots gives 60 / 3 = 20 minutes. The division result is rounded when stored in
                ' the Integer, so 50 / 3 becomes 17.
                If dtIntervalos.Rows(0).Item(0).ToString <> HoraInicio Or dtIntervalos.Rows(0).Item(1).ToString <> HoraFin Then
                    TotalMin = DateDiff(DateInterval.Minute, CDate(HoraInicio), CDate(HoraFin))
                    intervaloCita = TotalMin / numIntervaloOcupa
                End If
                ' With the 20-minute example, the loop creates the slots 09:00–09:20, 09:20–09:40
                ' and 09:40–10:00.
                HoraFin = DateAdd(DateInterval.Minute, intervaloCita, CDate(HoraInicio)).ToShortTimeString
                For i = 0 To numIntervaloOcupa - 1
                    ' ToShortTimeString can return a one-digit hour such as "9:20". Padding it to
                    ' "09:20" keeps the times in the same five-character form as the grid's times.
                    If HoraInicio.Length = 4 Then HoraInicio = "0" & HoraInicio
                    If HoraFin.Length = 4 Then HoraFin = "0" & HoraFin
                    ngAgenda.crearCita(DiaActual, idPersonal, HoraInicio, HoraFin)
                    ' Each new slot begins where the previous one ended, so the slots are
                    ' contiguous.
                    HoraInicio = HoraFin
                    HoraFin = DateAdd(DateInterval.Minute, intervaloCita, CDate(HoraFin)).ToShortTimeString
                Next
            End If
            reconstruirCitas = reconstruirCitas
        Catch ex As Exception
            MessageBox.Show(ex.Message, "reconstruirCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' When an error occurs, the result is False, so LimpiarCita then clears the
            ' appointment row instead.
            Return False
        End Try

    End Function

    Private Sub LimpiarCita()
        Try
            ' When no rebuild happened, the appointment's patient, type and flags are reset by SQL
            ' and its concepts are deleted.
            If reconstruirCitas() = False Then
                cadenaSQL = " UPDATE AGECITA SET  idTipAgecita=0, idEntFacturable=NULL,idPaciente=NULL,  idTipSala=0, idTipRegistro=0, Observaciones=NULL, " & _
                    " Documentacion=NULL, Recepcionada=0, Confirmar=0, idAgeTratamiento=NULL " & _
                    " WHERE IDAGECITA= " & IdCitaActual & ""
                NEGFichas.EjecutarSQL(cadenaSQL, Global.NEGGeneral.General.tipoAcceso.Normal)
                cadenaSQL = "DELETE FROM AGECONCEPTO WHERE IDAGECITA= " & IdCitaActual & ""
                NEGFichas.EjecutarSQL(cadenaSQL, Global.NEGGeneral.General.tipoAcceso.Normal)
            Else
                ' When the slots were recreated, the appointment's old intervals are removed.
                ngAgenda.borrarIntervalos(IdCitaActual)
            End If

            ' Both paths end by reloading the day so the grid shows the change.
            CargarCitasDiaActual()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LimpiarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            ' The professional and specialty are read from the focused row of GVPersonal. The
            ' dialog is modal and is disposed explicitly, because a form shown with ShowDialog is
            ' not disposed when it closes.
            Dim frm As New frmImprimirCitas(MdiParent, idCfgCampo, DiaActual, idPersonal, GVPersonal.GetRowCellValue(GVPersonal.FocusedRowHandle, "Profesional").ToString, GVPersonal.GetRowCellValue(GVPersonal.FocusedRowHandle, "Especialidad").ToString)
            frm.ShowDialog(Me)
            frm.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnImprimir_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizar.Click
        actualizarCitas()
    End Sub

    Private Sub frmAgendaMedico_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.F5
                actualizarCitas()
        End Select
    End Sub

    Private Sub actualizarCitas()
        ' The wait cursor covers both the reload and the recolouring of the citas grid.
        Cursor = Cursors.WaitCursor

        CargarCitasDiaActual()
        ColoreaCitas(GVCitas)
        Cursor = Cursors.Default

    End Sub

    Private Sub DiseñosTStripMItem_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles DiseñosTStripMItem.DropDownItemClicked
        ' The clicked menu item's Tag carries the design id. It is kept in idConDiseño before the
        ' design is read from the database and applied to the grid.
        idConDiseño = e.ClickedItem.Tag
        LeerFicheroBBDD(idConDiseño)
        CargarDiseñoGrid(idConDiseño)
    End Sub

    Private Sub btnDigitalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalizar.Click

        Dim dtc As New DataTable, CN As DataTable
        ' The left join returns the appointment row even when it has no AVISOTV notice, so only
        ' the patient id decides the branch below.
        dtc = NEGFichas.EjecutarSelect(" SELECT AgeCita.idpaciente as idPaciente,        HORAENESPERA, LLAMADO, HORALLAMADA " & _
                        " FROM AGECITA  LEFT OUTER JOIN " & _
                        "   AVISOTV ON AVISOTV.IDAGECITA=AGECITA.IDAGECITA " & _
                        " WHERE(AGECITA.IDAGECITA = " & IdCitaActual & ")", Global.NEGGeneral.General.tipoAcceso.Normal)
        If dtc.Rows.Count > 0 Then
            If dtc.Rows(0)(0).ToString <> "" Then 'HAY DIFERENCIAS PORQUE EN LA CITA SE LEE idPaciente EN MINÚSCULAS Y EN AVISOTV es Idpaciente
                Dim orind As Integer
                Dim OrigenFichero, DestPaciente, Numero, Extension, RutaResultados, RutaDestino As String
                Dim idPac As Integer = dtc.Rows(0)("idPaciente")

                Dim dtFichas As New DataTable

                dtFichas = NEGFichas.EjecutarSelect("SELECT idHC FROM HC WHERE IdPaciente=" & idPac & "", Global.NEGGeneral.General.tipoAcceso.Normal)

                If dtFichas.Rows.Count > 0 Then
                    orind = dtFichas.Rows(0)("idHC")
                    Dim HisAnterior As New DataTable
                    Dim Resp As Integer

                    ' Column 2 of the first earlier-history row holds the folder path, which is
                    ' deleted recursively further down.
                    HisAnterior = NEGFichas.EjecutarSelect("Select * from HCHisAnterior where idhc=" & orind, Global.NEGGeneral.General.tipoAcceso.Normal)
                    If HisAnterior.Rows.Count > 0 Then
                        Resp = MsgBox("Desea borrar la digitalización anterior de esta historia clinica y crear una nueva digitalizació", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Borrar Historia Digitalizada")
                        ' A result of 6 is Yes. Any other answer leaves the existing
                        ' digitalisation untouched.
                        If Resp <> 6 Then
                            Exit Sub
                        End If
                    End If

                    OpenFileDialog1.Multiselect = False
                    ' The file is chosen before anything is deleted, so cancelling the dialog
                    ' keeps the previous digitalisation.
                    If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                    If HisAnterior.Rows.Count > 0 Then
                        'Borrar los ficheros en directorio y BBDD
                        IO.Directory.Delete(HisAnterior.Rows(0)(2).ToString, True)
                        NEGFichas.EjecutarSQL("Delete from HCHisAnterior where idhc =" & orind, Global.NEGGeneral.General.tipoAcceso.Normal)
                    End If
                    OrigenFichero = OpenFileDialog1.FileName
                    ' The extension keeps its dot and starts at the first dot of the name. For
                    ' "scan.v2.pdf", Len is 11 and the dot is at 5, so Right takes 11 + 1 - 5 = 7
                    ' characters: ".v2.pdf".
                    Extension = Strings.Right(OpenFileDialog1.SafeFileName, Len(OpenFileDialog1.SafeFileName) + 1 - InStr(OpenFileDialog1.SafeFileName, ".", CompareMethod.Text))

                    CN = New DataTable
                    CN = NEGFichas.EjecutarSelect("Select * from CfgRutaHisAnterior ", Global.NEGGeneral.General.tipoAcceso.Normal)
                    If CN.Rows.Count > 0 Then
                        ' The destination root is taken from column 2 of the first configuration
                        ' row and joined directly to the history id folder.
                        RutaResultados = CN.Rows(0)(2).ToString
                    End If


                    DestPaciente = orind & "\"
                    Numero = orind & "_"
                    ' The date suffix is year_month_day without zero padding. The file name is the
                    ' history id, "_HisAnterior", this suffix and the extension.
                    Dim NumPaciente As String = "_" & Date.Now.Year.ToString & "_" & Date.Now.Month.ToString & "_" & Date.Now.Day.ToString
                    If Not IO.Directory.Exists(RutaResultados & DestPaciente) Then
                        IO.Directory.CreateDirectory(IO.Path.GetFullPath(RutaResultados & DestPaciente))
                    End If

                    'Nombre del fichero 

                    Dim NombreFichero = Numero & "HisAnterior" & NumPaciente & Extension
                    ' The folder and the file name are stored as separate columns, with single
                    ' quotes doubled so they are valid in the INSERT. The copy overwrites any file
                    ' of the same name, so a second digitalisation on the same day replaces the
                    ' first.
                    RutaDestino = RutaResultados & DestPaciente

                    'Copiar fichero al servidor
                    IO.File.Copy(OrigenFichero, RutaDestino & NombreFichero, True)

                    'Grabar en BBDD
                    NEGFichas.EjecutarSQL("INSERT INTO HCHisAnterior VALUES (  " & NEGFichas.CalcularIdMaximo("HCHisAnterior", Global.NEGGeneral.General.tipoAcceso.Normal) & ",  " & orind & ",  '" & RutaDestino.Replace("'", "''") & "',  '" & NombreFichero.Replace("'", "''") & "' )", Global.NEGGeneral.General.tipoAcceso.Normal)

                    MsgBox("Fichero digitalizado correctamente", MsgBoxStyle.Information, "Digitalizar Historia Anterior")
                    ' The grid is refreshed after the new record is saved.
                    actualizarCitas()
                Else
                    ' A patient without an HC row cannot receive a digitalised history.
                    MsgBox("No tiene Historia Clinica Creada", MsgBoxStyle.Information, "Digitalizar Historia Anterior")
                End If
            Else
                ' An appointment with no patient id is reported rather than processed.
                MsgBox("Falta el idPaciente, consultar con Administrador", MsgBoxStyle.Information, "Digitalizar Historia Anterior")
            End If
        End If
    End Sub
End Class
