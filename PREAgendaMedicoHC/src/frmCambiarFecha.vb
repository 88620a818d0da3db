Public Class frmCambiarFecha
    Dim idAgeCita As Integer
    Dim Duracion As Integer    ' minutes from the appointment's start to its end
    Public Sub New(ByVal pidAgeCita As Integer, ByVal pfechaCita As String, ByVal phora As String, ByVal phoraFin As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        idAgeCita = pidAgeCita
        dtFecha.Text = pfechaCita
        dtHora.Text = phora
        Duracion = DateDiff(DateInterval.Minute, CDate(phora), CDate(phoraFin))
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub


    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TBtnMover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnMover.Click
        Try
            Dim General As New NEGFichas.General
            Dim SQL As String
            ' The date and time are written as the pickers' text, in Short format and HH:mm.
            ' The end time keeps the appointment's length: 16:00 to 16:30 moved to 12:00 ends at 12:30.
            Dim HoraFin As String = CDate(dtHora.Text).AddMinutes(Duracion).ToString("HH:mm")
            SQL = "UPDATE AGECITA SET Fecha='" & dtFecha.Text & "',HoraInicio='" & dtHora.Text & "',HoraFin='" & HoraFin & "' WHERE idAgeCita=" & idAgeCita
            General.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.normal)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' After an error the dialog closes without OK, so the caller gets Cancel.
            MessageBox.Show(ex.Message, "TBtnMover_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End Try
    End Sub

    Private Sub TBtnCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCopiar.Click
        Try
            Dim General As New NEGFichas.General
            Dim SQL As String
            Dim newID As Integer = General.CalcularIdMaximo("AGECITA", NEGGeneral.General.tipoAcceso.normal)
            ' The copy lasts as long as the source: 16:00 to 16:30 copied to 12:00 ends at 12:30.
            Dim HoraFin As String = CDate(dtHora.Text).AddMinutes(Duracion).ToString("HH:mm")
            ' Insert without a column list, so the selected values must follow AGECITA's column
            ' order. Only the id, date and both time columns take new values; every other field
            ' comes from the source appointment.
            SQL = "INSERT INTO AGECITA " & _
                   " SELECT " & newID & ", " & _
                   vbTab & "idTipAgecita,  " & _
                   vbTab & "'" & dtFecha.Text & "',  " & _
                   vbTab & "'" & dtHora.Text & "',  " & _
                   vbTab & "'" & HoraFin & "',  " & _
                   vbTab & "idEntFacturable,  " & _
                   vbTab & "idPaciente,  " & _
                   vbTab & "idPersonal,  " & _
                   vbTab & "idTipSala,  " & _
                   vbTab & "idTipRegistro,  " & _
                   vbTab & "Observaciones,  " & _
                   vbTab & "Documentacion,  " & _
                   vbTab & "Recepcionada,  " & _
                   vbTab & "Confirmar,  " & _
                   vbTab & "idAgeTratamiento,  " & _
                   vbTab & "HoraInicioAuto,  " & _
                   vbTab & "HoraFinAuto,  " & _
                   vbTab & "NumExpediente,  " & _
                   vbTab & "idTratamiento   " & _
                   "FROM " & vbTab & "AgeCita  " & _
                   "WHERE idAgeCita=" & idAgeCita

            General.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.normal)
            Dim DT As New DataTable
            DT = General.EjecutarSelect("SELECT * FROM AGECONCEPTO WHERE idAgeCita=" & idAgeCita, NEGGeneral.General.tipoAcceso.normal)
            Dim IdNuevoConcepto As Integer
            ' A source appointment with no lines still copies and returns OK.
            For Each DR As DataRow In DT.Rows
                ' The id is fetched again for each line, after the previous insert; one call
                ' before the loop would give every line the same value.
                IdNuevoConcepto = General.CalcularIdMaximo("AGECONCEPTO", NEGGeneral.General.tipoAcceso.normal)
                ' Each copied line gets its new id and points to the new appointment; the other
                ' fields are taken positionally from the source line.
                General.EjecutarSQL("INSERT INTO AGECONCEPTO " & _
                                         " SELECT  " & vbTab & IdNuevoConcepto & ",  " & _
                                                 vbTab & newID & ",  " & _
                                                 vbTab & "idRlEntCnt,  " & _
                                                 vbTab & "idFaVenta,  " & _
                                                 vbTab & "idFaVentaLin,  " & _
                                                 vbTab & "Talon,  " & _
                                                 vbTab & "Datafono  " & _
                                        " FROM AgeConcepto " & _
                                        " WHERE idAgeConcepto=" & DR("idAgeConcepto"), NEGGeneral.General.tipoAcceso.normal)
            Next


            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnCopiar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End Try
    End Sub
End Class
